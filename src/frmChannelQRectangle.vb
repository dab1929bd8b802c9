' Computes flow through a rectangular open channel with Manning's formula, from width, depth,
' slope and roughness typed into the form. Each input box's TextChanged handler keeps a text copy
' and a parse-success flag in form fields, and the Calculate button only runs once all four flags
' are true. Menu items save or load a ten-line text file of the title, unit mode, inputs and shown
' results, and also print, clear, or open helper windows and files.
Imports System.IO

Public Class frmChannelQRectangle
    ''' <summary>
    ''' Each input has three fields: raw text, whether it parsed as a Double, and the parsed value,
    ''' all refreshed on every keystroke.
    ''' </summary>
    Dim strInputd As String
    Dim blnInputd As Boolean
    Dim dblInputd As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputQ As Double
    ''' <summary>
    ''' Holds the unit line read back from a file; only the exact text "Metric" turns metric mode
    ''' on.
    ''' </summary>
    Dim strMetric As String

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        blnInputd = Double.TryParse(strInputd, dblInputd)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Non-short-circuit And, so all four flags are checked; if any box is empty or not
        ' numeric, the click leaves the outputs unchanged.
        If blnInputw And blnInputd And blnInputn And blnInputS Then
            ' Width and depth are parsed again from their text because the metric branch below
            ' overwrites the values in place; without this, repeated clicks would scale them by
            ' metres-to-feet again and again.
            dblInputw = Double.Parse(strInputw)
            dblInputd = Double.Parse(strInputd)
            ' In metric mode, metre inputs become feet so the formula always runs in English
            ' units; slope is a ratio and n is used as entered.
            If cbxMetric.Checked Then
                dblInputw = dblInputw * 3.28083989
                dblInputd = dblInputd * 3.280839895
            End If
            ' For example, w=10 and d=2 give A=20, Wp=2*2+10=14 (bottom plus two walls, no top)
            ' and R=20/14≈1.4286; if both are zero, R is 0/0, which is NaN.
            dblInputA = dblInputd * dblInputw
            dblInputWp = 2 * dblInputd + dblInputw
            dblInputR = dblInputA / dblInputWp
            ' Manning's flow in cubic feet per second, Q = 1.486/n·A·R^(2/3)·S^(1/2); with the
            ' example above, n=0.013 and S=0.001, Q≈2286.15·1.2685·0.03162≈91.7.
            dblOutputQ = 1.486 * dblInputA / dblInputn * dblInputR ^ (2 / 3) * dblInputS ^ (1 / 2)
            ' Converts results back to square metres, metres and cubic metres per second.
            If cbxMetric.Checked Then
                dblInputA = dblInputA * 0.09290304
                dblInputWp = dblInputWp * 0.3048
                dblInputR = dblInputR * 0.3048
                dblOutputQ = dblOutputQ * 0.028316847
            End If
            lblOutputA.Text = FormatNumber(dblInputA.ToString(), 3)
            lblOutputWp.Text = FormatNumber(dblInputWp.ToString(), 3)
            lblOutputR.Text = FormatNumber(dblInputR.ToString(), 3)
            lblOutput.Text = FormatNumber(dblOutputQ.ToString(), 3)
        End If
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Result As DialogResult = dlgSave.ShowDialog
        If Result = DialogResult.OK Then
            ' The file is overwritten, not appended; Open reads the lines back in this same order.
            Dim textwriter As New StreamWriter(dlgSave.FileName, False)
            textwriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                textwriter.WriteLine("Metric")
            Else
                textwriter.WriteLine("English")
            End If
            textwriter.WriteLine(txtbxw.Text)
            textwriter.WriteLine(txtbxd.Text)
            textwriter.WriteLine(txtbxS.Text)
            textwriter.WriteLine(txtbxn.Text)
            textwriter.WriteLine(lblOutputA.Text)
            textwriter.WriteLine(lblOutputWp.Text)
            textwriter.WriteLine(lblOutputR.Text)
            textwriter.WriteLine(lblOutput.Text)
            textwriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim Result As DialogResult = dlgOpen.ShowDialog
        If Result = DialogResult.OK Then
            Dim textreader As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = textreader.ReadLine
            strMetric = textreader.ReadLine()
            ' Setting the checkbox and text boxes below fires their change handlers, so the parse
            ' flags match the loaded inputs; the result labels are restored as saved, without
            ' recalculating.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxw.Text = textreader.ReadLine
            txtbxd.Text = textreader.ReadLine
            txtbxS.Text = textreader.ReadLine
            txtbxn.Text = textreader.ReadLine
            lblOutputA.Text = textreader.ReadLine
            lblOutputWp.Text = textreader.ReadLine
            lblOutputR.Text = textreader.ReadLine
            lblOutput.Text = textreader.ReadLine
            textreader.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes their TryParse fail, so Calculate does nothing until they are
        ' filled again.
        txtbxTitle.Text = ""
        txtbxw.Text = ""
        txtbxd.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputA.Text = ""
        lblOutputWp.Text = ""
        lblOutputR.Text = ""
        lblOutput.Text = ""
    End Sub

End Class
