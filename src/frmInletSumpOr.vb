' Computes flow through an inlet sump opening treated as an orifice, from head H and opening area
' A. Each text box change re-parses its value and sets a validity flag, and Calculate only
' produces a result when both flags are set. Metric input is converted to feet and square feet,
' the flow is computed in English units, and the result is converted to cubic metres per second.
' Menu items save and reload the inputs and the shown result as a five-line text file, print the
' form, and open helper forms.
Imports System.IO
Public Class frmInletSumpOr

    Private strInputH As String
    Private blnInputH As Boolean
    Private dblInputH As Double
    Private strInputA As String
    Private blnInputA As Boolean
    Private dblInputA As Double
    Private dblOutputQ As Double
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either box is empty or not numeric, the click leaves the previous output in place.
        If blnInputH And blnInputA Then
            Dim dblH As Double = dblInputH
            Dim dblA As Double = dblInputA
            If cbxMetric.Checked = True Then
                dblH = dblH * 3.280839895
                dblA = dblA * 10.763910417
            End If
            ' Orifice equation Q = 0.6·A·√(2gH) with 64.4 = 2×32.2 ft/s²; e.g. H = 1 ft and A = 1
            ' ft² give 0.6×√64.4 ≈ 4.815, shown as 4.82 cfs.
            dblOutputQ = 0.6 * dblA * ((64.4 * dblH) ^ 0.5)

            If cbxMetric.Checked = True Then
                ' Converts cubic feet per second to cubic metres per second, so metric input
                ' yields metric output.
                dblOutputQ = dblOutputQ * 0.028316847
            End If

            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 2)
        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text

        ' On failure TryParse sets dblInputH to zero, but blnInputH becomes False, so that zero is
        ' never used.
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
        ' Reads lines in the order the save handler writes them: title, unit flag, H, A, output.
        Dim DR As DialogResult = dlgOpen.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            Dim srFile As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = srFile.ReadLine
            strMetric = srFile.ReadLine
            ' Any text other than "Metric", including a missing line, selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning the boxes fires their TextChanged handlers, so the parsed values and flags
            ' are refreshed from the file.
            txtbxH.Text = srFile.ReadLine
            txtbxA.Text = srFile.ReadLine
            ' The output is restored as saved text, not recomputed from the loaded inputs.
            lblOutput.Text = srFile.ReadLine
            srFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim DR As DialogResult = dlgSave.ShowDialog()
        If DR = Windows.Forms.DialogResult.OK Then
            Dim swFile As New StreamWriter(dlgSave.FileName, False)
            swFile.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                swFile.WriteLine("Metric")
            Else
                swFile.WriteLine("English")
            End If
            swFile.WriteLine(txtbxH.Text)
            swFile.WriteLine(txtbxA.Text)
            swFile.WriteLine(lblOutput.Text)
            swFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim ref As New frmReferences()
        ref.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim uc As New frmUnitConversion()
        uc.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, which clears both flags, so Calculate does nothing until new
        ' values are entered.
        txtbxH.Text = ""
        txtbxA.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
