''' <summary>
''' Converts a power value typed into txtInput from the unit chosen in lstConvertFrm to the unit
''' chosen in lstConvertto, and shows the result in lblOutput. Both list handlers forward to the
''' text handler, so typing and changing either unit all run the same recomputation. That
''' recomputation parses the text and copies the two unit names to their labels. It then walks a
''' fixed table of If blocks keyed on the pair of unit names, each multiplying by one literal
''' factor. The form keeps no fields, so each result is rebuilt from the controls' current values.
''' </summary>
Public Class frmPower

    ''' <summary>
    ''' Choosing a different source unit updates the output at once.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' The text handler never reads sender or e, so passing the list's own arguments through is
        ' harmless. The result is the same as if the user had retyped the input.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing a different target unit updates the output at once.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' Same forwarding as for the source list. If txtInput holds nothing parseable, only the
        ' unit labels change and lblOutput keeps its previous text.
        txtInput_TextChanged(sender, e)
    End Sub


    ''' <summary>
    ''' Recomputes the conversion on every keystroke in txtInput and every change of unit. This is the
    ''' only place the output is written, so the form has no other conversion path.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim StrNumber As String = txtInput.Text
        Dim DblNumber As Double
        Dim isNumber As Boolean
        ' Double.TryParse uses the current culture and accepts signs, decimals, exponents and
        ' group separators, so "1,500" reads as 1500 under an English culture. It fails on an
        ' empty box, on a lone "-" typed while entering a negative, or on "12abc". A failure
        ' leaves isNumber False and DblNumber 0.
        isNumber = Double.TryParse(StrNumber, DblNumber)
        ' The unit labels are refreshed before the number check, so they follow the lists even
        ' while the input is invalid. They copy the same Text values that the comparisons below
        ' test.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text
        ' There is no Else branch, so unparseable input writes nothing to lblOutput and clearing
        ' the box leaves the last converted value on screen.
        If isNumber = True Then
            ' The 81 blocks cover every ordered pair of nine unit names. They are separate Ifs
            ' rather than ElseIf, which works because each pair appears once. DblNumber is
            ' overwritten in place, so a second block for the same pair would multiply the
            ' already-converted value again. A list text that matches none of these strings,
            ' including an empty one, reaches no block and leaves lblOutput unchanged.
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Btus per Hour" Then
                ' Same-unit pairs still run, so the output shows the parsed value re-formatted;
                ' for example, input "007.50" appears as 7.5.
                DblNumber = DblNumber * 1
                ' ToString without a format uses the current culture, so the output's decimal
                ' separator matches the convention TryParse accepted for the input.
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Calories per Second" Then
                ' Each direction carries its own literal, so editing a factor here does not change
                ' its reverse in the Calories per Second group. Example: 100 Btus per Hour ×
                ' 0.06999882 gives 6.999882.
                DblNumber = DblNumber * 0.06999882
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 0.0003926652
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 0.029884932163
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 0.0002928104
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.0000002928104
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 0.2159659
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Tons of Refrigeration" Then
                ' Example trace: 12000 Btus per Hour × 0.000083333333333 gives 0.999999999996, not
                ' exactly 1, because the factor is a truncated decimal literal rather than a
                ' division by 12000.
                DblNumber = DblNumber * 0.000083333333333
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Btus per Hour" And lstConvertto.Text = "Watts" Then
                DblNumber = DblNumber * 0.2928104
                lblOutput.Text = DblNumber.ToString
            End If
            ' Calories per Second as the source unit. Its factors sit opposite those in the Btus
            ' per Hour group, for instance 14.28595 here against 0.06999882 there.
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 14.28595
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 0.005609598
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 0.42693478405
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 0.004183076
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.000004183076
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 3.085279
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.0011904962165
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Calories per Second" And lstConvertto.Text = "Watts" Then
                ' Example: 10 Calories per Second × 4.183076 gives 41.83076 Watts.
                DblNumber = DblNumber * 4.183076
                lblOutput.Text = DblNumber.ToString
            End If
            ' Horsepower as the source unit, with one block per target, including the identity
            ' block.
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 2546.699
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 178.2659
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 76.040224745
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 0.7456999
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.0007456999
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Pound-feet per Second" Then
                ' The Pound-feet per Second factor is the whole number 550, so 10 Horsepower shows
                ' as 5500 with no fractional digits.
                DblNumber = DblNumber * 550
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.21203613115
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Horsepower" And lstConvertto.Text = "Watts" Then
                ' Example: 2 Horsepower × 745.6999 gives 1491.3998 Watts.
                DblNumber = DblNumber * 745.6999
                lblOutput.Text = DblNumber.ToString
            End If
            ' Kilogram-meters per Second as the source unit. Example for the Watts block below: 5
            ' × 9.80665 gives 49.03325.
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 33.461678766
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 2.3422781122
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 0.013150934303
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 0.00980665
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.00000980665
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 7.233014109
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.0027884732305
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-meters per Second" And lstConvertto.Text = "Watts" Then
                DblNumber = DblNumber * 9.80665
                lblOutput.Text = DblNumber.ToString
            End If
            ' Kilowatts as the source unit. The metric steps are exact powers of ten here: 1000 to
            ' Watts and 0.001 to Megawatts.
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 3415.179
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 239.0585
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 1.341022
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 101.9716213
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Megawatts" Then
                ' Example: 1500 Kilowatts × 0.001 gives 1.5 Megawatts.
                DblNumber = DblNumber * 0.001
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 737.5621
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.28434513626
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Kilowatts" And lstConvertto.Text = "Watts" Then
                DblNumber = DblNumber * 1000
                lblOutput.Text = DblNumber.ToString
            End If
            ' Megawatts as the source unit. The factors are written as separate literals rather
            ' than computed from the Kilowatts group, so changing one group does not change the
            ' other.
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 3412141.6351
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 238845.89663
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 1341.0220924
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 101971.6213
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 1000
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 737562.17557
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 284.34513626
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Megawatts" And lstConvertto.Text = "Watts" Then
                ' Example: 2.5 Megawatts × 1000000 gives 2500000 Watts. Very large results switch
                ' the default ToString to exponent form; 1000000000 Megawatts prints as 1E+15.
                DblNumber = DblNumber * 1000000
                lblOutput.Text = DblNumber.ToString
            End If
            ' Pound-feet per Second as the source unit, mirroring the Horsepower group's 550 with
            ' 0.0018181817572 in the other direction.
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 4.6262427062
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 0.32383154199
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 0.0018181817572
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 0.13825494945
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Kilowatts" Then
                ' Example: 100 Pound-feet per Second × 0.0013558179 gives 0.13558179 Kilowatts.
                DblNumber = DblNumber * 0.0013558179
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.0000013558179
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.00038552022552
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Pound-feet per Second" And lstConvertto.Text = "Watts" Then
                DblNumber = DblNumber * 1.3558179
                lblOutput.Text = DblNumber.ToString
            End If
            ' Tons of Refrigeration as the source unit. The Btus per Hour factor is the whole
            ' number 12000, so 3 tons shows as 36000.
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 12000
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 839.98586988
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 4.7161773543
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 358.61918596
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Kilowatts" Then
                DblNumber = DblNumber * 3.51685284
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Megawatts" Then
                DblNumber = DblNumber * 0.00351685284
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 2593.8976318
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Tons of Refrigeration" And lstConvertto.Text = "Watts" Then
                ' Example: 2 Tons of Refrigeration × 3516.85284 gives 7033.70568 Watts.
                DblNumber = DblNumber * 3516.85284
                lblOutput.Text = DblNumber.ToString
            End If
            ' Watts as the source unit, the last group in the table.
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Btus per Hour" Then
                DblNumber = DblNumber * 3.4121416351
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Calories per Second" Then
                DblNumber = DblNumber * 0.23884589663
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Horsepower" Then
                DblNumber = DblNumber * 0.0013410220924
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Kilogram-meters per Second" Then
                DblNumber = DblNumber * 0.1019716213
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Kilowatts" Then
                ' Example: 250 Watts × 0.001 gives 0.25 Kilowatts.
                DblNumber = DblNumber * 0.001
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Megawatts" Then
                ' Small results also use exponent notation from the default ToString: 1 Watt ×
                ' 0.000001 prints as 1E-06 rather than 0.000001.
                DblNumber = DblNumber * 0.000001
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Pound-feet per Second" Then
                DblNumber = DblNumber * 0.73756217557
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Tons of Refrigeration" Then
                DblNumber = DblNumber * 0.00028434513626
                lblOutput.Text = DblNumber.ToString
            End If
            If lstConvertFrm.Text = "Watts" And lstConvertto.Text = "Watts" Then
                ' Last block of the table. Nothing runs after it, so if no block matched,
                ' lblOutput simply keeps its earlier text.
                DblNumber = DblNumber * 1
                lblOutput.Text = DblNumber.ToString
            End If
        End If
    End Sub
End Class
