''' <summary>
''' Converts a volumetric flow rate typed by the user from one unit to another, and shows the result
''' as the user types or changes units. Both unit list boxes pass their selection changes to the
''' text-changed handler, so every recalculation runs through that one routine. The routine parses
''' the input box and copies the chosen unit names into the unit labels. It then tests the from/to
''' pair against 64 fixed text combinations, eight source units by eight targets, each with its own
''' multiplier. The output label is written only when the input parses and the pair matches a
''' combination; otherwise it keeps its previous text.
''' </summary>
Public Class frmFlow

    ''' <summary>
    ''' Re-running the text-changed handler shows the effect of a new source unit at once, without
    ''' retyping. Passing on this handler's sender and e does no harm because the handler reads only
    ''' the controls, never its arguments.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Forwards in the same way as the source list, so picking a new target unit recomputes the
    ''' output from the current input.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The conversion runs when the input text changes and when other units are picked.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

        Dim UValue As String
        ' ConvertValue first receives the parsed number and is then scaled in place by the
        ' matching branch, so it ends up holding the converted amount.
        Dim ConvertValue As Double
        Dim IsValidNumber As Boolean
        UValue = txtInput.Text
        ' Double.TryParse with no culture argument reads the text by the current culture's rules,
        ' so the accepted decimal and group separators depend on machine settings. Blank, partial
        ' (such as "-" or "1e") or non-numeric text returns False and leaves ConvertValue at zero
        ' without raising an exception.
        IsValidNumber = Double.TryParse(UValue, ConvertValue)

        ' The labels are refreshed before the validity check. The unit names therefore follow the
        ' list boxes even while the input is blank or invalid, but the number in lblOutput may
        ' still belong to an earlier input.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' Only a parsed number continues past this point. With invalid input the routine ends and
        ' lblOutput keeps whatever it last showed.
        If IsValidNumber = True Then

            ' Each block tests the exact text of both list selections. They are separate If
            ' statements rather than ElseIf, so all 64 tests run every time. At most one can match
            ' because each from/to pair appears once. The tests read the list text, not
            ' ConvertValue, so scaling inside the matching block cannot trigger a later block. A
            ' unit name spelled differently in a list box than here matches nothing. Identity
            ' pairs multiply by 1 so the output still shows the parsed value; for example, "1.50"
            ' appears as 1.5.
            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Converting from seconds to minutes multiplies by 60, so an input of 2 gives 120.
            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 60
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 3600
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.028316847
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Example: 2 cubic feet per second times 26929.870519 gives 53859.741038 gallons per
            ' hour.
            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 26929.870519
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 448.8311753
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 28.316847
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Second" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 28316.847
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Each direction has its own written factor instead of dividing by the forward one.
            ' The literals are rounded to different numbers of digits, so converting a value there
            ' and back can differ slightly from what was typed.
            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.0166666667
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 60
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.0004719474
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 448.8312
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 7.480519
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 0.4719474
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Minute" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 471.9474
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Example: 3600 cubic feet per hour times 0.00027777777778 comes out a little above 1,
            ' near 1.000000000008. The trailing digits appear in the output because ToString is
            ' called with no format.
            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.00027777777778
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 0.01666667
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.000007865791
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 7.480519
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 0.1246753
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 0.007865791
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Feet per Hour" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 7.865791
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Example: 0.5 cubic meters per second times 35.314666213 gives 17.6573331065 cubic
            ' feet per second.
            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 35.314666213
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 2118.88
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 127132.8
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 951019.4
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 15850.32
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Liters per Second" Then
                ' Pairs of metric units use powers of ten. For example, 0.25 cubic meters per
                ' second gives 250 liters per second here and 250000 milliliters per second in the
                ' next block.
                ConvertValue = ConvertValue * 1000
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Cubic Meters per Second" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 1000000
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.000037133487118
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 0.002228009
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 0.1336806
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.000001051503
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            ' This pair uses the rounded factor 0.01666667 instead of dividing by 60, so 120
            ' gallons per hour shows as 2.0000004.
            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 0.01666667
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 0.001051503
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Hour" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 1.051503
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Double multiplication never throws. An input large enough to leave the Double range
            ' after scaling displays as infinity, and a negative input produces a negative rate
            ' because no sign check is made.
            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.0022280092272
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 0.1336806
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 8.020833
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.0000630902
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Example: 3.5 gallons per minute times 60 gives 210 gallons per hour.
            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 60
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 0.0630902
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Gallons per Minute" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 63.0902
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.035314666213
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 2.11888
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 127.1328
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Dividing by 1000 is written as multiplying by 0.001. For example, 1500 liters per
            ' second gives 1.5 cubic meters per second.
            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.001
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 951.0194
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 15.85032
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Liters per Second" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 1000
                lblOutput.Text = ConvertValue.ToString
            End If

            ' Milliliter factors are the liter factors scaled down by 1000. For example,
            ' 0.00211888 here matches 2.11888 for liters per second to cubic feet per minute.
            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Cubic Feet per Second" Then
                ConvertValue = ConvertValue * 0.000035314666213
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Cubic Feet per Minute" Then
                ConvertValue = ConvertValue * 0.00211888
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Cubic Feet per Hour" Then
                ConvertValue = ConvertValue * 0.1271328
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Cubic Meters per Second" Then
                ConvertValue = ConvertValue * 0.000001
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Gallons per Hour" Then
                ConvertValue = ConvertValue * 0.9510194
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Gallons per Minute" Then
                ConvertValue = ConvertValue * 0.01585032
                lblOutput.Text = ConvertValue.ToString
            End If

            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Liters per Second" Then
                ConvertValue = ConvertValue * 0.001
                lblOutput.Text = ConvertValue.ToString
            End If

            ' This is the last identity pair. If the selected texts match none of the names above,
            ' control reaches the end of the outer If with lblOutput untouched.
            If lstConvertFrm.Text = "Milliliters per Second" And lstConvertto.Text = "Milliliters per Second" Then
                ConvertValue = ConvertValue * 1
                lblOutput.Text = ConvertValue.ToString
            End If

        End If

    End Sub

End Class
