''' <summary>
''' Computes a value H from a velocity and an angle using a piecewise-linear coefficient K defined
''' for angles from 40 to 90, with H = K·V1²/64.4. Each text box parses its own input into class
''' fields on every edit, and the Calculate button only reads those fields, so nothing is computed
''' until both inputs parse. When the metric box is checked, V1 is scaled by 3.28084 before the
''' formula and H by 0.3048 after it. Save and Open write and read a five-line text file in one
''' fixed order.
''' </summary>
Public Class frmFFBendrDtwo
    Dim strInputV1 As String
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double
    Dim strInputAngleD As String
    Dim blnInputAngleD As Boolean
    Dim dblInputAngleD As Double
    Dim dblOutputK As Double
    Dim dblOutputH As Double
    Dim strMetric As String

    Private Sub txtbxV1_TextChanged(sender As Object, e As EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text
        ' The flag gates Calculate; on a failed parse TryParse leaves dblInputV1 at 0 and the flag
        ' False.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        If blnInputV1 = True And blnInputAngleD = True Then
            ' Re-parsing restores the raw value, because the metric step below overwrites
            ' dblInputV1 in place, and repeated clicks would otherwise compound the scaling.
            Double.TryParse(strInputV1, dblInputV1)
            If cbxMetric.Checked = True Then
                dblInputV1 = dblInputV1 * 3.28084
            End If
            ' Each segment starts at the K where the previous one ends (0.19 at 50, 0.22 at 60,
            ' 0.26 at 80), so K is continuous. For example, angle 45 gives K = 0.006·5 + 0.13 =
            ' 0.16, and with V1 = 10 this gives H = 0.16·100/64.4 ≈ 0.248.
            If dblInputAngleD >= 40 And dblInputAngleD <= 50 Then
                dblOutputK = 0.006 * (dblInputAngleD - 40) + 0.13
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If
            If dblInputAngleD > 50 And dblInputAngleD <= 60 Then
                dblOutputK = 0.003 * (dblInputAngleD - 50) + 0.19
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If
            If dblInputAngleD > 60 And dblInputAngleD <= 80 Then
                dblOutputK = 0.002 * (dblInputAngleD - 60) + 0.22
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If
            If dblInputAngleD > 80 And dblInputAngleD <= 90 Then
                dblOutputK = 0.002 * (dblInputAngleD - 80) + 0.26
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If
            ' Outside 40 to 90 no branch runs, so only the H label is blanked.
            If dblInputAngleD >= 40 And dblInputAngleD <= 90 Then
                If cbxMetric.Checked = True Then
                    dblOutputH = dblOutputH * 0.3048
                End If
                lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
            Else
                lblOutput.Text = ""
            End If
        End If
    End Sub

    Private Sub txtbxAngleD_TextChanged(sender As Object, e As EventArgs) Handles txtbxAngleD.TextChanged
        strInputAngleD = txtbxAngleD.Text
        ' Same parse-and-flag pattern as the velocity box, so Calculate sees the latest angle.
        blnInputAngleD = Double.TryParse(strInputAngleD, dblInputAngleD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim blnSave As DialogResult = dlgSave.ShowDialog
        Dim strmReader As System.IO.StreamWriter
        If blnSave = Windows.Forms.DialogResult.OK Then
            ' Passing False truncates any existing file instead of appending to it.
            strmReader = New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The line order here must match the order the Open handler reads back.
            strmReader.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmReader.WriteLine("Metric")
            Else
                strmReader.WriteLine("English")
            End If
            strmReader.WriteLine(txtbxV1.Text)
            strmReader.WriteLine(txtbxAngleD.Text)
            strmReader.WriteLine(lblOutput.Text)
            strmReader.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim blnOpen As DialogResult = dlgOpen.ShowDialog
        Dim strmReader As System.IO.StreamReader
        If blnOpen = Windows.Forms.DialogResult.OK Then
            strmReader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = strmReader.ReadLine()
            ' Any second line other than exactly "Metric", including a missing one, leaves the box
            ' unchecked.
            strMetric = strmReader.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning Text raises TextChanged, so the parse fields and flags are refreshed just
            ' as if the user had typed the value.
            txtbxV1.Text = strmReader.ReadLine
            txtbxAngleD.Text = strmReader.ReadLine
            ' The saved H text is shown as stored rather than recomputed, and the K label is not
            ' restored.
            lblOutput.Text = strmReader.ReadLine
            strmReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitRef As New frmUnitConversion
        frmUnitRef.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fires TextChanged, which sets both parse flags False, so Calculate
        ' does nothing until new values are entered.
        txtbxV1.Text = ""
        txtbxAngleD.Text = ""
        lblOutputK.Text = ""
        lblOutput.Text = ""
    End Sub


End Class
