' A Windows form that computes a length L from three typed inputs d, Q and w, with a Metric
' checkbox choosing the units. Each text box's TextChanged handler keeps a parsed value and a
' validity flag in fields, and Calculate reads only those fields. Save and open use a six-line
' text file: title, unit word, d, Q, w, result. Loading sets the text boxes, which fires their
' handlers and refreshes the parsed fields.
Imports System.IO
Public Class frmInletSlottedOr
    ''' <summary>
    ''' Each input keeps its raw text, a flag that is True only when the text parsed as a Double,
    ''' and the parsed value, which TryParse leaves at 0 on failure.
    ''' </summary>
    Dim strInputd As String
    Dim blnInputd As Boolean
    Dim dblInputd As Double

    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double

    Dim dblOutputL As Double
    Dim strMetric As String
    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' If any input is unparsed, the click does nothing and the old result stays shown.
        If blnInputd And blnInputQ And blnInputw Then
            Dim dblCalcd As Double = dblInputd
            Dim dblCalcQ As Double = dblInputQ
            Dim dblCalcw As Double = dblInputw
            If cbxMetric.Checked = True Then
                ' Metric inputs are changed to inches, cubic feet and feet, so one English formula
                ' serves both unit systems.
                dblCalcd = dblCalcd * 0.03937007874
                dblCalcQ = dblCalcQ * 35.314666213
                dblCalcw = dblCalcw * 3.280839895
            End If
            ' L = Q / (0.5·w·√(2·32.2·d/12)), with d divided by 12 to go from inches to feet. For
            ' example, d=12, Q=10, w=2 gives √64.4≈8.025, a divisor of 8.025 and L≈1.246. A d or w
            ' of 0 makes the divisor 0.
            dblOutputL = dblCalcQ / (0.5 * dblCalcw * ((((dblCalcd / 12) * 2) * 32.2) ^ 0.5))
            If cbxMetric.Checked = True Then
                ' The result is in feet and is turned into metres when Metric is checked.
                dblOutputL = dblOutputL * 0.3048
            End If
            lblOutput.Text = FormatNumber(dblOutputL.ToString(), 3)
        End If

    End Sub
    Private Sub txtbxd_TextChanged(sender As Object, e As EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        blnInputd = Double.TryParse(strInputd, dblInputd)
    End Sub
    Private Sub txtbxQ_TextChanged(sender As Object, e As EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub
    Private Sub txtbxw_TextChanged(sender As Object, e As EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgOpen.ShowDialog()

        If dlgResult = DialogResult.OK Then
            Dim opinpt As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = opinpt.ReadLine()
            strMetric = opinpt.ReadLine()
            ' Any second line other than exactly "Metric" selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxd.Text = opinpt.ReadLine()
            txtbxQ.Text = opinpt.ReadLine()
            txtbxw.Text = opinpt.ReadLine()
            ' The stored result is shown as it was saved, not recomputed.
            lblOutput.Text = opinpt.ReadLine()
            opinpt.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgSave.ShowDialog

        If dlgResult = DialogResult.OK Then
            Dim opoutpt As New StreamWriter(dlgSave.FileName, False)
            opoutpt.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                opoutpt.WriteLine("Metric")
            Else
                opoutpt.WriteLine("English")
            End If
            opoutpt.WriteLine(txtbxd.Text)
            opoutpt.WriteLine(txtbxQ.Text)
            opoutpt.WriteLine(txtbxw.Text)
            opoutpt.WriteLine(lblOutput.Text)
            opoutpt.Close()
        End If
    End Sub


    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConvert As New frmUnitConversion
        frmConvert.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Blank text fails TryParse, so clearing resets every validity flag and Calculate does
        ' nothing until new values are entered.
        txtbxd.Text = ""
        txtbxQ.Text = ""
        txtbxw.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
