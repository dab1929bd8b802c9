''' <summary>
''' Computes the flow of a round pipe by Manning's formula from a diameter, slope, roughness n and a
''' fill option, and shows it in cubic feet per second and gallons per minute, or in metric units
''' when the metric box is checked. The three TextChanged handlers parse each input as it is typed
''' into a value and a validity flag. The Calculate handler reads only those fields, so every input
''' must pass through its text box event. Save and Open write and read the same seven-line text
''' layout, and loading sets the text boxes, which re-runs the parsing so Calculate works straight
''' after an open.
''' </summary>
Public Class frmRndPipeQ
    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double

    Dim dblInputR As Double
    Dim dblInputA As Double

    Dim dblOutputQ As Double
    Dim dblOutputQgpm As Double
    Dim strMetric As String

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any of the three inputs failed to parse, the click does nothing and the output labels
        ' keep whatever they showed before.
        If blnInputD = True And blnInputn = True And blnInputS = True Then
            ' Re-parsing restores the raw diameter before the mm conversion below, so repeated
            ' clicks in metric mode do not shrink D again each time.
            Double.TryParse(strInputD, dblInputD)
            If cbxMetric.Checked Then
                dblInputD = dblInputD * 0.03937007874  'mm to in
            End If
            ' R and A are ratios times D in feet. If no fill option is checked, nothing is
            ' calculated and the outputs are cleared.
            If rbtnFull.Checked Then
                dblInputR = 0.25 * (dblInputD / 12#)
                dblInputA = 0.785 * ((dblInputD / 12#) ^ 2)
            ElseIf rbtnThreeFourths.Checked Then
                dblInputR = 0.302 * (dblInputD / 12#)
                dblInputA = 0.632 * ((dblInputD / 12#) ^ 2)
            ElseIf rbtnHalf.Checked Then
                dblInputR = 0.25 * (dblInputD / 12#)
                dblInputA = 0.393 * ((dblInputD / 12#) ^ 2)
            Else
                lblOutputCFS.Text = ""
                lblOutputGPM.Text = ""
                Exit Sub
            End If
            ' Example: D = 12 in, Full, n = 0.013, S = 0.01 gives R = 0.25 and A = 0.785, so Q =
            ' 1.486 × 0.785 / 0.013 × 0.3969 × 0.1, which is about 3.561.
            dblOutputQ = 1.486 * dblInputA / dblInputn * (dblInputR ^ (2 / 3)) * (dblInputS ^ (1 / 2))
            ' The factor turns the cfs result into the gallons-per-minute figure, so the example
            ' above shows about 1598.
            dblOutputQgpm = dblOutputQ * 448.8311753
            If cbxMetric.Checked Then
                dblOutputQ = dblOutputQ * 0.028316847     'm^3/s 
                dblOutputQgpm = dblOutputQgpm * 0.0630902 * 60 'l/m
            End If

            ' The value is turned into a string and back through FormatNumber, which rounds the
            ' display to three decimals.
            lblOutputCFS.Text = FormatNumber(dblOutputQ.ToString, 3)
            lblOutputGPM.Text = FormatNumber(dblOutputQgpm.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult
        Dim writer As System.IO.StreamWriter

        result = dlgSave.ShowDialog() 'show the dialog
        If result = Windows.Forms.DialogResult.OK Then 'test result
            ' Passing False means an existing file of the same name is overwritten rather than
            ' appended to.
            writer = New System.IO.StreamWriter(dlgSave.FileName, False) 'open the file
            ' The file layout is fixed at seven lines: title, unit system, fill option, D, S, n,
            ' then the two outputs. The Open handler reads them back in this same order.
            writer.WriteLine(txtbxTitle.Text) 'write the title to the file
            If cbxMetric.Checked Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If

            If rbtnFull.Checked Then
                writer.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked Then
                writer.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked Then
                writer.WriteLine("Half")
            Else
                ' An empty line keeps the later values at their fixed line positions when no fill
                ' option is selected.
                writer.WriteLine("")
            End If

            writer.WriteLine(txtbxD.Text)
            writer.WriteLine(txtbxS.Text)
            writer.WriteLine(txtbxn.Text)
            writer.WriteLine(lblOutputCFS.Text)
            writer.WriteLine(lblOutputGPM.Text)
            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult
        Dim reader As System.IO.StreamReader
        Dim line As String

        result = dlgOpen.ShowDialog() 'show the dialog
        If result = Windows.Forms.DialogResult.OK Then 'test result
            reader = New System.IO.StreamReader(dlgOpen.FileName) 'open the file
            txtbxTitle.Text = reader.ReadLine() 'read the first line of the file
            strMetric = reader.ReadLine() 'read the second line of data
            ' Any second line other than exactly "Metric" switches the form to English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            line = reader.ReadLine() 'read the third line of data
            ' An unrecognised fill line leaves the option buttons as they already were.
            If line = "Full" Then
                rbtnFull.Checked = True
            ElseIf line = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf line = "Half" Then
                rbtnHalf.Checked = True
            End If

            ' Setting these texts fires the TextChanged handlers, which update the parsed values
            ' and flags used by Calculate.
            txtbxD.Text = reader.ReadLine()
            txtbxS.Text = reader.ReadLine()
            txtbxn.Text = reader.ReadLine()
            ' The outputs are restored as saved text, not recalculated, so they match the file
            ' even if the inputs were edited by hand.
            lblOutputCFS.Text = reader.ReadLine()
            lblOutputGPM.Text = reader.ReadLine()
            reader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frm As New frmReferences
        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the text boxes below makes the parses fail, so Calculate stays inactive until
        ' new values are entered; the metric checkbox is left as it is.
        rbtnFull.Checked = False
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        txtbxD.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputCFS.Text = ""
        lblOutputGPM.Text = ""
    End Sub
End Class
