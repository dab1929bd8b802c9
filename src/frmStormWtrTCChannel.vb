' Computes a value from two typed numbers L and V as L / (V * 60) and shows it to three decimals.
' Each input box's TextChanged handler re-parses its text into a value and a success flag, which
' the Calculate handler checks before computing. Save writes title, unit marker, both raw inputs
' and the shown result as five lines, and Open reads them back in that same order. The menu items
' close or print the form, open other forms and start the Windows calculator.
Option Explicit On
Option Strict On

Public Class frmStormWtrTCChannel
    ''' <summary>
    ''' Each input has a raw string, a parse-success flag and the parsed value, all refreshed on
    ''' every edit of its box.
    ''' </summary>
    Private strInputL As String
    Private blnInputL As Boolean
    Private dblInputL As Double
    Private strInputV As String
    Private blnInputV As Boolean
    Private dblInputV As Double
    Private dblOutputTC As Double
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Both flags must be true, or the label keeps its previous text; a V of 0 still parses and
        ' gives an infinite or NaN result rather than an error.
        If blnInputL = True And blnInputV = True Then
            ' For example, L = 600 and V = 2 give 600 / 120 = 5, shown as "5.000".
            dblOutputTC = dblInputL / (dblInputV * 60)
            lblOutput.Text = FormatNumber(CStr(dblOutputTC), 3)
        End If
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        ' On failure TryParse sets the value to 0 and the flag to False, so Calculate does
        ' nothing.
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub txtbxV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV.TextChanged
        strInputV = txtbxV.Text
        blnInputV = Double.TryParse(strInputV, dblInputV)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' Displays a SaveFileDialog so the user can save a Log
        ' Create a stream writer, and write transaction data to file and then close the file.

        Dim Dlgqry As DialogResult = dlgSave.ShowDialog
        If Dlgqry = Windows.Forms.DialogResult.OK Then

            ' Open the selected file to write.
            Dim writer As System.IO.StreamWriter

            ' False overwrites any existing file instead of appending.
            writer = New System.IO.StreamWriter(dlgSave.FileName, False)

            ' Write data to file or log
            writer.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            ' The raw box text is saved, so unparsable input is stored as typed.
            writer.WriteLine(txtbxL.Text)
            writer.WriteLine(txtbxV.Text)
            writer.WriteLine(lblOutput.Text)

            writer.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        ' Displays an OpenFileDialog so the user can open a Log 
        ' Create a stream reader, and read transaction data and then close the file.

        Dim Dlgqry As DialogResult = dlgOpen.ShowDialog
        If Dlgqry = Windows.Forms.DialogResult.OK Then

            ' Open the selected file to read.
            Dim reader As System.IO.StreamReader
            reader = New System.IO.StreamReader(dlgOpen.FileName)

            ' Read data from file or log
            txtbxTitle.Text = reader.ReadLine
            ' Any second line other than exactly "Metric" unchecks the box.
            strMetric = reader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting Text raises TextChanged, so the loaded values are re-parsed and Calculate
            ' can use them.
            txtbxL.Text = reader.ReadLine
            txtbxV.Text = reader.ReadLine
            ' The saved result is restored as text, not recalculated.
            lblOutput.Text = reader.ReadLine

            reader.Close()

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        Dim frmReferencesNew As New frmReferences
        frmReferencesNew.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversionNew As New frmUnitConversion
        frmUnitConversionNew.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes re-parses them as failures, blocking Calculate until new numbers are
        ' typed.
        txtbxL.Text = ""
        txtbxV.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
