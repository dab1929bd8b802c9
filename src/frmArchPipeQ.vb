' Manning-style flow calculator form: four text boxes feed cached parse results through their
' TextChanged handlers, and btnCalculate_Click turns those cached values into flows in two units
' only when all four parsed. The fill radio buttons pick coefficient pairs and cbxMetric scales
' inputs and outputs. The menu saves and reloads the same eight-line text layout, prints the form,
' and opens helper forms or external files. Because loading and clearing assign text box text,
' they drive the same TextChanged handlers and so refresh the parse flags.
Imports System.IO

Public Class frmArchPipeQ

    ''' <summary>
    ''' Each input keeps its raw text, whether the last TryParse succeeded, and the parsed number.
    ''' Flags start False, so Calculate stays idle until every box has held a number.
    ''' </summary>
    Private strInputD As String
    Private blnInputD As Boolean
    Private dblInputD As Double

    Private strInputS As String
    Private blnInputS As Boolean
    Private dblInputS As Double

    Private strInputn As String
    Private blnInputn As Boolean
    Private dblInputn As Double

    Private strInputB As String
    Private blnInputB As Boolean
    Private dblInputB As Double

    Private dblInputR As Double
    Private dblInputA As Double

    Private dblOutputQ As Double
    Private dblOutputQgpm As Double

    Private strMetric As String

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text

        ' TryParse sets dblInputD to 0 on failure, so the flag, not the number, decides whether
        ' Calculate runs.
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

        ' All four flags must be True. An empty or non-numeric box leaves the previous results on
        ' screen.
        If (blnInputD = True) And (blnInputB = True) And (blnInputn = True) And (blnInputS = True) Then

            ' D and B are parsed again because the metric branch below overwrites them in place.
            ' Without this, each extra click with metric checked would multiply them by
            ' 0.03937007874 again.
            Double.TryParse(strInputD, dblInputD)
            Double.TryParse(strInputB, dblInputB)

            If cbxMetric.Checked = True Then
                dblInputD = dblInputD * 0.03937007874
                dblInputB = dblInputB * 0.03937007874
            End If

            ' If no fill option is checked, nothing is calculated and the outputs keep what they
            ' showed before.
            If rbtnFull.Checked = True Then
                ' Example with dblInputD = dblInputB = 24 and Full checked: R = 0.299 × 2 = 0.598,
                ' A = 0.788 × 2 × 2 = 3.152.
                dblInputR = 0.299 * (dblInputD / 12)    'Using 12 to get ft
                dblInputA = 0.788 * (dblInputD / 12 * (dblInputB / 12))
            ElseIf rbtnThreeFourths.Checked = True Then
                dblInputR = 0.364 * (dblInputD / 12)
                dblInputA = 0.662 * (dblInputD / 12 * (dblInputB / 12))
            ElseIf rbtnHalf.Checked = True Then
                dblInputR = 0.312 * (dblInputD / 12)
                dblInputA = 0.451 * (dblInputD / 12 * (dblInputB / 12))
            Else
                Exit Sub
            End If

            ' Q = 1.486·A/n·R^(2/3)·S^0.5. With the example above, n = 0.013 and S = 0.01, this
            ' gives 1.486 × 3.152 / 0.013 × 0.7097 × 0.1 ≈ 25.57. A zero n yields Infinity or NaN
            ' rather than an exception.
            dblOutputQ = (1.486 * dblInputA) / dblInputn * dblInputR ^ (2 / 3) * dblInputS ^ 0.5
            ' The gpm value is derived from Q before any metric scaling, so both outputs start
            ' from the same flow.
            dblOutputQgpm = dblOutputQ * 448.8311753

            If cbxMetric.Checked = True Then
                dblOutputQ = dblOutputQ * 0.028316847
                ' Scales the already-converted gpm figure, not the scaled Q, so the two metric
                ' outputs come from separate factor chains.
                dblOutputQgpm = dblOutputQgpm * 0.0630902 * 60
            End If

            'Output
            lblOutputCFS.Text = FormatNumber(dblOutputQ.ToString, 3)
            lblOutputGPM.Text = FormatNumber(dblOutputQgpm.ToString, 3)

        Else
            'Do Nothing
        End If

    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text

        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the client area, so the menu strip and title bar are excluded.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim results As DialogResult
        'Display the dialog to the user
        results = dlgSave.ShowDialog()
        'Process the user's choice.
        If results = DialogResult.OK Then ' The user clicked OK

            ' False means overwrite. The eight lines written here must stay in the same order that
            ' the Open handler reads them back.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If

            If rbtnFull.Checked = True Then
                objWriter.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked = True Then
                objWriter.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked = True Then
                objWriter.WriteLine("Half")
            Else
                ' An empty line keeps the line count fixed when no fill option is chosen.
                objWriter.WriteLine("")
            End If

            objWriter.WriteLine(txtbxD.Text)
            objWriter.WriteLine(txtbxB.Text)
            objWriter.WriteLine(txtbxS.Text)
            objWriter.WriteLine(txtbxn.Text)
            objWriter.WriteLine(lblOutputCFS.Text)
            objWriter.WriteLine(lblOutputGPM.Text)
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim results As DialogResult

        'Display the dialog to the user
        results = dlgOpen.ShowDialog()

        If results = DialogResult.OK Then ' The user clicked OK
            Dim objReader As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine()
            strMetric = objReader.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            Dim strRadioButton As String
            strRadioButton = objReader.ReadLine()
            ' Unknown or empty fill text leaves the radio buttons as they were before loading.
            If strRadioButton = "Full" Then
                rbtnFull.Checked = True
            ElseIf strRadioButton = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf strRadioButton = "Half" Then
                rbtnHalf.Checked = True
            End If
            ' Assigning text fires the TextChanged handlers, so the parse flags match the loaded
            ' values.
            txtbxD.Text = objReader.ReadLine()
            txtbxB.Text = objReader.ReadLine()
            txtbxS.Text = objReader.ReadLine()
            txtbxn.Text = objReader.ReadLine()
            ' Results are restored as saved text, not recomputed, so they may not match the inputs
            ' if the file was edited.
            lblOutputCFS.Text = objReader.ReadLine()
            lblOutputGPM.Text = objReader.ReadLine()
            objReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim objReferences As New frmReferences
        objReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objUnitConversion As New frmUnitConversion
        objUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Both launches rely on fixed absolute paths and on the shell's file association.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes their TryParse calls fail, so Calculate does nothing until new
        ' numbers are entered. cbxMetric is left as it is.
        txtbxTitle.Text = ""
        rbtnFull.Checked = False
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        txtbxD.Text = ""
        txtbxB.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputCFS.Text = ""
        lblOutputGPM.Text = ""
    End Sub

End Class
