' Computes a slope from user-entered values using the Manning-style relation S = (n·Q /
' (1.486·A·R^(2/3)))², for one of three fill levels chosen by radio button. Each text box's
' TextChanged handler keeps a string, a parsed Double and a parse-success flag in form fields, and
' the Calculate button reads that shared state. Menu handlers save and load the inputs and the
' shown result as an eight-line text file, print the form, and open helper forms or external
' files.
Imports System.IO
Public Class frmArchPipeS
#Region "Define Variables"
    Private strInputD As String
    Private blnInputD As Boolean
    Private dblInputD As Double

    Private strInputQ As String
    Private blnInputQ As Boolean
    Private dblInputQ As Double

    Private strInputn As String
    Private blnInputn As Boolean
    Private dblInputn As Double

    Private strInputB As String
    Private blnInputB As Boolean
    Private dblInputB As Double

    Private dblInputR As Double
    Private dblInputA As Double

    Private dblOutputS As Double

    Private strMetric As String
#End Region
#Region "Code to Capture Input"
    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        ' The flag stays False for empty or non-numeric text, so clearing a box or loading a blank
        ' line blocks calculation until valid text is entered.
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub
    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub
    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub
#End Region
#Region "Calculate"
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' All four flags must be True; otherwise nothing happens and the previous result stays in
        ' the label.
        If blnInputD And blnInputB And blnInputn And blnInputQ Then
            ' Re-parsing from the stored strings resets the values before the metric scaling
            ' below, so repeated clicks never compound the conversion. n is not re-parsed because
            ' it is never scaled.
            Double.TryParse(strInputD, dblInputD)
            Double.TryParse(strInputB, dblInputB)
            Double.TryParse(strInputQ, dblInputQ)
            If cbxMetric.Checked = True Then
                ' Converts the metric entries (D and B by inches per millimetre, Q by cubic feet
                ' per cubic metre) so the English constant 1.486 applies.
                dblInputD = dblInputD * 0.03937007874
                dblInputB = dblInputB * 0.03937007874
                dblInputQ = dblInputQ * 35.314666213
            End If
            ' If no fill level is selected, nothing is calculated.
            If rbtnFull.Checked Then
                ' D and B are divided by 12 before use. Example, Full with D=24 and B=36: R =
                ' 0.299·2 = 0.598 and A = 0.788·2·3 = 4.728.
                dblInputR = 0.299 * (dblInputD / 12)
                dblInputA = 0.788 * ((dblInputD / 12) * (dblInputB / 12))
            ElseIf rbtnThreeFourths.Checked Then
                dblInputR = 0.364 * (dblInputD / 12)
                dblInputA = 0.662 * ((dblInputD / 12) * (dblInputB / 12))
            ElseIf rbtnHalf.Checked Then
                dblInputR = 0.312 * (dblInputD / 12)
                dblInputA = 0.451 * ((dblInputD / 12) * (dblInputB / 12))
            Else
                Exit Sub
            End If

            ' Continuing the example with Q=10 and n=0.013: R^(2/3) ≈ 0.710, the denominator ≈
            ' 1.486·4.728·0.710 ≈ 4.987, so S ≈ (0.13/4.987)² ≈ 0.00068.
            dblOutputS = ((dblInputn * dblInputQ) / (1.486 * dblInputA * (dblInputR ^ (2 / 3)))) ^ 2

            ' The result is rounded to four decimal places for display, so the example shows
            ' 0.0007.
            lblOutputS.Text = FormatNumber(dblOutputS.ToString, 4)

        End If
    End Sub
#End Region
#Region "Code to Capture Input of Width"
    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub
#End Region
#Region "Code to Add File, Print, Save, and Report Items to Menu Strip of the Form"
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgrsltSave As DialogResult
        dlgrsltSave = dlgSave.ShowDialog
        If dlgrsltSave = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The line order written here must match the order
            ' read back in the open handler.
            Dim srOutput As New StreamWriter(dlgSave.FileName, False)
            srOutput.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                srOutput.WriteLine("Metric")
            Else
                srOutput.WriteLine("English")
            End If
            If rbtnFull.Checked = True Then
                srOutput.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked = True Then
                srOutput.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked = True Then
                srOutput.WriteLine("Half")
            Else
                ' An empty line keeps the file at eight lines, so the later fields still line up
                ' when read back.
                srOutput.WriteLine("")
            End If

            srOutput.WriteLine(txtbxD.Text)
            srOutput.WriteLine(txtbxB.Text)
            srOutput.WriteLine(txtbxQ.Text)
            srOutput.WriteLine(txtbxn.Text)
            srOutput.WriteLine(lblOutputS.Text)

            srOutput.Close()
        End If

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgrsltOpen As DialogResult
        Dim strAlternateFlowSetting As String
        dlgrsltOpen = dlgOpen.ShowDialog
        If dlgrsltOpen = Windows.Forms.DialogResult.OK Then
            ' Fields are read in the saved order: title, units, fill level, D, B, Q, n, result.
            Dim srInput As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = srInput.ReadLine
            strMetric = srInput.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                ' Any value other than "Metric", including a missing line, turns the metric option
                ' off.
                cbxMetric.Checked = False
            End If
            strAlternateFlowSetting = srInput.ReadLine
            If strAlternateFlowSetting = "Full" Then
                rbtnFull.Checked = True
            ElseIf strAlternateFlowSetting = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf strAlternateFlowSetting = "Half" Then
                rbtnHalf.Checked = True
            End If
            ' Assigning the text boxes fires their TextChanged handlers, which refreshes the
            ' parsed values and flags.
            txtbxD.Text = srInput.ReadLine
            txtbxB.Text = srInput.ReadLine
            txtbxQ.Text = srInput.ReadLine
            txtbxn.Text = srInput.ReadLine
            ' The saved result is shown as stored, not recalculated, so it can differ from the
            ' loaded inputs until Calculate is pressed.
            lblOutputS.Text = srInput.ReadLine

            srInput.Close()
        End If

    End Sub
    ' Code below calls to the frmReferences Sub
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the program at a fixed path in a separate process.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Opens a fixed PDF path through the shell's default handler for that file type.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub
#End Region
#Region "Code to Clear the Form of All Inputs and Outputs"
    ''' <summary>
    ''' The metric check box is not reset. Unchecking every fill level makes Calculate exit early
    ''' until one is chosen again.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        rbtnFull.Checked = False
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        txtbxD.Text = ""
        txtbxB.Text = ""
        txtbxQ.Text = ""
        txtbxn.Text = ""
        lblOutputS.Text = ""
    End Sub
#End Region
End Class
