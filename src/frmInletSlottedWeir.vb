' Computes the length L = Q / (3.125 · d^1.5) from a depth d and a flow Q typed into two text
' boxes, and saves or loads those entries in a five-line text file. Each TextChanged handler
' parses its box into a cached value and a success flag, and Calculate reads only those cached
' fields. In metric mode the inputs are converted to English units before the formula and the
' result is converted back afterwards. The remaining menu handlers print the form, open helper
' forms or launch the system calculator.
Imports System.IO

Public Class frmInletSlottedWeir
    Dim strInputd As String
    Dim blnInputd As Boolean
    ''' <summary>
    ''' Holds 0 whenever the last parse failed, since TryParse writes 0 on failure.
    ''' </summary>
    Dim dblInputd As Double
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim dblOutputL As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either box fails to parse, the click does nothing and the previous result stays on
        ' screen.
        If blnInputd And blnInputQ Then
            Dim dblCalcd As Double = dblInputd
            Dim dblCalcQ As Double = dblInputQ

            If cbxMetric.Checked = True Then
                ' These factors are millimetres to inches and cubic metres to cubic feet, so the
                ' formula always runs in English units.
                dblCalcd = dblCalcd * 0.03937007874
                dblCalcQ = dblCalcQ * 35.314666213
            End If

            ' This computes 3.125 * d^1.5, with the exponent grouped since ^ binds tighter than *
            ' and /. For example, d = 4 and Q = 25 give 25 / 25 = 1.
            dblOutputL = dblCalcQ / (3.125 * dblCalcd ^ (3 / 2))

            If cbxMetric.Checked = True Then
                ' Feet to metres, applied only after the English-unit formula has run.
                dblOutputL = dblOutputL * 0.3048
            End If

            ' Rounds to three decimals, so 1 shows as "1.000".
            lblOutput.Text = FormatNumber(dblOutputL.ToString, 3)

        End If
    End Sub

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        ' Runs on every keystroke, so the flag always reflects the box's current text.
        blnInputd = Double.TryParse(strInputd, dblInputd)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open existing data file.
        Dim blnOK As DialogResult
        Dim rdrData As StreamReader
        blnOK = dlgOpen.ShowDialog
        If blnOK = Windows.Forms.DialogResult.OK Then
            ' Reads lines in the same order the save handler writes them: title, unit word, d, Q,
            ' result.
            rdrData = New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = rdrData.ReadLine
            strMetric = rdrData.ReadLine
            ' Any text other than "Metric", including a missing line, switches the form to English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting the text fires the TextChanged handlers, so the loaded values are parsed and
            ' ready for Calculate.
            txtbxd.Text = rdrData.ReadLine
            txtbxQ.Text = rdrData.ReadLine
            ' Restores the saved result text as is, without recalculating it.
            lblOutput.Text = rdrData.ReadLine

            rdrData.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save a data file.
        Dim blnOK As DialogResult 'blnOK returns the value of the shoWSAveFileDialog() method.
        Dim wriData As StreamWriter
        blnOK = dlgSave.ShowDialog 'Display the .NET Save File dialog.
        If blnOK = Windows.Forms.DialogResult.OK Then 'If the user selected a valid file and didn't cancel the dialog box, overwrite or create the file name selected in the dialog box.
            wriData = New StreamWriter(dlgSave.FileName, False) 'Overwrite or create the specified file name.
            wriData.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                ' This word must match the "Metric" check in the open handler.
                wriData.WriteLine("Metric")
            Else
                wriData.WriteLine("English")
            End If
            wriData.WriteLine(txtbxd.Text)
            wriData.WriteLine(txtbxQ.Text)
            wriData.WriteLine(lblOutput.Text)
            wriData.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click opens another modeless instance owned by this form.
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

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, which sets both flags false, so Calculate does nothing until
        ' new numbers are typed.
        txtbxd.Text = ""
        txtbxQ.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
