''' <summary>
''' Converts a volume typed into txtInput from the unit chosen in lstConvertFrm to the unit chosen
''' in lstConvertto. It shows both unit names in two labels and the converted number in lblOutput.
''' All the work happens in txtInput_TextChanged, and the two list handlers only forward to it, so
''' editing the text or changing either selection takes the same path and recomputes from scratch.
''' No state is kept between calls: each run reads the text box and both list captions again. The
''' conversion is a table of eleven by eleven fixed multipliers, one If block per source and target
''' pair, keyed on the lists' Text.
''' </summary>
Public Class frmVolume

    ''' <summary>
    ''' Picking a source unit recomputes the labels and the result at once.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' Calls the text handler directly instead of repeating its logic, so a new source unit
        ' refreshes lblInputunit and lblOutput using the number already typed. The list is passed
        ' as sender, which has no effect because txtInput_TextChanged never reads sender or e.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Likewise, a newly picked target unit takes effect at once.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' Forwards the same way as the source list. With "3" in the box, switching the target from
        ' Gallons to Quarts rewrites lblOutput as 12 without any keystroke.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every change to txtInput, including each keystroke and clearing the box. Both list
    ''' selections are read at that moment, and both list handlers call it, so the output always
    ''' reflects the units chosen.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' The text is read once, so the parse sees a single value. The list captions, by contrast,
        ' are read again in every comparison below.
        Dim inputText As String = txtInput.Text
        ' Holds the parsed input, then the matching block overwrites it in place with its product.
        ' After a match it is the result, not the input.
        Dim a As Double
        ' Gates all output. When False, lblOutput is never assigned and keeps whatever an earlier
        ' call wrote, while the two unit labels below are still refreshed.
        Dim isNumber As Boolean
        ' Parses with the current culture and accepts a sign, an exponent and group separators, so
        ' where the comma groups digits "1,000" reads as 1000. On failure, including an empty box,
        ' a is 0 and isNumber is False.
        isNumber = Double.TryParse(inputText, a)

        ' Set before the number check so the captions follow the lists even while the box holds
        ' text that does not parse. A ListBox's Text is the text of its selected item.
        lblInputunit.Text = (lstConvertFrm.Text)
        ' Mirrors the target list the same way. lblOutput, unlike these labels, changes only
        ' inside a matching block.
        lblOutputunit.Text = (lstConvertto.Text)

        ' The blocks that follow are separate If statements, not ElseIf, so every one is tested on
        ' each call, and And evaluates both comparisons. Their conditions depend only on the two
        ' captions, which nothing here changes, and each pair of the eleven names appears in
        ' exactly one block. So at most one multiplication runs even though a is reassigned. If
        ' either caption matches none of the names, no block runs and lblOutput is left as it was.
        If isNumber Then
            'Convert cubic centimeter to
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Cubic Centimeters" Then
                ' Same-unit pairs multiply by 1, so the value is only reformatted. With a period
                ' as decimal separator, "2.50" is displayed as "2.5".
                a = a * (1)
                ' Double.ToString formats with the current culture, so the decimal separator shown
                ' matches the one the parse accepted.
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Cubic Feet" Then
                ' 3.531467E-05 is the reciprocal of the 28316.85 used for Cubic Feet to Cubic
                ' Centimeters. Most factor pairs in the table are mutual reciprocals like this,
                ' rounded to about seven significant digits.
                a = a * (3.531467E-05)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Cubic Inches" Then
                a = a * (0.06102374)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.000001)
                ' Very small results print in exponent form: 1 cubic centimeter to Cubic Meters
                ' gives 1 × 0.000001, shown as "1E-06" rather than "0.000001".
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (1.307951E-06)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Gallons" Then
                a = a * (0.0002641721)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Liters" Then
                a = a * (0.001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Milliliters" Then
                ' Cubic Centimeters and Milliliters are treated as equal. This pair uses 1, the
                ' reverse pair does too, and the two rows share every other factor.
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Ounces" Then
                a = a * (0.03381402)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Pints" Then
                a = a * (0.002113376)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Centimeters" And lstConvertto.Text = "Quarts" Then
                a = a * (0.001056688)
                lblOutput.Text = a.ToString
            End If
            'Convert cubic feet to
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (28316.85)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Cubic Inches" Then
                ' 1728 is 12 × 12 × 12, so 2 cubic feet gives 2 × 1728 = 3456 cubic inches.
                a = a * (1728)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.02831685)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Cubic Yards" Then
                ' 0.03703704 is 1/27 rounded, the reciprocal of the Cubic Yards to Cubic Feet
                ' factor of 27.
                a = a * (0.03703704)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Gallons" Then
                a = a * (7.480519)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Liters" Then
                a = a * (28.31685)
                ' Equals the cubic centimeter factor 28316.85 divided by 1000. Every Liters factor
                ' relates to the matching milliliter factor by that same 1000.
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Milliliters" Then
                a = a * (28316.85)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Ounces" Then
                a = a * (957.5065)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Pints" Then
                a = a * (59.84416)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Feet" And lstConvertto.Text = "Quarts" Then
                a = a * (29.92208)
                lblOutput.Text = a.ToString
            End If
            'Convert cubic inches to
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (16.38706)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Cubic Feet" Then
                ' 0.0005787037 is 1/1728 rounded, the inverse of the Cubic Feet to Cubic Inches
                ' factor.
                a = a * (0.0005787037)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Cubic Inches" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.00001638706)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.00002143347)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Gallons" Then
                a = a * (0.004329004)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Liters" Then
                a = a * (0.01638706)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Milliliters" Then
                a = a * (16.38706)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Ounces" Then
                a = a * (0.5541126)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Pints" Then
                a = a * (0.03463203)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Inches" And lstConvertto.Text = "Quarts" Then
                a = a * (0.01731602)
                lblOutput.Text = a.ToString
            End If

            'Convert cubic meters to
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Cubic Centimeters" Then
                ' 1000000 is 100 cubed. 2.5 cubic meters gives 2500000, which ToString prints in
                ' full.
                a = a * (1000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (35.31467)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Cubic Inches" Then
                a = a * (61023.74)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (1.307951)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Gallons" Then
                a = a * (264.1721)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Liters" Then
                ' Large results switch to exponent form: 1E+20 cubic meters times 1000 prints as
                ' "1E+23".
                a = a * (1000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Milliliters" Then
                ' Overflow does not throw. An input of 1E+308 times 1000000 exceeds
                ' Double.MaxValue, so a becomes positive infinity and lblOutput shows the
                ' culture's infinity symbol.
                a = a * (1000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Ounces" Then
                a = a * (33814.02)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Pints" Then
                a = a * (2113.376)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Meters" And lstConvertto.Text = "Quarts" Then
                a = a * (1056.688)
                lblOutput.Text = a.ToString
            End If

            'Convert Cubic Yards to
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (764554.9)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Cubic Feet" Then
                ' 27 is 3 cubed, so 2 cubic yards gives 54 cubic feet.
                a = a * (27)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Cubic Inches" Then
                ' 46656 is 36 cubed, which also equals 27 × 1728, so converting through cubic feet
                ' gives the same answer.
                a = a * (46656)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.7645549)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Gallons" Then
                a = a * (201.974)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Liters" Then
                ' 764554.9 divided by 1000, the Cubic Yards to Milliliters factor scaled down to
                ' liters.
                a = a * (764.5549)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Milliliters" Then
                a = a * (764554.9)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Ounces" Then
                a = a * (25852.68)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Pints" Then
                a = a * (1615.792)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Cubic Yards" And lstConvertto.Text = "Quarts" Then
                a = a * (807.8961)
                lblOutput.Text = a.ToString
            End If

            'Convert gallons to
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (3785.412)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (0.1336806)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Cubic Inches" Then
                ' 231 is the number of cubic inches this table gives a gallon. The pint and quart
                ' rows derive from it: 231/8 = 28.875 and 231/4 = 57.75.
                a = a * (231)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.003785412)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.004951132)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Gallons" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Liters" Then
                ' Results carry the rounding of the factors. 1 liter to Gallons gives 0.2641721,
                ' and multiplying that by 3.785412 gives about 1.0000002, not exactly 1.
                a = a * (3.785412)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Milliliters" Then
                a = a * (3785.412)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Ounces" Then
                ' 128, 8 and 4 form a chain with 16 ounces per pint and 2 pints per quart,
                ' matching the Pints and Quarts rows. 3 gallons gives 12 quarts.
                a = a * (128)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Pints" Then
                ' The parse accepts a sign and the result scales linearly, so "-2" gallons gives
                ' -16 pints.
                a = a * (8)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Gallons" And lstConvertto.Text = "Quarts" Then
                a = a * (4)
                lblOutput.Text = a.ToString
            End If

            'Convert Liters to
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (1000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Cubic Feet" Then
                ' This is 1000 times the Cubic Centimeters to Cubic Feet factor of 3.531467E-05,
                ' since a liter is 1000 of those units here.
                a = a * (0.03531467)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Cubic Inches" Then
                a = a * (61.02374)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.001307951)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Gallons" Then
                a = a * (0.2641721)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Liters" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Milliliters" Then
                a = a * (1000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Ounces" Then
                a = a * (33.81402)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Pints" Then
                a = a * (2.113376)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Liters" And lstConvertto.Text = "Quarts" Then
                a = a * (1.056688)
                lblOutput.Text = a.ToString
            End If

            'Convert Milliliters to
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Cubic Feet" Then
                ' 0.00003531467 is the same value written as 3.531467E-05 in the Cubic Centimeters
                ' row. The two rows differ only in how the literals are written.
                a = a * (0.00003531467)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Cubic Inches" Then
                a = a * (0.06102374)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.000001307951)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Gallons" Then
                a = a * (0.0002641721)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Liters" Then
                a = a * (0.001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Milliliters" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Ounces" Then
                a = a * (0.03381402)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Pints" Then
                a = a * (0.002113376)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Milliliters" And lstConvertto.Text = "Quarts" Then
                a = a * (0.001056688)
                lblOutput.Text = a.ToString
            End If

            'Convert Ounces to
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (29.57353)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (0.001044379)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Cubic Inches" Then
                ' 1.804688 is 231/128 = 1.8046875 rounded, the gallon's cubic inches spread across
                ' 128 ounces.
                a = a * (1.804688)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.00002957353)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.00003868072)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Gallons" Then
                ' 0.0078125 is exactly 1/128 and exact in binary, so 64 ounces converts to exactly
                ' 0.5 gallons with no rounding.
                a = a * (0.0078125)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Liters" Then
                a = a * (0.02957353)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Milliliters" Then
                a = a * (29.57353)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Ounces" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Pints" Then
                ' 0.0625 and the quart factor 0.03125 are 1/16 and 1/32, which are likewise exact
                ' in binary.
                a = a * (0.0625)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Quarts" Then
                a = a * (0.03125)
                lblOutput.Text = a.ToString
            End If

            'Convert Pints to
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (473.1765)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (0.01671007)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Cubic Inches" Then
                ' 28.875 = 231/8, so 4 pints gives 115.5 cubic inches.
                a = a * (28.875)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.0004731765)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.0006188915)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Gallons" Then
                ' 0.125 is exactly 1/8, so 4 pints gives 0.5 gallons.
                a = a * (0.125)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Liters" Then
                a = a * (0.4731765)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Milliliters" Then
                a = a * (473.1765)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Ounces" Then
                a = a * (16)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Pints" Then
                a = a * (1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Pints" And lstConvertto.Text = "Quarts" Then
                ' Two pints to a quart, so 3 pints gives 1.5.
                a = a * (0.5)
                lblOutput.Text = a.ToString
            End If

            'Convert Quarts to
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Cubic Centimeters" Then
                a = a * (946.3529)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Cubic Feet" Then
                a = a * (0.03342014)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Cubic Inches" Then
                ' 57.75 = 231/4, twice the pint figure of 28.875, which agrees with 2 pints per
                ' quart.
                a = a * (57.75)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Cubic Meters" Then
                a = a * (0.0009463529)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Cubic Yards" Then
                a = a * (0.001237783)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Gallons" Then
                a = a * (0.25)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Liters" Then
                a = a * (0.9463529)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Milliliters" Then
                a = a * (946.3529)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Ounces" Then
                ' 32 ounces per quart is 128/4 from the gallon row.
                a = a * (32)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Pints" Then
                a = a * (2)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Quarts" And lstConvertto.Text = "Quarts" Then
                ' This is the last block. If the captions matched none of the blocks above,
                ' lblOutput still holds its previous text when the handler returns.
                a = a * (1)
                lblOutput.Text = a.ToString
            End If

        End If

    End Sub
End Class
