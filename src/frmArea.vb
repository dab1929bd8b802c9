''' <summary>
''' Converts an area typed into txtInput from the unit picked in lstConvertFrm to the unit picked in
''' lstConvertto, and shows the result in lblOutput. Both list handlers forward to
''' txtInput_TextChanged, so a new value or a new unit choice runs the same computation. Each run
''' reads the current control values afresh, so nothing is stored between calls and no call order is
''' needed. The conversion is a flat table of 100 If blocks, one for each from/to pair of ten unit
''' names, and each block multiplies the parsed number by one fixed factor.
''' </summary>
Public Class frmArea


    ''' <summary>
    ''' Changing the source unit has to recompute the output, so this hands off to the text handler.
    ''' That handler never reads sender or e, so passing the list's own arguments through does no
    ''' harm.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Does the same forwarding for the target unit list. Without it, picking a new target unit
    ''' would leave the old result showing until the text was edited.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Does all the conversion work. It reads both list selections and the typed value, shows the
    ''' unit names, and writes the converted value to lblOutput. The output changes only when this
    ''' handler runs, which happens whenever the input text or a list selection changes.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim strinput As String
        strinput = txtInput.Text
        Dim input As Double
        Dim IsNum As Boolean
        ' TryParse uses the current culture's number format, so a string such as "1,5" may or may
        ' not parse depending on the machine. On failure, input is 0 and IsNum is False, which
        ' skips every conversion block below.
        IsNum = Double.TryParse(strinput, input)
        ' The unit captions are refreshed before the numeric check. They track the list selections
        ' even while the typed text is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' When the text does not parse, nothing inside this block runs and lblOutput keeps
        ' whatever it last showed. The blocks below are independent If statements, not ElseIf, so
        ' every pair test is evaluated. Each from/to pair appears once, so at most one block
        ' writes lblOutput. A unit text that matches none of the ten names also leaves the output
        ' unchanged.
        If IsNum Then
            'acres to
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Acres" Then
                ' The same-unit case passes the value through unchanged. For example, typing
                ' "2.50" shows "2.5", because the output is the Double's own formatting and not
                ' the typed text.
                Dim dblAcres As Double = input
                ' Double.ToString uses the current culture and the general format. Very large or
                ' very small results come out in exponent form, for example "6.27264E+12".
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Mils" Then
                ' One acre is 43560 square feet, each square foot is 144 square inches, and each
                ' square inch is 1,000,000 square mils: 43560 × 144 × 1e6 = 6.27264e12.
                Dim dblSqmils As Double = input * 6.27264E+12
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Hectares" Then
                ' Every block multiplies by the number of target units in one source unit. Here 2
                ' acres gives 2 × 0.40468564224 = 0.80937128448 hectares.
                Dim dblHectares As Double = input * 0.40468564224
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Feet" Then
                ' Worked example: 3 acres × 43560 = 130680 square feet.
                Dim dblSqfeet As Double = input * 43560
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 0.0015625
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 4840
                lblOutput.Text = dblSqyards.ToString
            End If

            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Micrometers" Then
                ' This factor is the acre's 4046.8564224 square meters times 1e12 square
                ' micrometers per square meter.
                Dim dblSqmicrometers As Double = input * 4.0468564224E+15
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 0.0040468564224
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 4046.8564224
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Acres" And lstConvertto.Text = "Square Inches" Then
                ' 43560 square feet × 144 square inches each gives 6272640 square inches per acre.
                Dim dblSqinches As Double = input * 6.27264E+06
                lblOutput.Text = dblSqinches.ToString
            End If
            'square mils

            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Acres" Then
                ' This is the reciprocal of the acre-to-square-mil factor, 1 / 6.27264e12.
                ' Converting 6.27264e12 square mils therefore gives about 1 acre.
                Dim dblAcres As Double = input * 1.5942250791E-13
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Mils" Then
                Dim dblSqmils As Double = input * 1
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 6.4516E-14
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 0.0000000069444444444
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 2.4909766861E-16
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 7.7160493827E-10
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Micrometers" Then
                ' One mil is 25.4 micrometers, and 25.4² = 645.16 square micrometers per square
                ' mil.
                Dim dblSqmicrometers As Double = input * 645.16
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 6.4516E-16
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 0.00000000064516
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Mils" And lstConvertto.Text = "Square Inches" Then
                Dim dblSqinches As Double = input * 0.000001
                lblOutput.Text = dblSqinches.ToString
            End If

            'hectares to
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Acres" Then
                ' Worked example: 10 hectares × 2.471 = 24.71 acres.
                Dim dblAcres As Double = input * 2.471
                lblOutput.Text = dblAcres.ToString
            End If
            'sq mil
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Mils" Then
                ' This equals the 1550003100 square mils per square meter times the 10000 square
                ' meters in a hectare.
                Dim dblSqmils As Double = input * 15500031000000
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 1
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 107639.10417
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 0.0038610215855
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 11959.900463
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Micrometers" Then
                ' A hectare is 1e4 square meters and each square meter is 1e12 square micrometers,
                ' so the factor is 1e16.
                Dim dblSqmicrometers As Double = input * 1.0E+16
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 0.01
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 10000
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Hectares" And lstConvertto.Text = "Square Inches" Then
                ' 10000 square meters × 1550.0031 square inches per square meter gives 15500031.
                Dim dblSqinches As Double = input * 15500031
                lblOutput.Text = dblSqinches.ToString
            End If
            'square feet
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 2.2956841139E-05
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Mils" Then
                ' 144 square inches per square foot times 1e6 square mils per square inch gives
                ' 1.44e8.
                Dim dblSqmils As Double = input * 144000000
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 0.000009290304
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 1
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 0.00000003587006428
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Yards" Then
                ' This pair divides by 9 instead of multiplying by a decimal factor, because a
                ' square yard is exactly 9 square feet. For example, 18 square feet gives 2.
                Dim dblSqyards As Double = input / 9
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Micrometers" Then
                ' 0.09290304 square meters per square foot times 1e12 square micrometers per
                ' square meter gives 92903040000.
                Dim dblSqmicrometers As Double = input * 92903040000
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 0.00000009290304
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 0.09290304
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Feet" And lstConvertto.Text = "Square Inches" Then
                Dim dblSqinches As Double = input * 144
                lblOutput.Text = dblSqinches.ToString
            End If
            'square miles
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 640
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Mils" Then
                ' 27878400 square feet per square mile × 1.44e8 square mils per square foot is
                ' about 4.0144896e15.
                Dim dblSqmils As Double = input * 4.0144895999E+15
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Hectares" Then
                ' This is the square-kilometer factor 2.5899881103 scaled by the 100 hectares in a
                ' square kilometer.
                Dim dblHectares As Double = input * 258.99881103
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 27878400
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 1
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 3097600
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Micrometers" Then
                ' 2.5899881103 square kilometers × 1e18 square micrometers per square kilometer
                ' gives this factor.
                Dim dblSqmicrometers As Double = input * 2.5899881103E+18
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 2.5899881103
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 2589988.1103
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Miles" And lstConvertto.Text = "Square Inches" Then
                ' 27878400 square feet × 144 square inches each is about 4.0144896e9 square inches
                ' per square mile.
                Dim dblSqinches As Double = input * 4.0144895999E+09
                lblOutput.Text = dblSqinches.ToString
            End If
            'Square Yards
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 0.00020661157025
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Mils" Then
                ' 9 square feet per square yard × 1.44e8 square mils per square foot gives
                ' 1.296e9.
                Dim dblSqmils As Double = input * 1296000000
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 0.000083612736
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Feet" Then
                ' The factor equals 9; the trailing zeros in the literal don't change the value.
                ' For example, 4 square yards gives 36 square feet.
                Dim dblSqfeet As Double = input * 9.00000000
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 3.2283057852E-07
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 1
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Micrometers" Then
                ' 0.83612736 square meters per square yard × 1e12 gives 836127360000 square
                ' micrometers.
                Dim dblSqmicrometers As Double = input * 836127360000
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 0.00000083612736
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 0.83612736
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Yards" And lstConvertto.Text = "Square Inches" Then
                Dim dblSqinches As Double = input * 1296
                lblOutput.Text = dblSqinches.ToString
            End If
            'sq meters
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 0.00024710538147
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Mils" Then
                ' 1550.0031 square inches per square meter × 1e6 square mils per square inch gives
                ' 1550003100.
                Dim dblSqmils As Double = input * 1550003100
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 0.0001
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 10.763910417
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 0.00000038610215855
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 1.1959900463
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Micrometers" Then
                ' Worked example: 0.5 square meters × 1e12 = 5e11 square micrometers, which is
                ' displayed as "500000000000".
                Dim dblSqmicrometers As Double = input * 1000000000000
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 0.000001
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 1
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Meters" And lstConvertto.Text = "Square Inches" Then
                Dim dblSqinches As Double = input * 1550.0031
                lblOutput.Text = dblSqinches.ToString
            End If
            'square kilometers
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 247.10538147
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Mils" Then
                ' 1e6 square meters per square kilometer × 1550003100 square mils per square meter
                ' gives 1.5500031e15.
                Dim dblSqmils As Double = input * 1550003100000000
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 100
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 10763910.417
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 0.38610215855
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 1195990.0463
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Micrometers" Then
                ' Even 1 square kilometer gives 1e18 here, so this result is always shown in
                ' exponent form, for example "1E+18".
                Dim dblSqmicrometers As Double = input * 1.0E+18
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 1
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 1000000
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Kilometers" And lstConvertto.Text = "Square Inches" Then
                Dim dblSqinches As Double = input * 1550003100
                lblOutput.Text = dblSqinches.ToString
            End If
            'square micrometers
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 2.4710538147E-16
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Mils" Then
                ' This is the square-meter-to-square-mil factor 1550003100 divided by the 1e12
                ' square micrometers in a square meter.
                Dim dblSqmils As Double = input * 0.0015500031
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Hectares" Then
                ' This is the reverse of the 1e16 factor used for hectares to square micrometers.
                ' For example, 5e16 square micrometers gives 5 hectares.
                Dim dblHectares As Double = input * 1.0E-16
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 1.0763910417E-11
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 3.8610215855E-19
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 1.1959900463E-12
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Micrometers" Then
                Dim dblSqmicrometers As Double = input * 1
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 1.0E-18
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 1.0E-12
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Micrometers" And lstConvertto.Text = "Square Inches" Then
                ' 1550.0031 square inches per square meter divided by 1e12 square micrometers per
                ' square meter gives 1.5500031e-9.
                Dim dblSqinches As Double = input * 1.5500031E-09
                lblOutput.Text = dblSqinches.ToString
            End If


            'sq inches

            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Acres" Then
                Dim dblAcres As Double = input * 1.5942250791E-07
                lblOutput.Text = dblAcres.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Mils" Then
                ' An inch is 1000 mils, so a square inch is 1000² = 1e6 square mils.
                Dim dblSqmils As Double = input * 1000000
                lblOutput.Text = dblSqmils.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Hectares" Then
                Dim dblHectares As Double = input * 6.4516E-08
                lblOutput.Text = dblHectares.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Feet" Then
                Dim dblSqfeet As Double = input * 0.0069444444444
                lblOutput.Text = dblSqfeet.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Miles" Then
                Dim dblSqmiles As Double = input * 2.4909766861E-10
                lblOutput.Text = dblSqmiles.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Yards" Then
                Dim dblSqyards As Double = input * 0.00077160493827
                lblOutput.Text = dblSqyards.ToString
            End If
            'sq micrometer
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Micrometers" Then
                ' 645.16 square millimeters per square inch × 1e6 square micrometers per square
                ' millimeter gives 645160000.
                Dim dblSqmicrometers As Double = input * 645160000
                lblOutput.Text = dblSqmicrometers.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Kilometers" Then
                Dim dblSqkilometers As Double = input * 6.4516E-10
                lblOutput.Text = dblSqkilometers.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Meters" Then
                Dim dblSqmeters As Double = input * 0.00064516
                lblOutput.Text = dblSqmeters.ToString
            End If
            If lstConvertFrm.Text = "Square Inches" And lstConvertto.Text = "Square Inches" Then
                ' This is the last of the 100 pair blocks. Together they cover every ordered pair
                ' of the ten unit names, including the ten same-unit pairs.
                Dim dblSqinches As Double = input * 1
                lblOutput.Text = dblSqinches.ToString
            End If

        End If
    End Sub

    ''' <summary>
    ''' Load sets nothing up, so the result and unit captions stay as they are until the first
    ''' TextChanged or SelectedIndexChanged event runs the conversion.
    ''' </summary>
    Private Sub formArea_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
