''' <summary>
''' Computes flow velocity in a round pipe with Manning's equation in US customary form, taking
''' diameter, slope and roughness from text boxes and a fill depth from radio buttons. Each
''' TextChanged handler re-parses its box into shared fields, and the Calculate button reads only
''' those parsed values, so a box counts as valid only after its text has changed to a number. Save
''' writes title, unit system, fill choice, the three inputs and the result as seven lines. Open
''' reads them back in that order, and its text assignments fire the same TextChanged handlers.
''' </summary>
Public Class frmRndPipeV
    ''' <summary>
    ''' Each input keeps its raw text, a flag for whether it parsed as a Double, and the parsed
    ''' value; the flag stays False until the box's text first changes.
    ''' </summary>
    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    ''' <summary>
    ''' Hydraulic radius in feet, set by the Calculate button before the velocity formula uses it.
    ''' </summary>
    Dim dblInputR As Double
    Dim dblOutputV As Double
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
        'Validate for correct inputs
        If (blnInputD And blnInputn And blnInputS) = True Then

            ' Works on a copy so the unit conversion never overwrites the parsed diameter.
            Dim dblD As Double = dblInputD

            'Adjust units for metric
            If cbxMetric.Checked = True Then
                ' Metric diameters are taken as millimetres; one millimetre is 0.03937007874
                ' inches.
                dblD = dblInputD * 0.03937007874 'convert to inches
            End If

            'calculate radius
            If rbtnFull.Checked = True Then
                ' Dividing the diameter in inches by 12 gives feet, and a full pipe's hydraulic
                ' radius is a quarter of its diameter; e.g. D = 12 gives R = 0.25 ft, and with n =
                ' 0.013 and S = 0.01 the velocity is 114.31 × 0.397 × 0.1 ≈ 4.537 ft/s.
                dblInputR = (0.25 * (dblD / 12))
            ElseIf rbtnThreeFourths.Checked = True Then
                ' At three-quarters depth the hydraulic radius is taken as 0.302 times the
                ' diameter in feet.
                dblInputR = (0.302 * (dblD / 12))
            ElseIf rbtnHalf.Checked = True Then
                ' A half-full pipe has the same hydraulic radius as a full one, D/4, so both give
                ' the same velocity.
                dblInputR = (0.25 * (dblD / 12))
            Else
                ' With no fill depth chosen the result is blanked and nothing is computed.
                lblOutput.Text = ""
                Exit Sub
            End If

            'Calculate velocity
            dblOutputV = (1.486 / dblInputn) * (dblInputR ^ (2 / 3)) * (dblInputS ^ 0.5)

            'Adjust units for metric
            If cbxMetric.Checked = True Then
                ' The formula yields feet per second; multiplying by 0.3048 gives metres per
                ' second for metric input.
                dblOutputV = dblOutputV * 0.3048
            End If

            'Display Output
            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        Dim strWriter As System.IO.StreamWriter
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            strWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            strWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strWriter.WriteLine("Metric")
            Else
                strWriter.WriteLine("English")
            End If
            If rbtnFull.Checked = True Then
                strWriter.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked = True Then
                strWriter.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked = True Then
                strWriter.WriteLine("Half")
            Else
                ' An empty line keeps the seven-line layout when no fill depth is chosen, so Open
                ' still finds the inputs in place.
                strWriter.WriteLine("")
            End If
            strWriter.WriteLine(txtbxD.Text)
            strWriter.WriteLine(txtbxS.Text)
            strWriter.WriteLine(txtbxn.Text)
            strWriter.WriteLine(lblOutput.Text)
            strWriter.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        Dim strReader As System.IO.StreamReader
        Dim strInput As String


        ' The reads must follow the order Save writes; if the file has fewer lines, ReadLine
        ' returns Nothing for the missing ones.
        If result = Windows.Forms.DialogResult.OK Then
            ' read the text file
            strReader = New System.IO.StreamReader(dlgOpen.FileName)
            ' ask for next line and set it to textbox input
            txtbxTitle.Text = strReader.ReadLine()
            'read next line
            strMetric = strReader.ReadLine()
            ' Any value other than "Metric", including an empty line, selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' read next line
            strInput = strReader.ReadLine()
            ' An unrecognised fill word leaves the current radio button selection as it is.
            If strInput = "Full" Then
                rbtnFull.Checked = True
            ElseIf strInput = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf strInput = "Half" Then
                rbtnHalf.Checked = True
            End If
            ' read next line
            txtbxD.Text = strReader.ReadLine()
            ' When the loaded text differs from the current text, assigning it raises TextChanged,
            ' which re-parses the value so Calculate can use it at once.
            txtbxS.Text = strReader.ReadLine()
            txtbxn.Text = strReader.ReadLine()
            lblOutput.Text = strReader.ReadLine()
            ' close file
            strReader.Close()
        End If
    End Sub
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The metric check box is left as it is; emptying the input boxes leaves all three parse
        ' flags False.
        txtbxTitle.Text = ""
        rbtnFull.Checked = False
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        txtbxD.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutput.Text = "" 'Clear output box
    End Sub
End Class
