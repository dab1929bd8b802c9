''' <summary>
''' Converts a density typed into a text box from one unit to another, with both units picked from
''' two lists, and shows the result in a label. Changing either list forwards to the text-change
''' handler, so any edit or unit change recomputes from the current control state. That handler
''' parses the text, copies both unit names into labels, then tests every pairing of six unit names
''' and multiplies by that pair's fixed factor. When both lists hold one of the six names, exactly
''' one pairing matches. Otherwise no output is written.
''' </summary>
Public Class frmDensity

    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' The forwarded sender and event args are never read by the handler, so the result depends
        ' only on the current text and list selections.
        txtInput_TextChanged(sender, e)
    End Sub
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' Same forwarding as the source list, so switching the target unit refreshes the output
        ' without retyping.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every TextChanged, and when another unit is picked in either list, so both refresh
    ''' the output and unit labels.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' The text is read fresh on each call rather than cached, because list changes reuse this
        ' handler.
        Dim strinput As String = txtInput.Text
        Dim Input As Double
        Dim blnInputCheck As Boolean

        ' TryParse uses the current culture and fails on empty or non-numeric text, leaving Input
        ' at 0 and the flag False.
        blnInputCheck = Double.TryParse(strinput, Input)

        ' Unit labels are set before the parse check, so they follow the lists even while the
        ' input is invalid.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' When parsing fails nothing below runs, so lblOutput keeps whatever value the last
        ' successful conversion wrote.
        If blnInputCheck = True Then

            'Convert grams per cubic centimeter

            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                ' Each group includes its own-unit case with factor 1, so choosing the same unit
                ' twice echoes the parsed input back.
                Input = Input * 1
                ' Double.ToString uses the current culture and applies no rounding, so results can
                ' show long fractions.
                lblOutput.Text = Input.ToString()
            End If


            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                ' Worked example: 2.5 g/cm³ times 1000 gives 2500 kg/m³.
                Input = Input * 1000
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Ounces per Gallon" Then
                ' Overwriting Input is harmless because later conditions test only the list text,
                ' never Input, and only one pairing can match.
                Input = Input * 133.5265
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                Input = Input * 62.42796
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                Input = Input * 0.03612729
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Grams per Cubic Centimeter" And lstConvertto.Text = "Tons per Cubic Yard" Then
                Input = Input * 0.8427775
                lblOutput.Text = Input.ToString()
            End If


            'Convert Kilograms per cubic meter

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                ' This factor is the reciprocal of the g/cm³ to kg/m³ factor, so 2500 becomes 2.5
                ' again.
                Input = Input * 0.001
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                Input = Input * 1.0
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Ounces per Gallon" Then
                ' This factor is the g/cm³ factor 133.5265 divided by 1000, because 1 kg/m³ is
                ' 0.001 g/cm³.
                Input = Input * 0.1335265
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                Input = Input * 0.06242796
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                ' Like the other kg/m³ rows, this factor is the g/cm³ factor 0.03612729 scaled
                ' down by 1000.
                Input = Input * 0.00003612729
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Kilograms per Cubic Meter" And lstConvertto.Text = "Tons per Cubic Yard" Then
                Input = Input * 0.0008427775
                lblOutput.Text = Input.ToString()
            End If

            'Convert ounces per gallon
            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                ' 0.007489152 is about 1/133.5265, which makes this the inverse of the g/cm³ to
                ' ounces-per-gallon row.
                Input = Input * 0.007489152
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                Input = Input * 7.489152
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Ounces per Gallon" Then
                Input = Input * 1.0
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                ' This factor is about 62.42796 / 133.5265, which routes the conversion through
                ' g/cm³.
                Input = Input * 0.4675325
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                Input = Input * 0.0002705628
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Ounces per Gallon" And lstConvertto.Text = "Tons per Cubic Yard" Then
                Input = Input * 0.006311688
                lblOutput.Text = Input.ToString()
            End If

            'Convert Pounds per Cubic Foot

            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                Input = Input * 0.01601846
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                ' 16.01846 is about 1/0.06242796, which inverts the kg/m³ to pounds-per-cubic-foot
                ' row.
                Input = Input * 16.01846
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Ounces per Gallon" Then
                Input = Input * 2.138889
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                Input = Input * 1.0
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                ' 0.0005787037 is 1/1728, one over the count of cubic inches in a cubic foot.
                Input = Input * 0.0005787037
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Foot" And lstConvertto.Text = "Tons per Cubic Yard" Then
                ' 0.0135 equals 27/2000. Worked example: 10 lb/ft³ gives 0.135.
                Input = Input * 0.0135
                lblOutput.Text = Input.ToString()
            End If


            'Convert Pounds per Cubic Inch

            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                Input = Input * 27.6799
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                Input = Input * 27679.9
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Ounces per Gallon" Then
                ' 3696 is 1728 × 2.138889, the per-cubic-foot ounce factor scaled up to a cubic
                ' inch.
                Input = Input * 3696
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                ' This row is the inverse of the cubic-foot to cubic-inch row: 0.5 lb/in³ times
                ' 1728 gives 864 lb/ft³.
                Input = Input * 1728
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                Input = Input * 1
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Pounds per Cubic Inch" And lstConvertto.Text = "Tons per Cubic Yard" Then
                ' 23.328 is 1728 × 0.0135, combining the cubic-inch step with the cubic-foot to
                ' tons step.
                Input = Input * 23.328
                lblOutput.Text = Input.ToString()
            End If

            'Convert Tons per Cubic Yard

            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Grams per Cubic Centimeter" Then
                Input = Input * 1.186553
                lblOutput.Text = Input.ToString()
            End If
            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Kilograms per Cubic Meter" Then
                ' 1186.553 is 1000 times the g/cm³ factor just above, matching the 1000 ratio used
                ' in the other groups.
                Input = Input * 1186.553
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Ounces per Gallon" Then
                Input = Input * 158.4362
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Pounds per Cubic Foot" Then
                ' 74.07407 is about 1/0.0135, so 0.135 tons per cubic yard maps back to about 10
                ' lb/ft³.
                Input = Input * 74.07407
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Pounds per Cubic Inch" Then
                ' 0.04286694 is about 74.07407 / 1728, going from tons through pounds per cubic
                ' foot to pounds per cubic inch.
                Input = Input * 0.04286694
                lblOutput.Text = Input.ToString()
            End If

            If lstConvertFrm.Text = "Tons per Cubic Yard" And lstConvertto.Text = "Tons per Cubic Yard" Then
                ' This is the last identity case. If either list holds a name outside these six,
                ' no block matches and the output label is not updated.
                Input = Input * 1
                lblOutput.Text = Input.ToString()
            End If
        End If

    End Sub

End Class
