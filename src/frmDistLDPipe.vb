''' <summary>
''' Computes one output value W from four numeric text inputs with the formula Cs × p × F × (Bc /
''' 12), with optional metric scaling, and shows it to three decimals. Each input's TextChanged
''' handler parses its text into cached fields, and the Calculate button reads only those cached
''' values and success flags. The File menu saves or reloads the title, unit choice, inputs and
''' displayed result as a seven-line text file in a fixed order. Other menu items print the window,
''' open helper forms or start the system calculator.
''' </summary>
Public Class frmDistLDPipe

    ''' <summary>
    ''' Each input has three fields: its raw text, whether it parsed, and the parsed value. Only
    ''' that input's TextChanged handler writes them.
    ''' </summary>
    Dim strInputCs As String
    Dim blnInputCs As Boolean
    Dim dblInputCs As Double
    Dim strInputp As String
    Dim blnInputp As Boolean
    Dim dblInputp As Double
    Dim strInputF As String
    Dim blnInputF As Boolean
    Dim dblInputF As Double
    Dim strInputBc As String
    Dim blnInputBc As Boolean
    Dim dblInputBc As Double
    Dim dblOutputW As Double
    Dim strMetric As String
 
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' If any input is empty or not numeric, the click does nothing and the label keeps its
        ' previous value.
        If blnInputCs And blnInputp And blnInputF And blnInputBc Then

            ' The cached inputs are copied to locals so that metric scaling does not overwrite
            ' them. Otherwise repeated clicks would compound the factor.
            Dim dblp As Double = dblInputp
            Dim dblBc As Double = dblInputBc

            ' Only p and Bc are rescaled; Cs and F are used as entered.
            If cbxMetric.Checked = True Then
                dblp = dblp * 20.88543
                dblBc = dblBc * 0.03937007874
            End If

            ' Example: Cs = 1, p = 2, F = 1.5 and Bc = 24, unscaled, give 1 × 2 × 1.5 × (24 / 12)
            ' = 6.
            dblOutputW = dblInputCs * dblp * dblInputF * (dblBc / 12)

            ' In metric mode the result gets its own factor, separate from the input factors.
            If cbxMetric.Checked = True Then
                dblOutputW = dblOutputW * 14.59390289
            End If

            lblOutput.Text = FormatNumber(dblOutputW.ToString, 3)

        End If

    End Sub

    Private Sub txtbxCs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCs.TextChanged

        strInputCs = txtbxCs.Text
        ' A failed parse sets the flag to False and the value to 0. Parsing follows the current
        ' culture's number format.
        blnInputCs = Double.TryParse(strInputCs, dblInputCs)

    End Sub

    Private Sub txtbxp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxp.TextChanged

        strInputp = txtbxp.Text
        blnInputp = Double.TryParse(strInputp, dblInputp)

    End Sub

    Private Sub txtbxBc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxBc.TextChanged

        strInputBc = txtbxBc.Text
        blnInputBc = Double.TryParse(strInputBc, dblInputBc)

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResult As DialogResult
        ' Cancelling the dialog leaves the form unchanged.
        dlgResult = dlgOpen.ShowDialog

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)

            ' Lines are read in the order the save routine writes them. Setting each text box
            ' fires its TextChanged handler, so the cached inputs refresh too.
            txtbxTitle.Text = objReader.ReadLine

            strMetric = objReader.ReadLine
            ' Any line other than exactly "Metric", including a missing line, selects English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            txtbxCs.Text = objReader.ReadLine
            txtbxp.Text = objReader.ReadLine
            txtbxF.Text = objReader.ReadLine
            txtbxBc.Text = objReader.ReadLine
            ' The result is restored as saved text, not recomputed, so it can disagree with the
            ' loaded inputs.
            lblOutput.Text = objReader.ReadLine
            objReader.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim dlgResult As DialogResult
        dlgResult = dlgSave.ShowDialog

        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites an existing file instead of appending to it.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName(), False)

            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxCs.Text)
            objWriter.WriteLine(txtbxp.Text)
            objWriter.WriteLine(txtbxF.Text)
            objWriter.WriteLine(txtbxBc.Text)
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub txtbxF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxF.TextChanged
        strInputF = txtbxF.Text
        blnInputF = Double.TryParse(strInputF, dblInputF)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        Dim objReferences As New frmReferences
        objReferences.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim objConversions As New frmUnitConversion
        objConversions.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' The calculator is started from a fixed path.
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Blanking the inputs fires their handlers and clears all parse flags, so Calculate stays
        ' inactive until new values are entered. The metric checkbox is left as it was.
        txtbxTitle.Text = ""
        txtbxCs.Text = ""
        txtbxp.Text = ""
        txtbxF.Text = ""
        txtbxBc.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
