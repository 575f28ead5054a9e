''' <summary>
''' These tests drive the Form1 window only through its controls: each opens a fresh form under the
''' invariant culture, types into text boxes or picks combo box items, then reads the displayed
''' results back as strings. The assertions rely on the form recalculating as soon as an input text
''' or a unit selection changes, because no test calls a calculation itself. Opened and Results are
''' the shared helpers, and Results fixes the order of the output fields so that two forms can be
''' compared whole.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Opens the window as the program does: Show raises Load, which calls InitialValues. Figures
    ''' are read with an invariant culture.
    ''' </summary>
    Private Function Opened() As Form1
        ' The culture is set before the form exists, so parsing and formatting use "." for
        ' decimals and "," for thousands, as in the expected "6,760,160".
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    'Temperature, speed of sound, Mach, regime, pressure, density, viscosities, Re, Cf,l and Cf,t
    Private Function Results(f As Form1) As String()
        ' The regime text from TextBox13 sits fourth. Reordering these fields changes every
        ' comparison made through Results, including the sea-level expectation.
        Return {f.TextBox5.Text, f.TextBox6.Text, f.TextBox7.Text, f.TextBox13.Text, f.TextBox8.Text,
                f.TextBox9.Text, f.TextBox10.Text, f.TextBox11.Text, f.TextBox12.Text, f.TextBox15.Text,
                f.TextBox16.Text}
    End Function

    <Fact>
    Public Sub OpensWithSeaLevelValues()
        Using f = Opened()
            ' Altitude, temperature offset and velocity start at 0, and the length starts at 1.
            Assert.Equal({"0", "0", "0", "1"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
            Assert.Equal({"m", "m/s", "m", "K", "m/s", "Pa", "kg/m³", "N.sec/m²", "m²/s"},
                         {f.ComboBox1.Text, f.ComboBox3.Text, f.ComboBox4.Text, f.ComboBox5.Text, f.ComboBox6.Text,
                          f.ComboBox8.Text, f.ComboBox9.Text, f.ComboBox10.Text, f.ComboBox11.Text})
            ' At zero velocity, Mach, Re and both friction coefficients show 0.
            Assert.Equal({"288.15", "340.3", "0", "incompressible", "101325", "1.225", "1.812E-05", "1.479E-05",
                          "0", "0", "0"}, Results(f))
        End Using
    End Sub

    <Fact>
    Public Sub AltitudeInMetres()
        Using f = Opened()
            f.TextBox1.Text = "11000"
            ' 288.15 − 0.0065 × 11000 = 216.65 K at this altitude.
            Assert.Equal({"216.65", "295.07", "22632.68", "0.363921"},
                         {f.TextBox5.Text, f.TextBox6.Text, f.TextBox8.Text, f.TextBox9.Text})
        End Using
    End Sub

    <Fact>
    Public Sub AltitudeInFeet()
        ' The second form takes the same altitude in metres: 1000 ft × 0.3048 = 304.8 m.
        Using f = Opened(), metres = Opened()
            f.ComboBox1.SelectedItem = "ft"
            f.TextBox1.Text = "1000"
            metres.TextBox1.Text = "304.8"
            ' 288.15 − 0.0065 × 304.8 = 286.16888, which is shown rounded to 286.17.
            Assert.Equal("286.17", f.TextBox5.Text)
            Assert.Equal(Results(metres), Results(f))
        End Using
    End Sub

    <Fact>
    Public Sub TemperatureOffset()
        Using f = Opened()
            f.TextBox2.Text = "15"
            ' The offset adds straight to temperature (288.15 + 15). Pressure stays at 101325
            ' while the speed of sound rises.
            Assert.Equal({"303.15", "349.04", "101325"}, {f.TextBox5.Text, f.TextBox6.Text, f.TextBox8.Text})
        End Using
    End Sub

    <Theory>
    <InlineData("m/s", "100")>
    <InlineData("km/h", "360")>
    <InlineData("kts", "194.38447")>
    <InlineData("mph", "223.69363")>
    Public Sub MachNumberFromVelocity(unit As String, typed As String)
        Using f = Opened()
            f.ComboBox3.SelectedItem = unit
            f.TextBox3.Text = typed
            ' Each typed value is 100 m/s in its unit, and 100 / 340.3 ≈ 0.294.
            Assert.Equal({"0.294", "incompressible"}, {f.TextBox7.Text, f.TextBox13.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ReynoldsNumberAndSkinFriction()
        Using f = Opened()
            f.TextBox3.Text = "100"
            Assert.Equal({"6,760,160", "0.000511", "0.003175"}, {f.TextBox12.Text, f.TextBox15.Text, f.TextBox16.Text})
            f.TextBox4.Text = "2"
            ' Re scales linearly with length: 6,760,160 × 2 = 13,520,320.
            Assert.Equal("13,520,320", f.TextBox12.Text)
            f.TextBox3.Text = "0"
            ' A velocity of 0 gives Re and Cf,l of 0 rather than a division failure.
            Assert.Equal({"0", "0"}, {f.TextBox12.Text, f.TextBox15.Text})
        End Using
    End Sub

    <Fact>
    Public Sub InputUnitChangeKeepsThePhysicalValue()
        Using f = Opened()
            f.TextBox1.Text = "1000"
            f.TextBox3.Text = "100"
            Dim before = Results(f)
            f.ComboBox1.SelectedItem = "ft"
            f.ComboBox3.SelectedItem = "km/h"
            f.ComboBox4.SelectedItem = "ft"
            ' The typed texts are converted when a unit changes: 1000 / 0.3048 = 3280.8399, 100 ×
            ' 3.6 = 360 and 1 / 0.3048 = 3.2808399. Every result therefore stays unchanged.
            Assert.Equal({"3280.8399", "360", "3.2808399"}, {f.TextBox1.Text, f.TextBox3.Text, f.TextBox4.Text})
            Assert.Equal(before, Results(f))
        End Using
    End Sub

    <Fact>
    Public Sub ResultInAnotherUnit()
        Using f = Opened()
            f.ComboBox5.SelectedItem = "°C"
            f.ComboBox6.SelectedItem = "kts"
            f.ComboBox8.SelectedItem = "mbar"
            f.ComboBox9.SelectedItem = "sl./ft³"
            f.ComboBox10.SelectedItem = "cP"
            f.ComboBox11.SelectedItem = "cSt"
            ' The results are sea-level values shown in other units, for example 288.15 − 273.15 =
            ' 15 °C and 101325 Pa = 1013.25 mbar.
            Assert.Equal({"15", "661.48", "1013.25", "0.002377", "0.0181205", "14.792549"},
                         {f.TextBox5.Text, f.TextBox6.Text, f.TextBox8.Text, f.TextBox9.Text, f.TextBox10.Text, f.TextBox11.Text})
            ' A new altitude keeps the picked units.
            f.TextBox1.Text = "11000"
            ' 216.65 − 273.15 = −56.5 °C and 22632.68 Pa = 226.3268 mbar, so the picked units
            ' survive a recalculation.
            Assert.Equal({"-56.5", "573.57", "226.3268"}, {f.TextBox5.Text, f.TextBox6.Text, f.TextBox8.Text})
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrHalfTypedInput()
        Using f = Opened()
            f.TextBox1.Text = "1000"
            f.TextBox1.Text = ""
            ' Clearing an input puts "0" back at once.
            Assert.Equal("0", f.TextBox1.Text)
            f.TextBox2.Text = "15"
            f.TextBox2.Text = ""
            f.TextBox3.Text = "100"
            f.TextBox3.Text = ""
            f.TextBox4.Text = ""
            ' An emptied length comes back as 1, not 0.
            Assert.Equal({"0", "0", "0", "1"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
            Assert.Equal({"288.15", "340.3", "0", "101325", "0"},
                         {f.TextBox5.Text, f.TextBox6.Text, f.TextBox7.Text, f.TextBox8.Text, f.TextBox12.Text})
            ' Half-typed text counts as 0 and stays for the user to go on typing.
            f.TextBox1.Text = "-"
            f.TextBox2.Text = "-"
            f.TextBox3.Text = "."
            f.TextBox4.Text = "a"
            ' Only "-" is checked for staying put. The results match sea level with zero velocity.
            Assert.Equal({"-", "288.15", "0", "101325"}, {f.TextBox1.Text, f.TextBox5.Text, f.TextBox7.Text, f.TextBox8.Text})
        End Using
    End Sub

    ''' <summary>
    ''' One altitude inside each layer of ISA_Calculation, from -2 to 86 km.
    ''' </summary>
    <Theory>
    <InlineData("-1000", "294.65", "113929.58")>
    <InlineData("5000", "255.65", "54020.53")>
    <InlineData("15000", "216.65", "12044.68")>
    <InlineData("25000", "221.65", "2511.11")>
    <InlineData("40000", "251.05", "277.52")>
    <InlineData("49000", "270.65", "86.24")>
    <InlineData("60000", "245.45", "20.33")>
    <InlineData("80000", "196.65", "0.9")>
    Public Sub EachLayerHasItsTemperatureAndPressure(altitude As String, temperature As String, pressure As String)
        Using f = Opened()
            f.TextBox1.Text = altitude
            ' Each row checks both temperature and pressure, so a wrong lapse rate or base
            ' pressure in any layer shows up.
            Assert.Equal({temperature, pressure}, {f.TextBox5.Text, f.TextBox8.Text})
        End Using
    End Sub

    ''' <summary>
    ''' Each base pressure carries on from the layer below: the metre above a boundary loses
    ''' about as many pascals as the metre below it, not the jump of a mismatched base.
    ''' </summary>
    <Theory>
    <InlineData(11000)>
    <InlineData(20000)>
    Public Sub PressureCarriesOnAcrossLayerBoundaries(boundary As Integer)
        Using f = Opened()
            Dim p(2) As Double
            For k = 0 To 2
                ' The integer is assigned to Text by implicit conversion, and the next line parses
                ' the shown pressure back to Double.
                f.TextBox1.Text = boundary - 1 + k
                p(k) = f.TextBox8.Text
            Next
            ' This is the change in pressure drop between the metre below and the metre above the
            ' boundary, and it must stay within 1 Pa.
            Assert.InRange((p(1) - p(2)) - (p(0) - p(1)), -1, 1)
        End Using
    End Sub

    ''' <summary>
    ''' Sea level, a ≈ 340.297 m/s: each regime bound from below and from above.
    ''' </summary>
    <Theory>
    <InlineData("102", "incompressible")>
    <InlineData("103", "subsonic")>
    <InlineData("272", "subsonic")>
    <InlineData("273", "transonic")>
    <InlineData("340", "transonic")>
    <InlineData("341", "supersonic")>
    <InlineData("1020", "supersonic")>
    <InlineData("1022", "hypersonic")>
    Public Sub MachRegimeBounds(velocity As String, regime As String)
        Using f = Opened()
            f.TextBox3.Text = velocity
            ' The pairs bracket each cut point: 102 / 340.297 ≈ 0.2997 against 103 ≈ 0.3027, 272 ≈
            ' 0.799 against 273 ≈ 0.802, 340 ≈ 0.999 against 341 ≈ 1.002, and 1020 ≈ 2.997 against
            ' 1022 ≈ 3.003.
            Assert.Equal(regime, f.TextBox13.Text)
        End Using
    End Sub

End Class
