' Computes the critical depth of a V-shaped channel ditch from a flow and two side slopes, and
' saves or loads the inputs as a six-line text file. Each text box's TextChanged handler re-parses
' its text into a paired Boolean and Double field. The calculate button uses those cached values
' only when all three flags are true. Loading a file fills the text boxes, which fires the same
' handlers, so loaded values are ready for the next calculation without retyping.
Imports System.IO

Public Class frmChanneldVditch
    'Dimension variables
    Dim strInputQ As String 'store flow volume Q text
    ''' <summary>
    ''' True only while the current text of txtbxQ parses as a Double; the other two flags follow
    ''' the same rule for their boxes.
    ''' </summary>
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double 'flow volume as double
    Dim strInputs1 As String 'side slope s1 text
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double 'side slope s1 as double
    Dim strInputs2 As String 'side slope s2 text
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double 'side slope s2 as double
    Dim dblOutputd As Double 'critical depth dc output
    Dim strMetric As String

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text 'store user text into variable
        ' Empty or non-numeric text sets the flag false, which blocks btnCalculate_Click until the
        ' text is corrected.
        blnInputQ = Double.TryParse(strInputQ, dblInputQ) 'convert text to double
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'see if inputs have been assigned and calculate
        If blnInputs1 = True And blnInputs2 = True And blnInputQ = True Then
            Dim dblFlowQ As Double = dblInputQ
            If cbxMetric.Checked = True Then 'convert flow w/ conversions factor if needed
                ' In metric mode the flow is taken as cubic meters per second and turned into
                ' cubic feet per second, because the formula below works in English units.
                dblFlowQ *= 35.314666213
            End If
            ' dc = (2Q² / (32.2·(1/s)²))^0.2, where s is the mean of the two side slopes; e.g.
            ' Q=10, s1=s2=2 gives 200/(32.2·0.25)=24.845, and 24.845^0.2 ≈ 1.901.
            dblOutputd = (((2 * dblFlowQ ^ 2) / (32.2 * (1 / ((dblInputs1 + dblInputs2) / 2)) ^ 2)) ^ 0.2) 'calculate critical depth (d)
            If cbxMetric.Checked = True Then 'convert critical depth to meters if needed
                ' The depth from the formula is in feet, so it is multiplied by 0.3048 to give
                ' meters.
                dblOutputd *= 0.3048
            End If
            lblOutput.Text = FormatNumber(dblOutputd.ToString, 3)
        End If

    End Sub

    Private Sub txtbxs1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs1.TextChanged
        strInputs1 = txtbxs1.Text 'store user text into variable
        blnInputs1 = Double.TryParse(strInputs1, dblInputs1) 'convert text to double
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close() 'Close form
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly) 'print form
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim objWriter As System.IO.StreamWriter
        Dim Ask As DialogResult = dlgSave.ShowDialog
        If Ask = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            objWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The line order here (title, unit word, s1, s2, Q, result) must match the read order
            ' in ToolStripMenuItem1_Click.
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxs1.Text)
            objWriter.WriteLine(txtbxs2.Text)
            objWriter.WriteLine(txtbxQ.Text)
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim objReader As System.IO.StreamReader
        Dim Ask As DialogResult = dlgOpen.ShowDialog
        If Ask = Windows.Forms.DialogResult.OK Then
            objReader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine
            strMetric = objReader.ReadLine
            ' Only the exact word "Metric" selects metric; any other line, including a missing
            ' one, selects English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these Text properties raises the TextChanged handlers, which refresh the
            ' parsed values and flags from the file.
            txtbxs1.Text = objReader.ReadLine
            txtbxs2.Text = objReader.ReadLine
            txtbxQ.Text = objReader.ReadLine
            ' The saved result is shown as written and is not recalculated here.
            lblOutput.Text = objReader.ReadLine
            objReader.Close()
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
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes their TextChanged handlers clear the flags, so Calculate does
        ' nothing until new values are entered; the metric checkbox is left as it is.
        txtbxTitle.Text = ""
        txtbxs1.Text = ""
        txtbxs2.Text = ""
        txtbxQ.Text = ""
        lblOutput.Text = ""
    End Sub

    Private Sub txtbxs2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged
        strInputs2 = txtbxs2.Text 'store user text into variable
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2) 'convert text to double
    End Sub
End Class
