Public Class frmCulvertSelRnd
    'Define variables
    Dim strInputHWmax As String
    Dim blnInputHWmax As Boolean
    Dim dblInputHWmax As Double

    Dim strInputDmax As String
    Dim blnInputDmax As Boolean
    Dim dblInputDmax As Double

    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double

    Dim dblOutputHal As Double
    Dim dblOutputAR As Double
    Dim dblOutputN As Double
    Dim dblOutputNrem As Double
    Dim dblOutputQN As Double
    Dim dblOutputRnd As Double

    Dim strMetric As String

    Private Sub txtbxHWmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHWmax.TextChanged
        'Determine inputs and parse
        strInputHWmax = txtbxHWmax.Text
        ' On a failed parse, TryParse returns False and sets the value to 0.
        blnInputHWmax = Double.TryParse(strInputHWmax, dblInputHWmax)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        'Make sure inputs have been entered
        If (blnInputHWmax And blnInputDmax And blnInputQ And blnInputD) Then
            'Calculate Allowable Head (Hal)
            dblOutputHal = dblInputHWmax - dblInputDmax / 2
            lblOutputHal.Text = FormatNumber(dblOutputHal.ToString, 3)
            'Calculate Required Cross Section Area (AR) (ft^2 or m^2)
            dblOutputAR = 0.45 * dblInputQ / (dblOutputHal) ^ 0.5
            lblOutputAR.Text = FormatNumber(dblOutputAR.ToString, 3)
            'Calculate Number of Barrels (N = 4AR/pi D^2) (Must be integer)
            dblOutputN = 4 * dblOutputAR / (3.1416 * (dblInputD ^ 2)) 'Use precise value of pie (3.14159265359) for more accurate answers (3.1416 provides same answer as DOT example)
            ' Nrem is the whole part of N. Example: AR = 10, D = 2 gives N = 40 / 12.5664 = 3.183,
            ' so Nrem = 3.
            dblOutputNrem = Int(dblOutputN) 'Int drops the fraction of N
            dblOutputRnd = dblOutputN - dblOutputNrem
            ' Rounds the barrel count to a whole number, with a fraction of 0.5 or more rounding
            ' up. With N = 3.183 and Nrem = 3, Rnd = 0.183, so N = 3.
            If dblOutputRnd >= 0.5 Then
                dblOutputN = dblOutputNrem + 1
            ElseIf dblOutputNrem = 0 And dblOutputN > 0 Then
                dblOutputN = 1
            Else
                dblOutputN = dblOutputNrem
            End If
            lblOutputN.Text = FormatNumber(dblOutputN.ToString, 2)
            'Calculate Design Discharge per Barrel (QN) (cfs or cms)
            dblOutputQN = dblInputQ / dblOutputN
            lblOutputQN.Text = FormatNumber(dblOutputQN.ToString, 3)
        End If
    End Sub

    Private Sub txtbxDmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxDmax.TextChanged
        'Determine inputs and parse
        strInputDmax = txtbxDmax.Text
        blnInputDmax = Double.TryParse(strInputDmax, dblInputDmax)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        'Determine inputs and parse
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        'Determine inputs and parse
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close current form to go back to Calculation Select form
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print current sheet
        'https://mcpmag.com/articles/2008/05/15/all-about-printing.aspx
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly) 'Activate one-page printing

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Open save file dialog box
        Dim resultSave As System.Windows.Forms.DialogResult = dlgSave.ShowDialog

        'Write data to save location if valid location
        If resultSave = Windows.Forms.DialogResult.OK Then
            ' The file holds ten lines in a fixed order, and the Open handler reads them back in
            ' that same order.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxHWmax.Text)
            sw.WriteLine(txtbxDmax.Text)
            sw.WriteLine(txtbxQ.Text)
            sw.WriteLine(txtbxD.Text)
            sw.WriteLine(lblOutputHal.Text)
            sw.WriteLine(lblOutputAR.Text)
            sw.WriteLine(lblOutputN.Text)
            sw.WriteLine(lblOutputQN.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open open file dialog box
        Dim resultOpen As System.Windows.Forms.DialogResult = dlgOpen.ShowDialog

        'Read data from open location
        If resultOpen = Windows.Forms.DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = sr.ReadLine
            strMetric = sr.ReadLine
            ' Any other text on this line, including a missing line, is loaded as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these Text properties raises TextChanged, which re-parses the inputs so
            ' Calculate can run. The outputs are loaded as saved text and are not recalculated.
            txtbxHWmax.Text = sr.ReadLine
            txtbxDmax.Text = sr.ReadLine
            txtbxQ.Text = sr.ReadLine
            txtbxD.Text = sr.ReadLine
            lblOutputHal.Text = sr.ReadLine
            lblOutputAR.Text = sr.ReadLine
            lblOutputN.Text = sr.ReadLine
            lblOutputQN.Text = sr.ReadLine
            sr.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Launch reference form
        Dim frmNew As New frmReferences
        frmNew.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Launch unit conversion form
        Dim frmNew As New frmUnitConversion
        frmNew.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Launch calculator (Windows Operating System)
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clear all fields
        txtbxTitle.Text = ""
        ' Emptying these boxes clears their parse flags, so Calculate does nothing until they are
        ' refilled. The metric box is left as it is.
        txtbxHWmax.Text = ""
        txtbxDmax.Text = ""
        txtbxQ.Text = ""
        txtbxD.Text = ""
        lblOutputHal.Text = ""
        lblOutputAR.Text = ""
        lblOutputN.Text = ""
        lblOutputQN.Text = ""
    End Sub
End Class
