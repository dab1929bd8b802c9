''' <summary>
''' Converts an illuminance value typed into txtInput between four units chosen in two lists, and
''' writes the result to lblOutput. Any edit of the text or change of either unit reruns the same
''' conversion, so the output always follows the current input and unit pair.
''' </summary>
Public Class frmLight

    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' Both list handlers call the text handler so a new unit choice converts the current input
        ' at once; the handler ignores sender and e.
        txtInput_TextChanged(sender, e)
    End Sub

    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Conversion runs only from this handler, on each edit of txtInput and each change of unit.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim Inputvalue As String = txtInput.Text
        Dim num As Double
        ' TryParse follows the current culture; on failure num is 0, ok is False and lblOutput
        ' keeps its last text.
        Dim ok As Boolean = Double.TryParse(Inputvalue, num)

        ' The unit captions are refreshed before the parse check, so they change even when the
        ' input is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        If ok = True Then
            ' Each pair is tested on its own, and only one can match because the two list texts
            ' are compared with fixed names; if either list has no matching text, nothing is
            ' written.
            If lstConvertFrm.Text = "Flames" And lstConvertto.Text = "Flames" Then
                num *= 1
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Flames" And lstConvertto.Text = "Foot-Candles" Then
                ' For example, 3 Flames times 4 gives 12 Foot-Candles.
                num *= 4
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Flames" And lstConvertto.Text = "Lux" Then
                num *= 43.05564
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Flames" And lstConvertto.Text = "Meter-Candles" Then
                num *= 43.05564
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Foot-Candles" And lstConvertto.Text = "Flames" Then
                num *= 0.25
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Foot-Candles" And lstConvertto.Text = "Foot-Candles" Then
                num *= 1
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Foot-Candles" And lstConvertto.Text = "Lux" Then
                ' For example, 2 Foot-Candles times 10.76391 gives 21.52782 Lux.
                num *= 10.76391
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Foot-Candles" And lstConvertto.Text = "Meter-Candles" Then
                num *= 10.76391
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Lux" And lstConvertto.Text = "Flames" Then
                ' This factor is a quarter of the Lux to Foot-Candles factor, so 100 Lux gives
                ' 2.322576 Flames.
                num *= 0.02322576
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Lux" And lstConvertto.Text = "Foot-Candles" Then
                num *= 0.09290304
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Lux" And lstConvertto.Text = "Lux" Then
                num *= 1
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Lux" And lstConvertto.Text = "Meter-Candles" Then
                ' Lux and Meter-Candles convert one to one, and their rows use the same factors
                ' for every other unit.
                num *= 1
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Meter-Candles" And lstConvertto.Text = "Flames" Then
                num *= 0.02322576
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Meter-Candles" And lstConvertto.Text = "Foot-Candles" Then
                num *= 0.09290304
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Meter-Candles" And lstConvertto.Text = "Lux" Then
                num *= 1
                lblOutput.Text = num.ToString
            End If
            If lstConvertFrm.Text = "Meter-Candles" And lstConvertto.Text = "Meter-Candles" Then
                num *= 1
                lblOutput.Text = num.ToString
            End If
        End If
    End Sub
End Class
