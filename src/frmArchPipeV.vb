''' <summary>
''' Computes the flow velocity of a partly full arch pipe from Manning's equation, V = (1.486 / n) ·
''' R^(2/3) · S^(1/2). Each input text box's TextChanged handler parses its text into the shared
''' fields, setting a value and a validity flag, and the Calculate button reads only those fields.
''' The hydraulic radius R is a fixed ratio of the diameter in feet, with the ratio chosen by the
''' fill radio button. Save and Open write and read one fixed eight-line layout, and loading the
''' text boxes re-fires their parsers. The remaining menu items close or print the form, or open
''' helper forms and external files.
''' </summary>
Public Class frmArchPipeV
    '---General Variables---
    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputB As String
    Dim blnInputB As Boolean
    Dim dblInputB As Double
    Dim dblInputR As Double
    Dim dblOutputV As Double
    Dim strMetric As String '---USED TO READ VARIABLE WHEN OPENING FILES

    ''' <summary>
    ''' Runs on every edit. On empty or non-numeric text, TryParse returns False and sets the value
    ''' to 0, so Calculate refuses to run until the text parses again.
    ''' </summary>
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
        ' All four flags must be True, or the click does nothing and shows no message.
        If blnInputD = True And blnInputB = True And blnInputn = True And blnInputS = True Then
            Dim dblD As Double = dblInputD
            ' In metric mode the entries are taken as millimetres and scaled by 1/25.4 to inches.
            ' The division by 12 below then gives feet, the unit the 1.486 constant expects.
            If cbxMetric.Checked = True Then
                dblD = dblD * 0.03937007874
                dblInputB = dblInputB * 0.03937007874
            End If
            ' Example: D = 36 with Full selected gives R = 0.299 × 3 = 0.897 ft. With n = 0.013
            ' and S = 0.01, V ≈ 114.31 × 0.930 × 0.1 ≈ 10.63.
            If rbtnFull.Checked = True Then
                dblInputR = 0.299 * (dblD / 12)
            ElseIf rbtnThreeFourths.Checked = True Then
                dblInputR = 0.364 * (dblD / 12)
            ElseIf rbtnHalf.Checked = True Then
                dblInputR = 0.312 * (dblD / 12)
            Else
                ' If no fill option is selected, the method leaves without touching the output
                ' label, so any earlier result stays on screen.
                Exit Sub
            End If
            dblOutputV = (1.486 / dblInputn) * dblInputR ^ (2 / 3) * dblInputS ^ (1 / 2)
            If cbxMetric.Checked = True Then
                ' Turns the result from feet per second into metres per second for metric mode.
                dblOutputV = dblOutputV * 0.3048
            End If
            ' Rounds the displayed value to three decimals. The field dblOutputV keeps full
            ' precision.
            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)
        End If
    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    'Close

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        '---Print
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    'Print

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        '---Save File Variables
        Dim dlgBox As DialogResult = dlgSave.ShowDialog
        Dim strOutput As System.IO.StreamWriter
        If dlgBox = Windows.Forms.DialogResult.OK Then
            ' False makes the writer overwrite any existing file. The write order here (title,
            ' unit, fill, D, B, S, n, result) must match the read order in the Open handler.
            strOutput = New System.IO.StreamWriter(dlgSave.FileName, False)
            strOutput.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strOutput.WriteLine("Metric")
            Else
                strOutput.WriteLine("English")
            End If
            If rbtnFull.Checked = True Then
                strOutput.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked = True Then
                strOutput.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked = True Then
                strOutput.WriteLine("Half")
            Else
                ' Writes an empty line when no fill option is chosen, so the later lines keep
                ' their positions.
                strOutput.WriteLine("")
            End If
            strOutput.WriteLine(txtbxD.Text)
            strOutput.WriteLine(txtbxB.Text)
            strOutput.WriteLine(txtbxS.Text)
            strOutput.WriteLine(txtbxn.Text)
            strOutput.WriteLine(lblOutput.Text)
            strOutput.Close()
        End If
    End Sub
    'Save

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '---Open Variables
        Dim dlgBox As DialogResult = dlgOpen.ShowDialog
        Dim strTemp As String
        Dim strInput As System.IO.StreamReader
        If dlgBox = Windows.Forms.DialogResult.OK Then
            strInput = New System.IO.StreamReader(dlgOpen.FileName)
            ' Lines are read in the same order Save writes them. At end of file ReadLine returns
            ' Nothing, so a short file leaves later fields empty.
            txtbxTitle.Text = strInput.ReadLine
            strMetric = strInput.ReadLine
            ' Any text other than exactly "Metric" unchecks the box.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            strTemp = strInput.ReadLine
            ' An empty or unknown fill value leaves the radio buttons as they were.
            If strTemp = "Full" Then
                rbtnFull.Checked = True
            ElseIf strTemp = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf strTemp = "Half" Then
                rbtnHalf.Checked = True
            End If

            ' Setting each Text fires that box's TextChanged handler, which refreshes the parsed
            ' value and flag used by Calculate.
            txtbxD.Text = strInput.ReadLine
            txtbxB.Text = strInput.ReadLine
            txtbxS.Text = strInput.ReadLine
            txtbxn.Text = strInput.ReadLine
            lblOutput.Text = strInput.ReadLine
            strInput.Close()
        End If
    End Sub
    'Open

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim objfrmReferences As New frmReferences
        ' Passing Me makes the new form owned by this one while still modeless.
        objfrmReferences.Show(Me)
    End Sub
    'References

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objfrmUnitConversion As New frmUnitConversion
        objfrmUnitConversion.Show(Me)
    End Sub
    'Conversions

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the program at this fixed path. The call throws if the file is not there.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    'Calculator

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Opens this fixed file path with its associated application.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub
    'Tables


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the input boxes fires their TextChanged handlers, which clear the validity
        ' flags. The metric checkbox is not reset.
        txtbxTitle.Text = ""
        rbtnFull.Checked = False
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        txtbxD.Text = ""
        txtbxB.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutput.Text = ""
    End Sub
    'Clear
End Class
