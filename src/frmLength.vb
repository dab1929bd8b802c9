''' <summary>
''' Converts a length typed into txtInput from the unit chosen in lstConvertFrm to the unit chosen
''' in lstConvertto, and shows the result in lblOutput. Both list selection handlers and the text
''' box handler lead into txtInput_TextChanged, so editing the number or changing either unit redoes
''' the whole conversion at once. That method parses the text and copies the two unit names into the
''' unit labels. It then tests each from/to pair in turn and applies the fixed factor of the one
''' pair whose two names equal the list texts. No value is kept between calls: each run starts again
''' from the current text and selections.
''' </summary>
Public Class frmLength


    ''' <summary>
    ''' A change of source unit re-runs the conversion. sender and e are passed through, but the
    ''' called method reads only the form's controls and ignores its arguments.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Works like the source-unit handler: a new target unit recomputes lblOutput and relabels
    ''' lblOutputunit from whatever the text box currently holds.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, and from the list selection handlers, so a newly picked unit pair
    ''' shows at once.
    ''' </summary>
    Private Sub txtInput_TextChanged(sender As Object, e As EventArgs) Handles txtInput.TextChanged
        ' resultd first holds the parsed input and is then overwritten with the converted value,
        ' so each block below reads the input and writes its answer into the same variable.
        Dim resultd As Double
        Dim Inputstr As String = txtInput.Text
        Dim result As Boolean

        ' TryParse uses the current culture, so the decimal and thousands separators follow the
        ' machine's settings. On failure (empty text, letters, a lone minus sign) result is False
        ' and no block runs, so lblOutput keeps the last value that did convert.
        result = Double.TryParse(Inputstr, resultd)

        ' The unit labels are set before the parse check, so they follow the list selections even
        ' while the input is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' Each pair below is its own If with no Else, so all 81 pairs (nine units by nine) are
        ' checked on every run. A block fires only when both list texts equal its two literals, so
        ' at most one block fires. A selection text outside these nine names matches nothing and
        ' leaves lblOutput unchanged.
        If result Then
            ' Same-unit pairs keep the parsed value, so the output is the input shown again
            ' through Double.ToString; for example, 007.50 shows as 7.5.
            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Feet" Then
                resultd = resultd
                ' ToString applies no rounding or fixed number of decimals, so the rounded factors
                ' below can show long fractions in lblOutput.
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Inches" Then
                ' Example: 2.5 feet gives 2.5 * 12 = 30 inches.
                resultd = resultd * 12
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Kilometers" Then
                ' Each factor is the size of one source unit in target units. Here 1 ft = 0.3048
                ' m, and 0.3048 / 1000 = 0.0003048 km, so 1000 feet gives 0.3048.
                resultd = resultd * 0.0003048
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 0.3048
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Miles" Then
                ' Cut-off decimal form of 1/5280, so 5280 feet gives about 0.99999999998 rather
                ' than exactly 1.
                resultd = resultd * 0.00018939393939
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 304.8
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Mils" Then
                ' 12 inches per foot times 1000 mils per inch gives 12000.
                resultd = resultd * 12000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Nautical Miles" Then
                ' 0.3048 m per foot divided by 1852 m per nautical mile is about 0.00016457883369.
                resultd = resultd * 0.00016457883369
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Feet" And lstConvertto.Text = "Yards" Then
                ' The only block that divides instead of multiplying: 9 feet gives 9 / 3 = 3
                ' yards.
                resultd = resultd / 3
                lblOutput.Text = resultd.ToString
            End If

            'Inches


            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Feet" Then
                ' Rounded 1/12, so 12 inches gives about 0.999999999996 feet rather than exactly
                ' 1.
                resultd = resultd * 0.083333333333
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 0.0000254
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 0.0254
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Miles" Then
                ' This factor has fewer digits than the others. 63360 inches, one mile by the
                ' Miles block, gives 63360 * 0.000015783, about 1.0000109.
                resultd = resultd * 0.000015783
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 25.4
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Mils" Then
                ' The code takes a mil as one thousandth of an inch, so 3 inches gives 3000 mils,
                ' in line with Feet to Mils at 12000.
                resultd = resultd * 1000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 0.000013714902808
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Inches" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 0.027777777778
                lblOutput.Text = resultd.ToString
            End If

            'Kilometers


            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Feet" Then
                ' The inverse of Feet to Kilometers (1 / 0.0003048). A round trip from feet to
                ' kilometers and back returns the input only up to the rounding of the two
                ' decimals.
                resultd = resultd * 3280.839895
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 39370.07874
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 1000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Miles" Then
                ' Rounded inverse of the Miles to Kilometers factor 1.609344, so 1.609344 km gives
                ' about 1 mile.
                resultd = resultd * 0.62137119224
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 1000000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Mils" Then
                ' One kilometer is 39370.07874 inches; times 1000 mils per inch gives 39370078.74.
                resultd = resultd * 39370078.74
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 0.53995680346
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Kilometers" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 1093.6132983
                lblOutput.Text = resultd.ToString
            End If


            'Meters


            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Feet" Then
                ' The Meters factors to non-metric units are the Kilometers factors divided by
                ' 1000; for example, 3280.839895 / 1000 = 3.280839895.
                resultd = resultd * 3.280839895
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 39.37007874
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 0.001
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Miles" Then
                resultd = resultd * 0.00062137119224
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 1000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 39370.07874
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 0.00053995680346
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Meters" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 1.0936132983
                lblOutput.Text = resultd.ToString
            End If

            'Miles

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Feet" Then
                ' The mile factors come from 5280 ft: times 12 gives the 63360 inches below, and
                ' times 0.3048 gives the 1609.344 meters.
                resultd = resultd * 5280
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 63360
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 1.609344
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 1609.344
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Miles" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 1609344
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 63360000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Nautical Miles" Then
                ' The ratio 1609.344 / 1852 is about 0.8689762419; the reverse block uses
                ' 1.150779448.
                resultd = resultd * 0.8689762419
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Miles" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 1760
                lblOutput.Text = resultd.ToString
            End If

            'Millimeters

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Feet" Then
                ' The Millimeters factors are the Meters factors divided by 1000; for example,
                ' 3.280839895 / 1000 = 0.003280839895.
                resultd = resultd * 0.003280839895
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 0.03937007874
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 0.000001
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 0.001
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Miles" Then
                resultd = resultd * 0.00000062137119224
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 39.37007874
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 0.00000053995680346
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Millimeters" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 0.0010936132983
                lblOutput.Text = resultd.ToString
            End If


            'Mils

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Feet" Then
                ' Rounded 1/12000, so 12000 mils gives about 0.9999999999996 feet.
                resultd = resultd * 0.0000833333333333
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 0.001
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 0.0000000254
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 0.0000254
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Miles" Then
                ' Decimal form of 1/63360000 to twelve significant digits, so 63360000 mils gives
                ' about 1 mile.
                resultd = resultd * 0.000000015782828283
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 0.0254
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 0.000000013714902808
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Mils" And lstConvertto.Text = "Yards" Then
                resultd = resultd * 0.000027777777778
                lblOutput.Text = resultd.ToString
            End If

            'nautical miles

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Feet" Then
                ' 1852 m divided by 0.3048 m per foot is about 6076.1154856. The Inches and Mils
                ' factors below are this value times 12 and times 12000.
                resultd = resultd * 6076.1154856
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 72913.385827
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Kilometers" Then
                ' A nautical mile is taken as exactly 1852 m, so 2 nautical miles gives 3.704 km.
                resultd = resultd * 1.852
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 1852
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Miles" Then
                resultd = resultd * 1.150779448
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 1852000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 72913385.827
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Nautical Miles" Then
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Nautical Miles" And lstConvertto.Text = "Yards" Then
                ' 6076.1154856 feet / 3 is about 2025.3718285 yards.
                resultd = resultd * 2025.3718285
                lblOutput.Text = resultd.ToString
            End If

            'Yards

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Feet" Then
                ' Yards scale up to the smaller units by whole factors: 3 ft, 36 in, 36000 mils,
                ' and 0.9144 m, which is 3 * 0.3048.
                resultd = resultd * 3
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Inches" Then
                resultd = resultd * 36
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Kilometers" Then
                resultd = resultd * 0.0009144
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Meters" Then
                resultd = resultd * 0.9144
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Miles" Then
                ' Rounded 1/1760, so 1760 yards gives about 0.9999999999968 miles.
                resultd = resultd * 0.00056818181818
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Millimeters" Then
                resultd = resultd * 914.4
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Mils" Then
                resultd = resultd * 36000
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Nautical Miles" Then
                ' 0.9144 m per yard divided by 1852 m is about 0.00049373650108.
                resultd = resultd * 0.00049373650108
                lblOutput.Text = resultd.ToString
            End If

            If lstConvertFrm.Text = "Yards" And lstConvertto.Text = "Yards" Then
                ' This is the last pair; after it the method ends, and resultd, being local, is
                ' discarded.
                resultd = resultd * 1
                lblOutput.Text = resultd.ToString
            End If

        End If
    End Sub

    ''' <summary>
    ''' The body is empty, so a click on the output unit label changes nothing on the form.
    ''' </summary>
    Private Sub lblOutputunit_Click(sender As Object, e As EventArgs) Handles lblOutputunit.Click

    End Sub
End Class
