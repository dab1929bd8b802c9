' Computes curb-opening orifice flow from a head H and an opening area A, using Q = 0.6A(2gH)^0.5.
' The text-box handlers parse each input as it changes and cache both the value and a success
' flag. The Calculate button reads only those cached values. Save writes five lines in a fixed
' order: title, unit flag, H, A and output. Open reads them back in the same order, so the two
' methods must stay in step.
Imports System.IO

Public Class frmInletCurbOr
  ''' <summary>
  ''' Each input is held as raw text, a TryParse success flag and the parsed value. The flag is what
  ''' gates calculation.
  ''' </summary>
  Dim strInputH As String
  Dim blnInputH As Boolean
  Dim dblInputH As Double
  Dim strInputA As String
  Dim blnInputA As Boolean
  Dim dblInputA As Double
  Dim dblOutputQ As Double
  Dim strMetric As String

  Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
    'Curb Orifice Weir - Calculate Flow For D > 1.4 x Opening Height, page 9-14, Blodgett 95 - Q = 0.6A(2gH)^0.5
    If (blnInputH = True And blnInputA = True) Then
      Dim dblH As Double = dblInputH
      Dim dblA As Double = dblInputA
      ' The 64.4 constant is in feet, so metric inputs are first converted from metres to feet and
      ' from square metres to square feet.
      If (cbxMetric.Checked = True) Then
        dblH = dblH * 3.280839895
        dblA = dblA * 10.763910417
      End If
      ' 64.4 is 2g in ft/s². For example, H=1 and A=2 gives 0.6*2*8.025, which is about 9.630 cfs.
      dblOutputQ = 0.6 * dblA * Math.Pow(64.4 * dblH, 0.5) 'Q = 0.6A(2gH)^0.5
      ' The result is in cfs, so metric mode converts it back to cms.
      If (cbxMetric.Checked = True) Then
        dblOutputQ = dblOutputQ * 0.028316847 'convert to cms
      End If
      lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)
    End If
  End Sub

  Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
    strInputH = txtbxH.Text
    ' Empty text fails to parse, so after Clear the flag is False and Calculate does nothing.
    blnInputH = Double.TryParse(strInputH, dblInputH)
  End Sub

  Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
    strInputA = txtbxA.Text
    blnInputA = Double.TryParse(strInputA, dblInputA)
  End Sub


  Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
    PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
  End Sub

  Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
    Dim dlgResult As DialogResult = dlgOpen.ShowDialog
    Dim strmRead As IO.StreamReader

    If dlgResult = Windows.Forms.DialogResult.OK Then
      strmRead = New IO.StreamReader(dlgOpen.FileName)
      txtbxTitle.Text = strmRead.ReadLine
      strMetric = strmRead.ReadLine
      If (strMetric = "Metric") Then
        cbxMetric.Checked = True
      Else
        cbxMetric.Checked = False
      End If

      ' Setting these texts raises TextChanged, which refreshes the cached values. The output is
      ' restored from the file, not recomputed.
      txtbxH.Text = strmRead.ReadLine
      txtbxA.Text = strmRead.ReadLine
      lblOutput.Text = strmRead.ReadLine
      strmRead.Close()
    End If
  End Sub

  Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
    Dim dlgResult2 As DialogResult = dlgSave.ShowDialog
    Dim strmWriter As IO.StreamWriter

    If dlgResult2 = Windows.Forms.DialogResult.OK Then
      ' False overwrites any existing file rather than appending.
      strmWriter = New IO.StreamWriter(dlgSave.FileName, False)
      strmWriter.WriteLine(txtbxTitle.Text)
      If (cbxMetric.Checked = True) Then
        strmWriter.WriteLine("Metric")
      Else
        strmWriter.WriteLine("English")
      End If

      strmWriter.WriteLine(txtbxH.Text)
      strmWriter.WriteLine(txtbxA.Text)
      strmWriter.WriteLine(lblOutput.Text)
      strmWriter.Close()
    End If
  End Sub

  Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
    Me.Close()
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
    System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
  End Sub

  Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
    txtbxTitle.Text = ""
    txtbxH.Text = ""
    txtbxA.Text = ""
    lblOutput.Text = ""
  End Sub

End Class
