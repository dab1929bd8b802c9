''' <summary>
''' Computes a time of concentration with tc = 1.8(1.1 − C)·√Lo / S^(1/3) and keeps the form's
''' inputs in a six-line text file. Each input box's TextChanged handler parses its text into a
''' cached number and a valid flag. The Calculate button reads only those cached fields, so it
''' depends on the handlers having run. With the metric box checked, Lo is converted from meters to
''' feet before the formula is applied. Save writes title, unit mode, C, Lo, S and output in that
''' order, and Open reads them back in the same order.
''' </summary>
Public Class frmStormWtrTCOFFAA
    'tc = 1.8(1.1-C)(Lo12)/(S13)
    Dim strInputC As String
    ''' <summary>
    ''' Set by TryParse on every text change; Calculate only proceeds when all three flags are True.
    ''' </summary>
    Dim blnInputC As Boolean
    Dim dblInputC As Double

    Dim strInputLo As String
    Dim blnInputLo As Boolean
    Dim dblInputLo As Double

    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    Dim dblOutputTc As Double

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'TC = 1.8(1.1-c)(le^.5)/(s^1/3)
        If blnInputC = True And blnInputLo = True And blnInputS = True Then
            Dim dblLo As Double = dblInputLo

            If cbxMetric.Checked = True Then
                ' Meters to feet, so 100 m becomes about 328.08 ft. The cached dblInputLo itself
                ' is left in the entered unit.
                dblLo = dblInputLo * 3.280839895
            End If

            ' Example with C = 0.3, Lo = 100 and S = 2: 1.8 × 0.8 × 10 / 1.26 ≈ 11.43. In metric
            ' mode Lo becomes 328.08, giving √Lo ≈ 18.11 and tc ≈ 20.70.
            dblOutputTc = 1.8 * (1.1 - dblInputC) * (dblLo ^ (1 / 2)) / (dblInputS ^ (1 / 3))
            ' FormatNumber rounds to two decimals for display only; dblOutputTc keeps full
            ' precision.
            lblOutput.Text = FormatNumber(dblOutputTc.ToString, 2)
        End If
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        ' On failure TryParse sets dblInputC to 0 and the flag to False.
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxLo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLo.TextChanged
        strInputLo = txtbxLo.Text
        blnInputLo = Double.TryParse(strInputLo, dblInputLo)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' The False argument overwrites any existing file. The line order here must match the
            ' reads in the Open handler.
            Dim oSW As New System.IO.StreamWriter(dlgSave.FileName, False)
            oSW.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                oSW.WriteLine("Metric")
            Else
                oSW.WriteLine("English")
            End If
            oSW.WriteLine(txtbxC.Text)
            oSW.WriteLine(txtbxLo.Text)
            oSW.WriteLine(txtbxS.Text)
            oSW.WriteLine(lblOutput.Text)
            ' Closing the writer flushes the buffered lines to the file.
            oSW.Close()
        End If
    End Sub
    Dim strMetric As String
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim oSR As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = oSR.ReadLine
            ' Any text other than exactly "Metric" unchecks the box.
            strMetric = oSR.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning Text fires the TextChanged handlers, so loaded values are reparsed and
            ' Calculate works without retyping.
            txtbxC.Text = oSR.ReadLine
            txtbxLo.Text = oSR.ReadLine
            txtbxS.Text = oSR.ReadLine
            ' The output is restored as saved text, not recomputed.
            lblOutput.Text = oSR.ReadLine
            oSR.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim oRefForm As New frmReferences
        oRefForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim oUnitsForm As New frmUnitConversion
        oUnitsForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Call System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Call System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, so empty text fails to parse and Calculate does nothing
        ' until new values are entered.
        txtbxC.Text = ""
        txtbxLo.Text = ""
        txtbxS.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
