''' <summary>
''' Computes a coefficient K from an angle and a value H from K and an input velocity, shows both,
''' and can save, load, print and clear the form. Each TextChanged handler parses its box into
''' fields as the user types, and the Calculate button uses only those cached results, so a box that
''' doesn't parse leaves Calculate doing nothing. When Metric is checked, the input is scaled before
''' the formula and H is scaled back before display. Save and Open share a five-line text layout:
''' title, unit word, velocity text, angle text and output label.
''' </summary>
Public Class frmFFBendrDsix


    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed number; only the flag and
    ''' number are read later.
    ''' </summary>
    Dim strInputV1 As String
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double

    Dim strInputAngleD As String
    Dim blnInputAngleD As Boolean
    Dim dblInputAngleD As Double

    ''' <summary>
    ''' Kept as fields, so these hold their last computed values between clicks.
    ''' </summary>
    Dim dblOutputK As Double
    Dim dblOutputH As Double

    Dim strMetric As String

    Private Sub txtbxV1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text
        ' TryParse uses the current culture and sets the value to 0 with the flag False when the
        ' text isn't a number.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        ' Both inputs must have parsed; a blank or non-numeric box makes the click do nothing.
        If blnInputV1 And blnInputAngleD Then

            Dim dblV As Double = dblInputV1

            If cbxMetric.Checked = True Then
                ' Multiplying by 3.28084 here and by 0.3048 on output gives a product of about 1,
                ' so the scaling is undone on the result.
                dblV = dblV * 3.28084
            End If

            ' The four ranges join without jumps: K is 0.14 at 50, 0.155 at 60, 0.17 at 80 and
            ' 0.175 at 90. For angle 45 and V 10, K = 0.003*5+0.11 = 0.125 and H = 0.125*100/64.4
            ' ≈ 0.194.
            If dblInputAngleD >= 40 And dblInputAngleD <= 50 Then
                dblOutputK = 0.003 * (dblInputAngleD - 40) + 0.11
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV) ^ 2 / (64.4))
            End If
            If dblInputAngleD > 50 And dblInputAngleD <= 60 Then
                dblOutputK = 0.0015 * (dblInputAngleD - 50) + 0.14
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV) ^ 2 / (64.4))
            End If
            If dblInputAngleD > 60 And dblInputAngleD <= 80 Then
                dblOutputK = 0.00075 * (dblInputAngleD - 60) + 0.155
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV) ^ 2 / (64.4))
            End If
            If dblInputAngleD > 80 And dblInputAngleD <= 90 Then
                dblOutputK = 0.0005 * (dblInputAngleD - 80) + 0.17
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV) ^ 2 / (64.4))
            End If

            Dim dblH As Double = dblOutputH
            If cbxMetric.Checked = True Then
                dblH = dblH * 0.3048
            End If
            lblOutput.Text = FormatNumber(dblH.ToString, 3)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub txtbxAngleD_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxAngleD.TextChanged
        strInputAngleD = txtbxAngleD.Text
        blnInputAngleD = Double.TryParse(strInputAngleD, dblInputAngleD)
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim result As DialogResult = dlgSave.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then

            ' The False argument overwrites any existing file rather than appending.
            Dim sw As New IO.StreamWriter(dlgSave.FileName, False)

            sw.WriteLine(txtbxTitle.Text)


            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If

            sw.WriteLine(txtbxV1.Text)
            sw.WriteLine(txtbxAngleD.Text)

            ' The K label is not saved, so a loaded file shows H but no K until Calculate is
            ' pressed.
            sw.WriteLine(lblOutput.Text)

            sw.Close()

        Else

            Exit Sub

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim result As DialogResult = dlgOpen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then

            Dim sr As New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine

            ' Any unit line other than exactly "Metric" unchecks the box.
            strMetric = sr.ReadLine

            If strMetric = "Metric" Then
                cbxMetric.Checked = True

            Else
                cbxMetric.Checked = False

            End If
            ' Setting Text fires the TextChanged handlers, so loaded inputs are parsed and
            ' Calculate works at once.
            txtbxV1.Text = sr.ReadLine
            txtbxAngleD.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine
            sr.Close()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the form's client area, without its title bar and borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim form As New frmReferences
        form.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim form As New frmUnitConversion
        form.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying these boxes fires TextChanged, which clears both parse flags.
        txtbxV1.Text = ""
        txtbxAngleD.Text = ""
        lblOutputK.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
