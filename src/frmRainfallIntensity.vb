' Computes K / (tc + b) from three text boxes, multiplies the result by 2.54 when the metric box
' is checked, and shows it to three decimals. Each box's TextChanged handler parses its text into
' cached fields that the Calculate button reads. Save and Open use a six-line text file in fixed
' order: title, unit word, K, b, tc, result. Other menu items print the form, close it, open
' helper forms, or start external programs.
Imports Microsoft.VisualBasic.PowerPacks.Printing.PrintForm

Public Class frmRainfallIntensity
    ''' <summary>
    ''' Each input keeps a trio of raw text, parse success and parsed value, written by its
    ''' TextChanged handler and read by btnCalculate_Click.
    ''' </summary>
    Dim strInputK As String
    Dim blnInputK As Boolean
    Dim dblInputK As Double

    Dim strInputb As String
    Dim blnInputb As Boolean
    Dim dblInputb As Double

    Dim strInputtc As String
    Dim blnInputtc As Boolean
    Dim dblInputtc As Double

    Dim dblOutputI As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The flags start False, so nothing is computed until all three boxes hold parseable
        ' numbers; otherwise the label keeps its old text.
        If blnInputK = True And blnInputb = True And blnInputtc = True Then
            ' Example: K=100, tc=15, b=5 gives 100/20 = 5, or 12.7 in metric mode, shown as
            ' "12.700". If tc + b is zero, Double division gives infinity or NaN instead of
            ' throwing.
            dblOutputI = dblInputK / (dblInputtc + dblInputb)

            If cbxMetric.Checked = True Then                         'MetricMode
                dblOutputI = dblOutputI * 2.54
            End If

            lblOutput.Text = FormatNumber(dblOutputI.ToString, 3)
        End If
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        ' On failure TryParse sets the value to 0 and the flag to False; parsing follows the
        ' current culture.
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub txtbxb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxb.TextChanged
        strInputb = txtbxb.Text
        blnInputb = Double.TryParse(strInputb, dblInputb)
    End Sub

    Private Sub txtbxtc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtc.TextChanged
        strInputtc = txtbxtc.Text
        blnInputtc = Double.TryParse(strInputtc, dblInputtc)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the client area, leaving out the title bar and border.
        Me.PrintForm1.Print(Me, PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim odResult As DialogResult = dlgSave.ShowDialog()

        If odResult = Windows.Forms.DialogResult.OK Then

            ' False overwrites any existing file instead of appending.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)

            objWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then                         'MetricMode
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If

            ' Raw box text is written, so unparsed input is saved as typed.
            objWriter.WriteLine(txtbxK.Text)
            objWriter.WriteLine(txtbxb.Text)
            objWriter.WriteLine(txtbxtc.Text)
            objWriter.WriteLine(lblOutput.Text)

            objWriter.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim odResult As DialogResult = dlgOpen.ShowDialog()

        If odResult = Windows.Forms.DialogResult.OK Then

            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = objReader.ReadLine

            strMetric = objReader.ReadLine

            ' Any other value, including a missing line, selects English mode.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting each Text raises TextChanged, which re-parses and refreshes the cached
            ' values.
            txtbxK.Text = objReader.ReadLine
            txtbxb.Text = objReader.ReadLine
            txtbxtc.Text = objReader.ReadLine
            ' The result is restored from the file, not recomputed.
            lblOutput.Text = objReader.ReadLine

            objReader.Close()

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click opens a new non-modal instance owned by this form.
        Dim frmReferencesX As New frmReferences
        frmReferencesX.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversionX As New frmUnitConversion
        frmUnitConversionX.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe") '<- The path MIGHT be different than this
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' The shell opens the document with its associated application.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes makes their parses fail, disabling Calculate; the metric checkbox is
        ' left as it is.
        txtbxK.Text = ""
        txtbxb.Text = ""
        txtbxtc.Text = ""

        lblOutput.Text = ""
    End Sub
End Class
