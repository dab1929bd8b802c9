''' <summary>
''' Computes a length from seven numeric entries and shows it to three decimal places. Each entry
''' box's TextChanged handler copies its text into a field and records whether it parses as a
''' Double. Calculate runs the formula only when all seven flags are true, and the metric check box
''' makes it scale inputs before the formula and the result after it. Menu items save and reload the
''' title, unit choice, inputs and result as a ten-line text file. They also print or close the
''' form, open helper windows and start the system calculator.
''' </summary>
Public Class frmRestrainedJointLength
  Dim strInputp As String
  Dim blnInputp As Boolean
  Dim dblInputp As Double
  Dim strInputR As String
  Dim blnInputR As Boolean
  Dim dblInputR As Double
  Dim strInputAngle As String
  Dim blnInputAngle As Boolean
  Dim dblInputAngle As Double
  Dim strInputs As String
  Dim blnInputs As Boolean
  Dim dblInputs As Double
  Dim strInputFS As String
  Dim blnInputFS As Boolean
  Dim dblInputFS As Double
  Dim strInputD As String
  Dim blnInputD As Boolean
  Dim dblInputD As Double
  Dim strInputf As String
  Dim blnInputf As Boolean
  Dim dblInputf As Double

  Dim dblOutputL As Double

  Dim strMetric As String

  Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
    ' Uses And, not AndAlso, so every flag is evaluated, though the result is the same. If any box
    ' is empty or unparsable, the click does nothing and leaves the previous output shown.
    If blnInputp And blnInputR And blnInputAngle And blnInputs And blnInputFS And blnInputD And blnInputf Then
      ' Re-parsing restores the raw values before the metric scaling below, so repeated clicks
      ' never compound the factors. Angle and FS are never scaled, so the values set by their
      ' TextChanged handlers are used as they are.
      Double.TryParse(strInputp, dblInputp)
      Double.TryParse(strInputR, dblInputR)
      Double.TryParse(strInputs, dblInputs)
      Double.TryParse(strInputf, dblInputf)
      Double.TryParse(strInputD, dblInputD)
      If cbxMetric.Checked Then
        dblInputp = dblInputp * 0.1450377
        dblInputR = dblInputR * 0.03937007874
        dblInputs = dblInputs * 0.020885434304149134
        dblInputf = dblInputf * 0.06852176609186916
        dblInputD = dblInputD * 0.03937007874
      End If
      ' The angle is halved and multiplied by pi/180 because Math.Tan takes radians. For example,
      ' with an angle of 90, both tangent terms equal 1, so L = 12.5664·R²·p·FS / (2·f + D/12·s).
      ' A denominator of zero yields Infinity or NaN rather than an exception.
      dblOutputL = 12.5664 * (dblInputR) ^ 2 * dblInputp * _
              dblInputFS * Math.Tan(dblInputAngle / 2 * 0.01745329252) / _
              (2 * dblInputf * Math.Tan(dblInputAngle / 2 * 0.01745329252) _
              + dblInputD / 12 * dblInputs)

      If cbxMetric.Checked Then
        dblOutputL = dblOutputL * 0.3048
      End If

      ' Formats to three decimals. The label text is what gets saved, so a reload restores this
      ' rounded string, not the full value.
      lblOutput.Text = FormatNumber(dblOutputL.ToString, 3)
    End If

  End Sub

  Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
    strInputR = txtbxR.Text
    ' The parsed value is re-read in Calculate, so only the success flag matters here.
    blnInputR = Double.TryParse(strInputR, dblInputR)
  End Sub

  Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
    Me.Close()
  End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The line order written here must match the order
            ' that the Open handler reads.
            Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxp.Text)
            writer.WriteLine(txtbxR.Text)
            writer.WriteLine(txtbxAngle.Text)
            writer.WriteLine(txtbxs.Text)
            writer.WriteLine(txtbxFS.Text)
            writer.WriteLine(txtbxD.Text)
            writer.WriteLine(txtbxf.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim reader As System.IO.StreamReader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = reader.ReadLine
            strMetric = reader.ReadLine
            ' Any second line other than exactly "Metric", including a missing one, selects
            ' English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning each box raises its TextChanged handler, so the parse flags and fields are
            ' refreshed as if the values had been typed. The result label is restored from the
            ' file and is not recalculated.
            txtbxp.Text = reader.ReadLine
            txtbxR.Text = reader.ReadLine
            txtbxAngle.Text = reader.ReadLine
            txtbxs.Text = reader.ReadLine
            txtbxFS.Text = reader.ReadLine
            txtbxD.Text = reader.ReadLine
            txtbxf.Text = reader.ReadLine
            lblOutput.Text = reader.ReadLine
            reader.Close()
        End If
    End Sub

    Private Sub txtbxp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxp.TextChanged
        strInputp = txtbxp.Text
        blnInputp = Double.TryParse(strInputp, dblInputp)

    End Sub

  Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
    strInputAngle = txtbxAngle.Text
    blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
  End Sub
  Private Sub txtbxs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs.TextChanged
    strInputs = txtbxs.Text
    blnInputs = Double.TryParse(strInputs, dblInputs)
  End Sub

  Private Sub txtbxFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxFS.TextChanged
    strInputFS = txtbxFS.Text
    blnInputFS = Double.TryParse(strInputFS, dblInputFS)
  End Sub
  Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
    strInputD = txtbxD.Text
    blnInputD = Double.TryParse(strInputD, dblInputD)
  End Sub
  Private Sub txtbxf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxf.TextChanged
    strInputf = txtbxf.Text
    blnInputf = Double.TryParse(strInputf, dblInputf)
  End Sub
  Private Sub ReferenceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
    Dim frm As frmReferences = New frmReferences
    frm.Show(Me)
  End Sub

  Private Sub ConversionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
    Dim frm As frmUnitConversion = New frmUnitConversion
    frm.Show(Me)
  End Sub

  Private Sub CalculatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
    Process.Start("C:\Windows\System32\Calc.exe")
  End Sub

  Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
    txtbxTitle.Text = ""
    ' Empty text fails TryParse, so each cleared box sets its flag to false, and Calculate stays
    ' inactive until every value is entered again. The metric check box is left unchanged.
    txtbxp.Text = ""
    txtbxR.Text = ""
    txtbxAngle.Text = ""
    txtbxs.Text = ""
    txtbxFS.Text = ""
    txtbxD.Text = ""
    txtbxf.Text = ""
    lblOutput.Text = ""
  End Sub

End Class
