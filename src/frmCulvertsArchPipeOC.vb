' Computes a head value H for an arch-pipe culvert from six numeric inputs and shows it in
' lblOutputH. Each input textbox's TextChanged handler re-parses its text into a string, a success
' flag and a Double held at form level. btnCalc reads only those cached values. The menu saves the
' title, units choice, inputs and result to a plain line-per-value text file and loads them back
' in the same order. Loading refills the textboxes, which fires their handlers and refreshes the
' cached values.
Imports System.IO

Public Class frmCulvertsArchPipeOC

    ''' <summary>
    ''' Each input has a triple of raw text, parse-success flag and parsed value, kept in step by
    ''' that input's TextChanged handler; the calculation trusts the flag rather than re-reading the
    ''' textbox.
    ''' </summary>
    Dim strInputKe As String
    Dim blnInputKe As Boolean
    Dim dblInputKe As Double
    Dim strInputB As String
    Dim blnInputB As Boolean
    Dim dblInputB As Double
    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim dblOutputH As Double
    Dim strMetric As String

    Private Sub txtbxKe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxKe.TextChanged
        strInputKe = txtbxKe.Text
        blnInputKe = Double.TryParse(strInputKe, dblInputKe)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' The calculation runs only when all six inputs parsed. Otherwise the click does nothing
        ' and the label keeps whatever it showed before.
        If blnInputKe = True And blnInputB = True And blnInputD = True And blnInputn = True And blnInputQ = True And blnInputL = True Then
            ' When metric is checked, B, D and L are multiplied by one factor and Q by another, so
            ' the formula below always works in a single unit system.
            If cbxMetric.Checked = True Then
                dblInputB = dblInputB * 3.280839895
                dblInputD = dblInputD * 3.280839895
                dblInputL = dblInputL * 3.280839895
                dblInputQ = dblInputQ * 35.314666213
            End If
            ' Example with metric unchecked: Ke=0.5, B=2, D=2, n=0.02, L=100, Q=10 gives
            ' (B*D)^2=16, first term 2.46*1.5/16=0.2306, second term 14.028/(16*2^(4/3))=0.3479,
            ' times (10/10)^2=1, so H≈0.579.
            dblOutputH = (2.46 * (1 + dblInputKe) / (dblInputB * dblInputD) ^ 2 + 350.7 * dblInputn ^ 2 * dblInputL / ((dblInputB * dblInputD) ^ 2 * dblInputD ^ (4 / 3))) * (dblInputQ / 10) ^ 2
            If cbxMetric.Checked = True Then
                ' 0.3048 is the reciprocal of the length factor, so H is returned in the units the
                ' user entered.
                dblOutputH = dblOutputH * 0.3048
                ' Re-parsing the saved text restores the unscaled values. Without this, a second
                ' click in metric mode would scale B, D, L and Q again.
                Double.TryParse(strInputB, dblInputB)
                Double.TryParse(strInputD, dblInputD)
                Double.TryParse(strInputL, dblInputL)
                Double.TryParse(strInputQ, dblInputQ)
            End If
            ' The result is shown rounded to three decimal places.
            lblOutputH.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, so the menu strip and window frame are left out.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgSave_Result As DialogResult
        dlgSave_Result = dlgSave.ShowDialog()
        If dlgSave_Result = Windows.Forms.DialogResult.OK Then
            ' Passing False for append overwrites any existing file at the chosen path.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxKe.Text)
            objWriter.WriteLine(txtbxB.Text)
            objWriter.WriteLine(txtbxD.Text)
            objWriter.WriteLine(txtbxn.Text)
            ' L is written before Q, and the loader below must read them in this same order.
            objWriter.WriteLine(txtbxL.Text)
            objWriter.WriteLine(txtbxQ.Text)
            objWriter.WriteLine(lblOutputH.Text)
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgOpen_Result As DialogResult
        dlgOpen_Result = dlgOpen.ShowDialog()
        If dlgOpen_Result = Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine()
            strMetric = objReader.ReadLine
            ' Any second line other than exactly "Metric" is treated as English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning each textbox raises its TextChanged handler, so the cached values and
            ' flags update as if the user had typed them.
            txtbxKe.Text = objReader.ReadLine
            txtbxB.Text = objReader.ReadLine
            txtbxD.Text = objReader.ReadLine
            txtbxn.Text = objReader.ReadLine
            txtbxL.Text = objReader.ReadLine
            txtbxQ.Text = objReader.ReadLine
            ' The saved result is shown as stored, not recalculated.
            lblOutputH.Text = objReader.ReadLine
            objReader.Close()
        End If

    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim anotherForm As New frmReferences
        ' Passing Me makes the new window owned by this form but leaves this form usable.
        anotherForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim anotherForm As New frmUnitConversion
        anotherForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the external program from a fixed absolute path through the shell.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the textboxes fires their handlers, which set every parse flag False, so
        ' Calculate stays inactive until all inputs are re-entered. The metric checkbox is left
        ' unchanged.
        txtbxTitle.Text = ""
        txtbxKe.Text = ""
        txtbxB.Text = ""
        txtbxD.Text = ""
        txtbxn.Text = ""
        txtbxL.Text = ""
        txtbxQ.Text = ""
        lblOutputH.Text = ""
    End Sub
End Class
