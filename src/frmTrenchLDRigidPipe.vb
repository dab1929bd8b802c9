''' <summary>
''' Computes one load figure from three numeric inputs and lets the user save, reload, print and
''' clear them. Each input box's TextChanged handler re-parses its text into a cached Double and a
''' success flag. The Calculate click uses only those cached values, scales them when the metric box
''' is checked, and writes the rounded result to the output label. Save writes six lines: the title,
''' a unit word, the three inputs and the output text. Open reads them back in that same order, so
''' the two handlers must stay in step.
''' </summary>
Public Class frmTrenchLDRigidPipe

    ''' <summary>
    ''' Each input has a raw-text, parse-flag and parsed-value field, refreshed by its TextChanged
    ''' handler on every edit.
    ''' </summary>
    Dim strInputCt As String
    Dim blnInputCt As Boolean
    Dim dblInputCt As Double
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim strInputBt As String
    Dim blnInputBt As Boolean
    Dim dblInputBt As Double
    Dim dblOutputW As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input is empty or unparsable, nothing happens and the label keeps its old text.
        If blnInputCt = True And blnInputw = True And blnInputBt = True Then
            ' Local copies keep the metric scaling out of the cached fields, so repeated clicks
            ' don't compound it.
            Dim dblW As Double = dblInputw
            Dim dblBt As Double = dblInputBt

            If cbxMetric.Checked = True Then
                dblW *= 0.06242796
                dblBt *= 0.03937007874
            End If

            ' Ct is never scaled. Example: Ct 1.5, w 120 and Bt 24 give 1.5 * 120 * (24 / 12)^2 =
            ' 720.
            dblOutputW = (dblInputCt * dblW) * ((dblBt / 12) ^ 2)

            If cbxMetric.Checked = True Then
                dblOutputW = dblOutputW * 14.59390289
            End If

            ' Rounds to two decimal places, so 720 shows as 720.00.
            lblOutput.Text = FormatNumber(dblOutputW.ToString, 2)
        End If
    End Sub

    Private Sub txtbxCt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCt.TextChanged
        strInputCt = txtbxCt.Text
        ' On failure TryParse leaves the value at 0 and the flag False, which blocks Calculate.
        blnInputCt = Double.TryParse(strInputCt, dblInputCt)
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub txtbxBt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxBt.TextChanged
        strInputBt = txtbxBt.Text
        blnInputBt = Double.TryParse(strInputBt, dblInputBt)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim sr As IO.StreamReader

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            sr = New IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = sr.ReadLine
            ' Any second line other than exactly "Metric", including a missing one, clears the
            ' metric box.
            strMetric = sr.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning each box raises its TextChanged handler, so the cached inputs are ready
            ' for Calculate. The output label, however, shows the saved text rather than a
            ' recomputed value.
            txtbxCt.Text = sr.ReadLine
            txtbxw.Text = sr.ReadLine
            txtbxBt.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine
            sr.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim sw As IO.StreamWriter

        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            sw = New IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxCt.Text)
            sw.WriteLine(txtbxw.Text)
            sw.WriteLine(txtbxBt.Text)
            sw.WriteLine(lblOutput.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Creates and displays reference form.
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        ' Creates and displays unit conversion form.
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fails each parse, so Calculate does nothing until all three are
        ' re-entered.
        txtbxCt.Text = ""
        txtbxw.Text = ""
        txtbxBt.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
