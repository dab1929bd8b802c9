''' <summary>
''' A velocity converter form: whenever the input text or either unit list changes, the typed value
''' is turned into a number and converted between six units. Both list handlers forward to the
''' text-changed handler, so all three events share one code path. That handler compares the
''' selected texts of the two lists against 36 hard-coded unit pairs, one block per pair. It
''' multiplies the number by a fixed factor and writes the result to the output label. No state is
''' kept between events; every result comes only from the current text box and list selections.
''' </summary>
Public Class frmVelocity

    ''' <summary>
    ''' A new "from" unit reconverts the value already in the input box; sender and e are passed on
    ''' but the handler does not use them.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Mirrors the "from" handler so that changing the target unit also refreshes the output
    ''' straight away.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' This runs on every keystroke in the input box and every change of unit, and is the only place
    ''' the output and both unit labels are written. The unit lists are read here each time rather
    ''' than remembered.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' ◄1▓►
        Dim numericstring As String
        ' Receives the parsed input and is then overwritten with the converted result before
        ' display.
        Dim numericval As Double
        Dim validnumber As Boolean
        ' ~ Conversion factor to convert from i/p units.
        Dim factorconvF As Double
        ' Conversion factor toward the output units; only the product of both factors matters, so
        ' a block may put its real factor in either variable.
        Dim factorconvT As Double
        '▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀ Velocity ▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀▄▀
        ' :::Read
        numericstring = (txtInput.Text)
        ' TryParse returns False for an empty box or text like "12a", leaving numericval at 0.
        ' Parsing follows the current culture, so the decimal separator depends on the machine's
        ' regional settings.
        validnumber = Double.TryParse(numericstring, numericval)
        ' The unit labels are set before the validity check, so they follow the lists even while
        ' the input is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' When parsing fails, lblOutput is not written at all, so it keeps showing the last
        ' successful result instead of being cleared.
        If validnumber = True Then

            ' Each pair is tested by an exact, whole-string comparison of the list texts. A list
            ' item whose text differs from these literals, or an empty selection, matches no block
            ' and leaves the output unchanged. The 36 blocks are independent and are all
            ' evaluated, but the pairs are distinct, so at most one can match.
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Feet per Second" Then
                factorconvF = 1
                factorconvT = 1
                ' Identity pairs multiply by 1 × 1, so the output is the parsed value
                ' re-formatted. For example, input "1.50" is shown as "1.5".
                numericval = numericval * factorconvF * factorconvT
                ' ToString uses the default format and current culture. Results are not rounded,
                ' so long binary fractions can appear in the label.
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                ' Worked example: 10 Feet per Second gives 10 × 1 × 1.09728 = 10.9728 Kilometers
                ' per Hour.
                factorconvT = 1.09728
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 0.5924838
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                ' Very small factors give small results. For example, 1000 Feet per Second gives
                ' 1000 × 0.000919568 ≈ 0.92 Mach.
                factorconvT = 0.000919568
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                factorconvT = 0.3048
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Feet per Second" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 0.6818182
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Feet per Second" Then
                ' This block is the only one whose factor sits in factorconvF, with factorconvT
                ' left at 1. The product is unchanged: 100 Kilometers per Hour gives 100 ×
                ' 0.9113444 × 1 ≈ 91.13 Feet per Second.
                factorconvF = 0.9113444
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 0.5399568
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                ' Each direction has its own literal, and neither is computed from the other.
                ' 0.0008380431 here and 1193.256 in the Mach-to-Kilometers-per-Hour block are
                ' entered separately, so a round trip need not return exactly the starting value.
                factorconvT = 0.0008380431
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                factorconvT = 0.2777778
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Kilometers per Hour" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 0.6213712
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Feet per Second" Then
                factorconvF = 1
                ' Worked example: 20 Knots gives 20 × 1.68781 = 33.7562 Feet per Second.
                factorconvT = 1.68781
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                factorconvT = 1.852
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                factorconvT = 0.001552056
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                factorconvT = 0.5144444
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Knots" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 1.150779
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Feet per Second" Then
                factorconvF = 1
                ' Mach blocks scale by large factors. For example, 2 Mach gives 2 × 1087.467 =
                ' 2174.934 Feet per Second.
                factorconvT = 1087.467
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                factorconvT = 1193.256
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 644.3067
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                ' Worked example: 2 Mach gives 2 × 331.46 = 662.92 Meters per Second.
                factorconvT = 331.46
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Mach" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 741.4549
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Feet per Second" Then
                factorconvF = 1
                factorconvT = 3.28084
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                ' Worked example: 25 Meters per Second gives 25 × 3.6 = 90 Kilometers per Hour.
                factorconvT = 3.6
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 1.943844
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                factorconvT = 0.003016955
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Meters per Second" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 2.236936
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Feet per Second" Then
                factorconvF = 1
                ' The factor is rounded to seven significant digits. For example, 60 Miles per
                ' Hour gives 60 × 1.466667 = 88.00002 Feet per Second rather than a whole number.
                factorconvT = 1.466667
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Kilometers per Hour" Then
                factorconvF = 1
                factorconvT = 1.609344
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Knots" Then
                factorconvF = 1
                factorconvT = 0.8689762
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Mach" Then
                factorconvF = 1
                ' Worked example: 500 Miles per Hour gives 500 × 0.0013487 = 0.67435 Mach.
                factorconvT = 0.0013487
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Meters per Second" Then
                factorconvF = 1
                factorconvT = 0.44704
                numericval = numericval * factorconvF * factorconvT
                lblOutput.Text = numericval.ToString
            End If
            ' ~~~~~~~
            If lstConvertFrm.Text = "Miles per Hour" And lstConvertto.Text = "Miles per Hour" Then
                factorconvF = 1
                factorconvT = 1
                numericval = numericval * factorconvF * factorconvT
                ' This is the last of the six identity pairs. Adding a unit means adding a block
                ' for every pairing with the existing units in both directions, or those
                ' selections will silently show stale output.
                lblOutput.Text = numericval.ToString
            End If

        End If
    End Sub
End Class
