''' <summary>
''' Computes a head value H from five numeric text boxes, with an optional metric mode, and saves
''' and loads the inputs and result as a text file of lines. Each box's TextChanged handler stores
''' the parsed number and a success flag in the form's fields. The Calc button reads only those
''' fields, so it depends on the handlers having run first. Menu items close, print, open helper
''' forms and start external files. Clear empties the boxes, and through the handlers this sets
''' every parse flag to False.
''' </summary>
Public Class frmCulvertsBoxOC
    Dim strInputKe As String
    Dim blnInputKe As Boolean
    Dim dblInputKe As Double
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
    Private Sub txtbxKe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxKe.TextChanged
        ' The flags start as False, so Calc does nothing until each of the five boxes has been
        ' edited or loaded into a parseable number.
        strInputKe = txtbxKe.Text
        blnInputKe = Double.TryParse(strInputKe, dblInputKe)
    End Sub
    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub
    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub
    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub
    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' If any input fails to parse, the handler exits silently and the label keeps its earlier
        ' result. Because `And` does not short-circuit, all five flags are evaluated.
        If blnInputKe And blnInputD And blnInputn And blnInputQ And blnInputL Then
            Dim dblD As Double = dblInputD
            Dim dblL As Double = dblInputL
            Dim dblQ As Double = dblInputQ
            ' Only D, L and Q are rescaled, by the metres-to-feet and cubic-metres-to-cubic-feet
            ' factors, so that the formula below always works in feet. Ke and n are used
            ' unchanged.
            If cbxMetric.Checked = True Then
                dblD = dblD * 3.280839895
                dblL = dblL * 3.280839895
                dblQ = dblQ * 35.314666213
            End If
            ' Worked example in English units: Ke=0.5, D=2, n=0.012, L=100, Q=10. The first term
            ' is 1.555×1.5/16 ≈ 0.1458. The second term is 287.64×0.000144×100/2^(16/3) ≈ 0.1027.
            ' The factor (10/10)^2 is 1, so H ≈ 0.249.
            dblOutputH = ((1.555 * (1 + dblInputKe) / dblD ^ 4) + (287.64 * dblInputn ^ 2 * dblL / dblD ^ (16 / 3))) * (dblQ / 10) ^ 2
            ' The result is computed in feet and is turned back into metres for metric input.
            If cbxMetric.Checked = True Then
                dblOutputH = dblOutputH * 0.3048
            End If
            lblOutputH.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResults As DialogResult
        dlgResults = dlgSave.ShowDialog()
        If dlgResults = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The fixed order of lines is title, unit word,
            ' Ke, D, n, L, Q, result; the open handler reads back in exactly this order.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxKe.Text)
            objWriter.WriteLine(txtbxD.Text)
            objWriter.WriteLine(txtbxn.Text)
            objWriter.WriteLine(txtbxL.Text)
            objWriter.WriteLine(txtbxQ.Text)
            ' The displayed, already formatted result is saved, not dblOutputH.
            objWriter.WriteLine(lblOutputH.Text)
            objWriter.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResults As DialogResult
        dlgResults = dlgOpen.ShowDialog()
        If dlgResults = Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine
            ' Any second line other than exactly "Metric" is treated as English units.
            strMetric = objReader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting each box's Text fires its TextChanged handler, so the parse flags and values
            ' are refreshed without pressing Calc.
            txtbxKe.Text = objReader.ReadLine
            txtbxD.Text = objReader.ReadLine
            txtbxn.Text = objReader.ReadLine
            txtbxL.Text = objReader.ReadLine
            txtbxQ.Text = objReader.ReadLine
            ' The loaded result is shown as stored and is not recomputed from the loaded inputs.
            lblOutputH.Text = objReader.ReadLine
            objReader.Close()
        End If
    End Sub
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim references As New frmReferences()
        references.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim conversions As New frmUnitConversion()
        conversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying a box fires its handler, and TryParse fails on an empty string, so Calc is
        ' disabled until the inputs are re-entered. The title box has no parse handler.
        txtbxKe.Text = ""
        txtbxD.Text = ""
        txtbxn.Text = ""
        txtbxL.Text = ""
        txtbxQ.Text = ""
        lblOutputH.Text = ""

    End Sub
End Class
