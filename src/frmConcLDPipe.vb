''' <summary>
''' Computes W = Cs·p·F/L from four text boxes, optionally converting metric inputs to English units
''' first and the result back afterwards. Each TextChanged handler re-parses its box into a cached
''' Double and a validity flag, and Calculate uses only those cached values. Save writes seven lines
''' in a fixed order that Open reads back in the same order. Other menu items print the window,
''' close it, open helper forms or start the Windows calculator.
''' </summary>
Public Class frmConcLDPipe
    Dim strInputCs As String
    Dim blnInputCs As Boolean
    Dim dblInputCs As Double
    Dim strInputp As String
    Dim blnInputp As Boolean
    Dim dblInputp As Double
    Dim strInputF As String
    Dim blnInputF As Boolean
    Dim dblInputF As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim dblOutputW As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        ' Flags start False, so Calculate does nothing until every box has been edited into a
        ' number; on any failure the previous output stays shown.
        If (blnInputCs And blnInputp And blnInputF And blnInputL = True) Then
            'Ensure that all user inputs are numbers
            Dim dblCalcp As Double = dblInputp
            ' Working copies keep the cached inputs unconverted, so repeated clicks with Metric
            ' checked do not compound the unit factors.
            Dim dblCalcL As Double = dblInputL
            If cbxMetric.Checked = True Then 'Will make conversions from Metric units
                dblCalcp *= 20.88543 'convert to psf
                dblCalcL *= 3.280839895 'convert to ft
            End If
            ' Example in English units: Cs=2, p=100, F=1.5, L=10 gives 2*100*1.5/10 = 30.
            dblOutputW = (dblInputCs * dblCalcp * dblInputF) / dblCalcL

            If cbxMetric.Checked = True Then 'Will make conversions from Metric units
                dblOutputW *= 14.59390289 'result to Nlm
            End If

            'Output result
            lblOutput.Text = FormatNumber(dblOutputW.ToString, 3)
        End If
    End Sub

    Private Sub txtbxCs_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxCs.TextChanged
        strInputCs = txtbxCs.Text
        ' On failure TryParse sets the value to 0 and the flag to False; the parse follows the
        ' current culture's number format.
        blnInputCs = Double.TryParse(strInputCs, dblInputCs)
    End Sub

    Private Sub txtbxp_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxp.TextChanged
        strInputp = txtbxp.Text
        blnInputp = Double.TryParse(strInputp, dblInputp)
    End Sub

    Private Sub txtbxL_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints the entire window as rendered on screen, not just the input area.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim resultOpen As DialogResult = dlgOpen.ShowDialog()

        If resultOpen = Windows.Forms.DialogResult.OK Then
            ' Assigning each text box fires its TextChanged handler, so the cached values and
            ' flags follow the loaded file.
            Dim srOpen As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = srOpen.ReadLine
            strMetric = srOpen.ReadLine
            ' Any second line other than exactly "Metric" leaves the form in English mode.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxCs.Text = srOpen.ReadLine
            txtbxp.Text = srOpen.ReadLine
            txtbxF.Text = srOpen.ReadLine
            txtbxL.Text = srOpen.ReadLine
            ' The stored result is restored as text and is not recalculated, so it shows whatever
            ' was saved.
            lblOutput.Text = srOpen.ReadLine
            srOpen.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim resultSave As DialogResult = dlgSave.ShowDialog()

        If resultSave = Windows.Forms.DialogResult.OK Then
            Dim srSave As New System.IO.StreamWriter(dlgSave.FileName, False) ' overwrites old file
            srSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                srSave.WriteLine("Metric")
            Else
                srSave.WriteLine("English")
            End If
            srSave.WriteLine(txtbxCs.Text)
            srSave.WriteLine(txtbxp.Text)
            srSave.WriteLine(txtbxF.Text)
            srSave.WriteLine(txtbxL.Text)
            ' The output label is saved as displayed, which may predate later input edits.
            srSave.WriteLine(lblOutput.Text)
            srSave.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub txtbxF_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxF.TextChanged
        strInputF = txtbxF.Text
        blnInputF = Double.TryParse(strInputF, dblInputF)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim dialog As New frmReferences
        ' Each click opens a new modeless window owned by this form.
        dialog.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim dialog As New frmUnitConversion
        dialog.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes fires TextChanged, whose parse fails, so all flags turn False; the
        ' Metric checkbox keeps its state.
        txtbxTitle.Text = ""
        txtbxCs.Text = ""
        txtbxp.Text = ""
        txtbxF.Text = ""
        txtbxL.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
