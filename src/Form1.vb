''' <summary>
''' Computes International Standard Atmosphere properties for an altitude and temperature offset,
''' and the flow figures that follow from them for a given speed and length: Mach number, Reynolds
''' number and two skin-friction coefficients. Every edit to an input box calls Run, which works in
''' a fixed order. Units turns the boxes into SI values in H, V and l. ISA_Calculation fills the
''' shared fields for temperature, sound speed, pressure, density and viscosity. Friction then uses
''' Re and M, and Output writes every result in the units chosen in the combo boxes. The unit combo
''' handlers re-express the stored SI fields without recomputing them.
''' </summary>
Public Class Form1

    'Constant values
    Private g As Object = 9.80665
    ''' <summary>
    ''' Gas constant for air in J/(kg·K), used for sound speed, density and the pressure exponent.
    ''' </summary>
    Private R As Object = 287.058325047299
    ''' <summary>
    ''' Feet per metre: Units divides by it and the unit handlers multiply by it.
    ''' </summary>
    Private fh As Object = 3.2808399
    ''' <summary>
    ''' km/h per m/s.
    ''' </summary>
    Private fv1 As Object = 3.6

    'Input values
    Private H As Object
    ''' <summary>
    ''' Ha is the base altitude of the layer containing H, and Ta and pa are that layer's base
    ''' temperature and pressure; the same altitude bands select all three.
    ''' </summary>
    Private Ha As Object
    Private deltaT As Object
    Private V As Object
    Private l As Object

    'Intermediate ISA values
    Private T As Object
    Private Ta As Object
    Private a As Object
    Private M As Object
    Private p As Object
    Private pa As Object
    Private rho As Object
    Private rho_a As Object
    Private mi As Object
    Private ni As Object
    Private Re As Object

    'ISA components
    Private gamma As Object 'Lapse rate
    Private i As Object

    'Friction etc
    Private Cf_l As Double
    ''' <summary>
    ''' Unlike the other fields these are Doubles; Friction sets both and Output displays them.
    ''' </summary>
    Private Cf_t As Double

    ''' <summary>
    ''' Needs H and l in metres, V in m/s and deltaT already set. Run sets them by calling Units
    ''' first. Outside -2000..86000 m no branch below matches, so Ha, gamma, Ta and pa keep their
    ''' previous values, and T keeps its previous value with the offset it had.
    ''' </summary>
    Public Sub ISA_Calculation()

        'Lower atmosphere
        If H >= -2000 And H < 0 Then
            ' Band edges decide the layer: 0 m falls in the sea-level band because of >=, while
            ' 11000 m falls in the lower band because of <=.
            Ha = -2000
        ElseIf H >= 0 And H <= 11000 Then
            Ha = 0
        ElseIf H > 11000 And H <= 20000 Then
            Ha = 11000
        ElseIf H > 20000 And H <= 32000 Then
            Ha = 20000
        ElseIf H > 32000 And H <= 47000 Then
            Ha = 32000
        ElseIf H > 47000 And H <= 51000 Then
            Ha = 47000
        ElseIf H > 51000 And H <= 71000 Then
            Ha = 51000
        ElseIf H > 71000 And H <= 86000 Then
            Ha = 71000
        End If

        ' One lapse rate covers -2000..11000 m, so the band below sea level continues the
        ' sea-level gradient.
        If H >= -2000 And H <= 11000 Then
            gamma = -0.0065
        ElseIf H > 11000 And H <= 20000 Then
            gamma = 0
        ElseIf H > 20000 And H <= 32000 Then
            gamma = 0.001
        ElseIf H > 32000 And H <= 47000 Then
            gamma = 0.0028
        ElseIf H > 47000 And H <= 51000 Then
            gamma = 0
        ElseIf H > 51000 And H <= 71000 Then
            gamma = -0.0028
        ElseIf H > 71000 And H <= 86000 Then
            gamma = -0.002
        End If

        ' The -2000 m base of 301.15 K falls by 0.0065 K/m to exactly 288.15 K at 0 m, so the two
        ' lower bands agree at the seam.
        If H >= -2000 And H < 0 Then
            Ta = 301.15
        ElseIf H >= 0 And H <= 11000 Then
            Ta = 288.15
        ElseIf H > 11000 And H <= 20000 Then
            Ta = 216.65
        ElseIf H > 20000 And H <= 32000 Then
            Ta = 216.65
        ElseIf H > 32000 And H <= 47000 Then
            Ta = 228.65
        ElseIf H > 47000 And H <= 51000 Then
            Ta = 270.65
        ElseIf H > 51000 And H <= 71000 Then
            Ta = 270.65
        ElseIf H > 71000 And H <= 86000 Then
            Ta = 214.65
        End If

        ' Base pressures in Pa carry on from the layer below. At 11000 m the gradient formula
        ' gives about 22632 Pa.
        If H >= -2000 And H < 0 Then
            pa = 127774
        ElseIf H >= 0 And H <= 11000 Then
            pa = 101325
        ElseIf H > 11000 And H <= 20000 Then
            pa = 22632
        ElseIf H > 20000 And H <= 32000 Then
            pa = 5475
        ElseIf H > 32000 And H <= 47000 Then
            pa = 868
        ElseIf H > 47000 And H <= 51000 Then
            pa = 111
        ElseIf H > 51000 And H <= 71000 Then
            pa = 67
        ElseIf H > 71000 And H <= 86000 Then
            pa = 4
        End If

        ' Gradient layers use T = Ta + gamma·(H - Ha), and isothermal layers keep Ta; for example,
        ' 5000 m gives 288.15 - 0.0065·5000 = 255.65 K before the offset.
        If H > 71000 And H <= 86000 Then T = Ta + gamma * (H - Ha) _
        Else If H > 51000 And H <= 71000 Then T = Ta + gamma * (H - Ha) _
        Else If H > 47000 And H <= 51000 Then T = Ta _
        Else If H > 32000 And H <= 47000 Then T = Ta + gamma * (H - Ha) _
        Else If H > 20000 And H <= 32000 Then T = Ta + gamma * (H - Ha) _
        Else If H > 11000 And H <= 20000 Then T = Ta _
        Else If H >= 0 And H <= 11000 Then T = Ta + gamma * (H - Ha) _
        Else If H >= -2000 And H < 0 Then T = Ta + gamma * (H - Ha) _
        Else T = T - ToNumber(deltaT)

        T = T + ToNumber(deltaT)

        ' Speed of sound sqrt(1.4·R·T); at 288.15 K this is about 340.3 m/s.
        a = Math.Sqrt(1.4 * R * T)
        ' V must already be in m/s, which Units guarantees.
        M = V / a

        ' Layers with a gradient use the power law with exponent -g/(R·gamma), which cannot take
        ' gamma = 0, so the two isothermal layers use the exponential form instead. For 15000 m:
        ' 22632·e^(-0.034163·4000/216.65) ≈ 12045 Pa.
        If H >= -2000 And H <= 11000 Then _
                p = pa * (1 + gamma / Ta * (H - Ha)) _
                            ^ (-g / R / gamma) _
        Else If H > 11000 And H <= 20000 Then _
                p = pa * Math.E _
                            ^ (-g / R * ((H - Ha) / Ta)) _
        Else If H > 20000 And H <= 32000 Then _
                p = pa * (1 + gamma / Ta * (H - Ha)) _
                            ^ (-g / R / gamma) _
        Else If H > 32000 And H <= 47000 Then _
                p = pa * (1 + gamma / Ta * (H - Ha)) _
                            ^ (-g / R / gamma) _
        Else If H > 47000 And H <= 51000 Then _
                p = pa * Math.E _
                            ^ (-g / R * ((H - Ha) / Ta)) _
        Else If H > 51000 And H <= 71000 Then _
                p = pa * (1 + gamma / Ta * (H - Ha)) _
                            ^ (-g / R / gamma) _
        Else If H > 71000 And H <= 86000 Then _
            p = pa * (1 + gamma / Ta * (H - Ha)) _
                            ^ (-g / R / gamma)

        ' Ideal-gas density; at sea level 101325/287.058/288.15 ≈ 1.225 kg/m³.
        rho = p / R / T

        ' Sutherland-form viscosity with a 120 K constant, scaled from its value at 288.15 K,
        ' where both factors equal 1 and mi = 1.812e-5.
        mi = 0.00001812052820395578 * (T / 288.15) ^ 1.5 * ((288.15 + 120) / (T + 120))

        ' Kinematic viscosity follows from the dynamic viscosity and density above.
        ni = mi / rho

        ' With V = 0 this is 0, a case Friction handles for the laminar coefficient.
        Re = V * rho * l / mi

    End Sub

    ''' <summary>
    ''' Assigning a text box raises its TextChanged handler, so each of these lines also runs the
    ''' full calculation while the form loads.
    ''' </summary>
    Private Sub InitialValues()
        ComboBox1.Text = "m"
        TextBox1.Text = 0
        TextBox2.Text = 0
        ComboBox3.Text = "m/s"
        TextBox3.Text = 0
        ComboBox4.Text = "m"
        TextBox4.Text = 1
        ComboBox5.Text = "K"
        ComboBox6.Text = "m/s"
        ComboBox8.Text = "Pa"
        ComboBox9.Text = "kg/m³"
        ComboBox10.Text = "N.sec/m²"
        ComboBox11.Text = "m²/s"
    End Sub

    ''' <summary>
    ''' Each unit combo selects a conversion factor from the SI field; when a combo holds text that
    ''' matches no branch, its box keeps its old value.
    ''' </summary>
    Public Sub Output()

        TextBox2.Text = deltaT
        If ComboBox5.Text = "K" Then TextBox5.Text = Math.Round(T, 2)
        If ComboBox5.Text = "°C" Then TextBox5.Text = Math.Round(T - 273.15, 2)

        If ComboBox6.Text = "m/s" Then TextBox6.Text = Math.Round(a, 2)
        If ComboBox6.Text = "km/h" Then TextBox6.Text = Math.Round(a * fv1, 2)
        If ComboBox6.Text = "kts" Then TextBox6.Text = Math.Round(a * 1.9438447, 2)
        If ComboBox6.Text = "mph" Then TextBox6.Text = Math.Round(a * 2.2369363, 2)

        TextBox7.Text = Math.Round(M, 3)

        ' Thresholds are inclusive at the top, so M = 0.3 reads incompressible and M = 0.8 reads
        ' subsonic.
        If M <= 0.3 Then TextBox13.Text = "incompressible"
        If 0.3 < M And M <= 0.8 Then TextBox13.Text = "subsonic"
        If 0.8 < M And M <= 1.0 Then TextBox13.Text = "transonic"
        If 1.0 < M And M <= 3 Then TextBox13.Text = "supersonic"
        If 3.0 < M Then TextBox13.Text = "hypersonic"

        If ComboBox8.Text = "Pa" Then TextBox8.Text = Math.Round(p, 2)
        If ComboBox8.Text = "mbar" Then TextBox8.Text = Math.Round(p * (1 / 100), 4)
        If ComboBox8.Text = "lb/ft²" Then TextBox8.Text = Math.Round(p * 0.020885434, 4)
        If ComboBox8.Text = "lb/in²" Then TextBox8.Text = Math.Round(p * 0.0001450377, 4)

        If ComboBox9.Text = "kg/m³" Then TextBox9.Text = Math.Round(rho, 6)
        If ComboBox9.Text = "sl./ft³" Then TextBox9.Text = Math.Round(rho * 0.0019403203, 6)

        If ComboBox10.Text = "N.sec/m²" Then TextBox10.Text = Math.Round(mi, 8)
        If ComboBox10.Text = "P" Then TextBox10.Text = Math.Round(mi * 10, 7)
        If ComboBox10.Text = "cP" Then TextBox10.Text = Math.Round(mi * 1000, 7)
        If ComboBox10.Text = "lb.sec/ft²" Then TextBox10.Text = Math.Round(mi * 0.020885434, 10)

        If ComboBox11.Text = "m²/s" Then TextBox11.Text = Math.Round(ni, 8)
        If ComboBox11.Text = "St" Then TextBox11.Text = Math.Round(ni * 10000, 7)
        If ComboBox11.Text = "cSt" Then TextBox11.Text = Math.Round(ni * 1000000, 6)
        If ComboBox11.Text = "ft²/s" Then TextBox11.Text = Math.Round(ni * 10.76391, 7)
        If ComboBox11.Text = "in²/s" Then TextBox11.Text = Math.Round(ni * 1550.0031, 8)

        ' Rounded to a whole number and grouped with thousands separators, for example 6,805,412.
        TextBox12.Text = Format(Math.Round(Re), "#,##0")

        TextBox15.Text = Math.Round(Cf_l, 6)
        TextBox16.Text = Math.Round(Cf_t, 6)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitialValues()
    End Sub

    ''' <summary>
    ''' The order matters: ISA_Calculation needs H, V and l from Units, Friction needs Re and M, and
    ''' Output needs everything.
    ''' </summary>
    Public Sub Run()
        Units()
        ISA_Calculation()
        Friction()
        Output()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' An empty box becomes 0. Resetting Text raises this event again. A lone minus sign stays
        ' so that the digits typed after it make a negative altitude; Units takes it as 0.
        If TextBox1.Text = Nothing Then TextBox1.Text = 0
        Call Run()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' deltaT keeps the box's text and is turned into a number only where it is used, through
        ' ToNumber.
        If TextBox2.Text = Nothing Then TextBox2.Text = 0
        deltaT = TextBox2.Text
        Call Run()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ' An empty speed becomes 0, which makes M and Re 0.
        If TextBox3.Text = Nothing Then TextBox3.Text = 0
        Call Run()
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        ' An empty length becomes 1 rather than 0.
        If TextBox4.Text = Nothing Then TextBox4.Text = 1
        Call Run()
    End Sub

    ''' <summary>
    ''' Text that is not a number, such as a lone "-" or "." while typing, counts as 0.
    ''' </summary>
    Private Function ToNumber(text As Object) As Double
        ' IsNumeric accepts any text that parses as a number, and the Return then converts it
        ' implicitly to Double.
        If IsNumeric(text) Then Return text
        Return 0
    End Function

    ''' <summary>
    ''' Converts each input to SI using its unit combo; when a combo matches no branch, the previous
    ''' H, V or l stays.
    ''' </summary>
    Public Sub Units()

        If ComboBox1.Text = "m" Then H = ToNumber(TextBox1.Text)
        If ComboBox1.Text = "ft" Then H = ToNumber(TextBox1.Text) / fh

        If ComboBox3.Text = "m/s" Then V = ToNumber(TextBox3.Text)
        If ComboBox3.Text = "km/h" Then V = ToNumber(TextBox3.Text) / fv1
        If ComboBox3.Text = "kts" Then V = ToNumber(TextBox3.Text) / 1.9438447
        If ComboBox3.Text = "mph" Then V = ToNumber(TextBox3.Text) / 2.2369363

        If ComboBox4.Text = "m" Then l = ToNumber(TextBox4.Text)
        If ComboBox4.Text = "ft" Then l = ToNumber(TextBox4.Text) / fh

    End Sub

    ''' <summary>
    ''' Writes the stored metre value in the new unit. The assignment raises TextChanged, and Run
    ''' reads it back through Units in that unit, so H ends up unchanged, for example 1000 m to
    ''' 3280.84 ft and back.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "m" Then TextBox1.Text = H
        If ComboBox1.Text = "ft" Then TextBox1.Text = H * fh
    End Sub

    ''' <summary>
    ''' Same pattern for speed: the stored m/s value is multiplied by the factor that Units divides
    ''' by.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Text = "m/s" Then TextBox3.Text = V
        If ComboBox3.Text = "km/h" Then TextBox3.Text = V * fv1
        If ComboBox3.Text = "kts" Then TextBox3.Text = V * 1.9438447
        If ComboBox3.Text = "mph" Then TextBox3.Text = V * 2.2369363
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.Text = "m" Then TextBox4.Text = l
        If ComboBox4.Text = "ft" Then TextBox4.Text = l * fh
    End Sub

    ''' <summary>
    ''' T is stored in kelvin, so only the displayed value changes with the unit.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.Text = "K" Then TextBox5.Text = T
        If ComboBox5.Text = "°C" Then TextBox5.Text = T - 273.15
    End Sub

    ''' <summary>
    ''' Only the display changes; a stays in m/s.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Text = "m/s" Then TextBox6.Text = Math.Round(a, 2)
        If ComboBox6.Text = "km/h" Then TextBox6.Text = Math.Round(a * fv1, 2)
        If ComboBox6.Text = "kts" Then TextBox6.Text = Math.Round(a * 1.9438447, 2)
        If ComboBox6.Text = "mph" Then TextBox6.Text = Math.Round(a * 2.2369363, 2)
    End Sub

    ''' <summary>
    ''' Opens a web page through the system's default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.weldeza.eu")
    End Sub

    ''' <summary>
    ''' These handlers repeat Output's conversion for a single quantity, so a unit change updates
    ''' the display without rerunning the calculation.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.Text = "Pa" Then TextBox8.Text = Math.Round(p, 2)
        If ComboBox8.Text = "mbar" Then TextBox8.Text = Math.Round(p * (1 / 100), 4)
        If ComboBox8.Text = "lb/ft²" Then TextBox8.Text = Math.Round(p * 0.020885434, 4)
        If ComboBox8.Text = "lb/in²" Then TextBox8.Text = Math.Round(p * 0.0001450377, 4)
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        If ComboBox9.Text = "kg/m³" Then TextBox9.Text = Math.Round(rho, 4)
        If ComboBox9.Text = "sl./ft³" Then TextBox9.Text = Math.Round(rho * 0.0019403203, 6)
    End Sub

    Private Sub ComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox10.SelectedIndexChanged
        If ComboBox10.Text = "N.sec/m²" Then TextBox10.Text = Math.Round(mi, 8)
        If ComboBox10.Text = "P" Then TextBox10.Text = Math.Round(mi * 10, 7)
        If ComboBox10.Text = "cP" Then TextBox10.Text = Math.Round(mi * 1000, 7)
        If ComboBox10.Text = "lb.sec/ft²" Then TextBox10.Text = Math.Round(mi * 0.020885434, 10)
    End Sub

    Private Sub ComboBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox11.SelectedIndexChanged
        If ComboBox11.Text = "m²/s" Then TextBox11.Text = Math.Round(ni, 8)
        If ComboBox11.Text = "St" Then TextBox11.Text = Math.Round(ni * 10000, 7)
        If ComboBox11.Text = "cSt" Then TextBox11.Text = Math.Round(ni * 1000000, 6)
        If ComboBox11.Text = "ft²/s" Then TextBox11.Text = Math.Round(ni * 10.76391, 7)
        If ComboBox11.Text = "in²/s" Then TextBox11.Text = Math.Round(ni * 1550.0031, 8)
    End Sub

    ''' <summary>
    ''' Laminar Cf = 1.328/sqrt(Re) and turbulent Cf = 0.455/(log10 Re)^2.58, divided by (1 +
    ''' 0.144·M²)^0.65. At Re = 1,000,000 and M = 0, these give 0.001328 and about 0.00447.
    ''' </summary>
    Public Sub Friction()

        Cf_l = 1.328 / Re ^ 0.5
        ' Dividing by a zero Re gives positive infinity in Double arithmetic, so the laminar value
        ' is replaced with 0 after the division.
        If Re = 0 Then Cf_l = 0

        Cf_t = 0.455 / (Math.Log10(Re) ^ 2.58 * (1 + 0.144 * M ^ 2) ^ 0.65)

    End Sub

End Class
