' Computes the flow depth in a half-circle channel from a width and a flow rate, in English or
' metric units. Each text box's TextChanged handler re-parses its text into a cached number and a
' success flag. The Calculate button uses those cached values only when both flags are set. Menu
' items save and reload the inputs and result as a five-line text file, print the form, clear the
' fields, and open helper forms or programs.
Imports System.IO
Public Class frmChanneldCircle

    ''' <summary>
    ''' Latest flow-rate text, parse flag and value, kept current by txtbxQ_TextChanged and read by
    ''' the Calculate handler.
    ''' </summary>
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged

        strInputQ = txtbxQ.Text
        ' TryParse leaves the value at zero on failure, so the flag, not the value, decides
        ' whether a calculation may run.
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)

    End Sub

    ''' <summary>
    ''' Width counterparts of the flow fields, plus the last computed depth and the unit line read
    ''' from a file.
    ''' </summary>
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim dblOutputd As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        ' If either entry failed to parse, nothing happens and the previous result stays shown.
        If blnInputw And blnInputQ Then

            ' Local copies let the metric conversion run without altering the cached inputs, so
            ' repeated clicks don't compound the conversion.
            Dim dblQ As Double = dblInputQ
            Dim dblW As Double = dblInputw
            'Check box checked?
            If cbxMetric.Checked = True Then
                'Then metric - convert to english units
                'convert cms to cfs
                dblQ = dblQ * 35.314666213
                'convert m to ft
                dblW = dblW * 3.280839895
            Else

            End If
            'Else English
            'Equation for the depth on a half circle channel
            dblOutputd = 0.325 * (dblQ / (dblW)) ^ (2 / 3) + 0.083 * dblW
            'If metric convert output to metric
            If cbxMetric.Checked = True Then
                'convert ft to m
                dblOutputd = dblOutputd * 0.3048
            Else

            End If
            ' Example: Q = 10 cfs and w = 2 ft give 0.325 × 5^(2/3) + 0.083 × 2 ≈ 0.950 + 0.166 =
            ' 1.116 ft, shown with three decimals; metric results are first converted back to
            ' meters.
            lblOutput.Text = FormatNumber(dblOutputd.ToString, 3)
        Else

        End If

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click


        Dim AnsSave As DialogResult
        AnsSave = dlgSave.ShowDialog

        If AnsSave = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file, and the lines below must stay in the order the
            ' open handler reads them.
            Dim FileSave As StreamWriter = New StreamWriter(dlgSave.FileName, False)
            FileSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                FileSave.WriteLine("Metric")
            Else
                FileSave.WriteLine("English")
            End If
            FileSave.WriteLine(txtbxw.Text)
            FileSave.WriteLine(txtbxQ.Text)
            FileSave.WriteLine(lblOutput.Text)

            FileSave.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click


        Dim AnsOpen As DialogResult
        AnsOpen = dlgOpen.ShowDialog

        If AnsOpen = Windows.Forms.DialogResult.OK Then
            Dim FileOpen As StreamReader = New StreamReader(dlgOpen.FileName)
            ' Setting the text boxes fires their TextChanged handlers, so the parse flags follow
            ' the loaded values, while the output is restored as saved rather than recalculated.
            txtbxTitle.Text = FileOpen.ReadLine

            strMetric = FileOpen.ReadLine
            ' Any line other than exactly "Metric", including a missing one, selects English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxw.Text = FileOpen.ReadLine
            txtbxQ.Text = FileOpen.ReadLine
            lblOutput.Text = FileOpen.ReadLine

            FileOpen.Close()
        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click


        Dim frmNew As New frmReferences
        frmNew.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click


        Dim frmNew As New frmUnitConversion
        frmNew.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click


        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click


        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")


    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the inputs makes their parse flags false, so Calculate does nothing until both
        ' are re-entered; the unit check box keeps its state.
        txtbxTitle.Text = ""
        txtbxw.Text = ""
        txtbxQ.Text = ""
        lblOutput.Text = ""

    End Sub

End Class
