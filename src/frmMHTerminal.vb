' Computes velocity head from a velocity typed into a Windows form and lets the user save, load,
' print or clear the entries. Each edit to the velocity box re-parses it into shared fields, and
' the Calculate button reads those fields instead of the text. Metric input is turned into feet
' per second, run through the English formula, and the result is turned back into metres. Saved
' files hold four lines in a fixed order, and opening a file reads them back in that same order.
Imports System.IO

Public Class frmMHTerminal

    Private strInputV1 As String
    ''' <summary>
    ''' True only when the velocity text parsed as a number. It starts False, so Calculate does
    ''' nothing until valid text is entered.
    ''' </summary>
    Private blnInputV1 As Boolean
    Private dblInputV1 As Double

    Private dblOutputH As Double

    Private strMetric As String

    Private Sub txtbxV1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged

        strInputV1 = txtbxV1.Text()
        ' Empty or non-numeric text sets the flag False and dblInputV1 to 0.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)

    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' With invalid input the label keeps its previous result.
        If blnInputV1 = True Then
            Dim dblV As Double = dblInputV1
            If cbxMetric.Checked = True Then
                'convert input to English
                dblV *= 3.28084
            End If

            'velocity head formula converted to English
            dblOutputH = (dblV ^ 2) / (2 * 32.2)  'or 64.4

            If cbxMetric.Checked = True Then
                'convert output to Metric
                dblOutputH *= 0.3048
            End If

            ' The string is read back as a number and shown with three decimals.
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim rst As DialogResult = dlgSave.ShowDialog()
        'declare the file and file name
        If rst = Windows.Forms.DialogResult.OK Then

            'create a stream writer object
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)

            'save the info from the controls
            objWriter.WriteLine(txtbxTitle.Text)
            ' The file holds four lines: title, unit word, velocity text and output text.
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxV1.Text)
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()


        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim rst As DialogResult = dlgOpen.ShowDialog()
        'declare the file and file name
        If rst = Windows.Forms.DialogResult.OK Then

            'create a stream reader object
            Dim objReader As New StreamReader(dlgOpen.FileName)

            'load the info into the controls
            txtbxTitle.Text = objReader.ReadLine()
            strMetric = objReader.ReadLine()
            ' Any unit line other than "Metric" loads as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting this text raises TextChanged, so the loaded velocity is parsed again.
            txtbxV1.Text = objReader.ReadLine()
            ' The stored result is shown as saved and is not recalculated.
            lblOutput.Text = objReader.ReadLine()

            objReader.Close()


        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frm As New frmReferences()

        ' Passing Me makes the new window owned by this form without blocking it.
        frm.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion()

        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing this box raises TextChanged and resets the valid flag, while the Metric
        ' checkbox keeps its state.
        txtbxV1.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
