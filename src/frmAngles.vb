''' <summary>
''' Converts an angle typed in txtInput from the unit picked in lstConvertFrm to the unit picked in
''' lstConvertto, across circles, degrees, grades, minutes, radians and seconds. The form's only
''' state is its controls. Both list handlers forward to txtInput_TextChanged, so every edit or
''' selection change runs one path. That path parses the text, copies the two unit names into the
''' unit labels, then multiplies by a fixed factor for the matching pair and writes the result to
''' lblOutput.
''' </summary>
Public Class frmAngles
    ''' <summary>
    ''' Changing a list selection recomputes the output, as an edit of txtInput does.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' The sender and e passed here are ignored by the handler, which reads every value
        ' straight from the controls, so forwarding a list's arguments is harmless.
        txtInput_TextChanged(sender, e)
    End Sub

    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Recomputes on every edit of the input box and every change of unit. When the text does not
    ''' parse, or no list pair matches, no branch runs and lblOutput keeps its previous text.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim inputText As String = txtInput.Text
        Dim n As Double
        Dim isNumeric As Boolean
        ' TryParse reads the text with the current culture's number format; on failure it sets n
        ' to 0 and returns False.
        isNumeric = Double.TryParse(inputText, n)
        ' The unit labels are set before the parse check, so they follow the lists even while the
        ' input is empty or not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text
        If isNumeric = True Then

            ' Each block compares the exact list texts, case-sensitively, with one from/to pair of
            ' literals. No two blocks share a pair, so at most one runs and n is scaled only once.
            ' Same-unit pairs multiply by 1 to keep the pattern uniform.
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Circles" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Degrees" Then
                ' For example, 0.5 circles gives 0.5 × 360 = 180 degrees.
                n *= 360
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Grades" Then
                n *= 400
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Minutes" Then
                n *= 21600
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Radians" Then
                ' 6.283185 is 2π rounded to seven significant digits, so radian results carry that
                ' rounding: 1 circle shows 6.283185.
                n *= 6.283185
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Circles" And lstConvertto.Text = "Seconds" Then
                n *= 1296000
                lblOutput.Text = n.ToString
            End If

            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Circles" Then
                ' The factor is 1/360 rounded, so conversions do not round-trip exactly: 360
                ' degrees gives 1.00000008 circles, not 1.
                n *= 0.002777778
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Degrees" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Grades" Then
                ' 400/360 rounded to 1.111111, so 90 degrees shows 99.99999 grades rather than
                ' 100.
                n *= 1.111111
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Minutes" Then
                n *= 60
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Radians" Then
                ' π/180 rounded; 180 degrees gives 3.1415922, slightly below π.
                n *= 0.01745329
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Degrees" And lstConvertto.Text = "Seconds" Then
                n *= 3600
                lblOutput.Text = n.ToString
            End If

            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Circles" Then
                ' A full circle is 400 grades, so the factor is 1/400; 100 grades gives 0.25
                ' circles.
                n *= 0.0025
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Degrees" Then
                ' 360/400 = 0.9, so 100 grades gives 90 degrees.
                n *= 0.9
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Grades" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Minutes" Then
                ' 21600 minutes per circle divided by 400 grades per circle gives 54.
                n *= 54
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Radians" Then
                n *= 0.01570796
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grades" And lstConvertto.Text = "Seconds" Then
                n *= 3240
                lblOutput.Text = n.ToString
            End If

            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Circles" Then
                ' 1/21600, the inverse of the circles-to-minutes factor, rounded.
                n *= 0.0000462963
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Degrees" Then
                n *= 0.01666667
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Grades" Then
                n *= 0.01851852
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Minutes" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Radians" Then
                ' π/10800 rounded, because a radian spans 180 × 60 / π minutes.
                n *= 0.0002908882
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Minutes" And lstConvertto.Text = "Seconds" Then
                n *= 60
                lblOutput.Text = n.ToString
            End If

            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Circles" Then
                ' 1/(2π) rounded; 6.283185 radians gives about 0.99999998 circles.
                n *= 0.1591549
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Degrees" Then
                ' 180/π rounded; 1 radian gives 57.29578 degrees.
                n *= 57.29578
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Grades" Then
                n *= 63.66198
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Minutes" Then
                n *= 3437.747
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Radians" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Radians" And lstConvertto.Text = "Seconds" Then
                ' 180 × 3600 / π rounded to seven digits, so 1 radian shows 206264.8 seconds.
                n *= 206264.8
                lblOutput.Text = n.ToString
            End If

            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Circles" Then
                ' 1/1296000, the inverse of the circles-to-seconds factor, rounded.
                n *= 0.0000007716049
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Degrees" Then
                n *= 0.0002777778
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Grades" Then
                n *= 0.000308642
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Minutes" Then
                n *= 0.01666667
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Radians" Then
                ' π/648000 rounded; 206264.8 seconds gives about 0.99999998 radians.
                n *= 0.000004848137
                lblOutput.Text = n.ToString
            End If
            ' With no format argument, ToString uses the current culture's default format, so
            ' results such as 1E-05 may appear in exponent form.
            If lstConvertFrm.Text = "Seconds" And lstConvertto.Text = "Seconds" Then
                n *= 1
                lblOutput.Text = n.ToString
            End If
        End If

    End Sub
End Class
