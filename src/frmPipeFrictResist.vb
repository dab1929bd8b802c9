''' <summary>
''' Computes two pipe results from nine numeric text boxes, and can save, open, print and clear the
''' worksheet. Each input's TextChanged handler keeps three paired fields: its raw text, whether
''' that text parsed, and the parsed Double. btnCalculate_Click runs only when all nine parse flags
''' are true. In metric mode the calculation converts some parsed values in place to the units its
''' formulas use, converts the two results back, and then re-parses the stored strings so repeated
''' clicks start from the entered values. Save and open write and read the same fixed thirteen-line
''' order, and filling the boxes on open refreshes the parsed fields through the same TextChanged
''' handlers.
''' </summary>
Public Class frmPipeFrictResist
    ''' <summary>
    ''' Each input has a triple of fields: the last text seen, whether it parsed, and the parsed
    ''' value; the value only matters while the flag is true.
    ''' </summary>
    Dim strInputA As String, blnInputA As Boolean, dblInputA As Double
    Dim strInputfc As String, blnInputfc As Boolean, dblInputfc As Double
    Dim strInputCs As String, blnInputCs As Boolean, dblInputCs As Double
    Dim strInputw As String, blnInputw As Boolean, dblInputw As Double
    Dim strInputR As String, blnInputR As Boolean, dblInputR As Double
    Dim strInputH As String, blnInputH As Boolean, dblInputH As Double
    Dim strInputfp As String, blnInputfp As Boolean, dblInputfp As Double
    Dim strInputAngle As String, blnInputAngle As Boolean, dblInputAngle As Double
    Dim strInputD As String, blnInputD As Boolean, dblInputD As Double
    ''' <summary>
    ''' Results of the last calculation, held in the unit system shown on screen once the metric
    ''' conversion back has run.
    ''' </summary>
    Dim dblOutputf As Double
    Dim dblOutputs As Double

    ''' <summary>
    ''' Holds the unit line read from an opened file.
    ''' </summary>
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any of the nine inputs is empty or not a number, the click does nothing and the
        ' previous results stay shown.
        If blnInputA = True And blnInputfc = True And blnInputCs = True And blnInputw = True And blnInputR = True And blnInputH = True And blnInputfp = True And blnInputAngle = True And blnInputD = True Then

            ' Metric entries are converted in place to the English units the formulas use: A and H
            ' go from meters to feet, and D goes from millimeters to inches. fc, R, fp and the
            ' angle are used as entered; for example, H = 2 becomes about 6.562.
            If cbxMetric.Checked = True Then
                dblInputA = dblInputA * 3.280839893
                dblInputCs = dblInputCs * 0.020885434304149134
                dblInputw = dblInputw * 0.06242796
                dblInputH = dblInputH * 3.280839895
                dblInputD = dblInputD * 0.03937007874
            End If

            ' D is in inches at this point in both modes and becomes feet here, e.g. 300 mm gives
            ' 11.811 in, which gives about 0.984 ft.
            dblInputD = dblInputD / 12

            ' 0.01745329252 converts degrees to radians before Math.Tan, and 3.1416 stands in for
            ' pi.
            dblOutputf = dblInputA * dblInputfc * dblInputCs + 3.1416 * dblInputw * dblInputR * dblInputH * dblInputD * Math.Tan(dblInputAngle * 0.01745329252 * dblInputfp)
            ' The first term multiplies by tan(45 + angle/2) squared; for an angle of 30 that is
            ' tan(60°)^2, about 3.0. The second term uses the same tangent.
            dblOutputs = dblInputw * (dblInputH + dblInputD / 2) * (Math.Tan((45 + dblInputAngle / 2) * 0.01745329252)) ^ 2 + 2 * dblInputCs * (Math.Tan((45 + dblInputAngle / 2) * 0.01745329252)) ^ 2 ^ 0.5

            ' Results are converted back to metric so they match the units of the entered values.
            If cbxMetric.Checked = True Then
                dblOutputf = dblOutputf * 14.593902887139107
                dblOutputs = dblOutputs * 47.88025881607319
            End If

            ' FormatNumber rounds each result to three decimals for display.
            lblOutput.Text = FormatNumber(dblOutputf.ToString, 3)
            lblOutputs.Text = FormatNumber(dblOutputs.ToString, 3)

            'restores the entered values for the next calculation
            Double.TryParse(strInputA, dblInputA)
            ' Without this re-parse, a second click would apply the metric and inch conversions
            ' again to already converted values. fc, R, fp and the angle are not re-parsed because
            ' the calculation never changes them.
            Double.TryParse(strInputCs, dblInputCs)
            Double.TryParse(strInputw, dblInputw)
            Double.TryParse(strInputH, dblInputH)
            Double.TryParse(strInputD, dblInputD)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Closes Form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Prints form
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dirResult1 As DialogResult
        dirResult1 = dlgSave.ShowDialog
        If dirResult1 = Windows.Forms.DialogResult.OK Then
            ' False means an existing file at the chosen path is overwritten rather than appended
            ' to.
            Const ForAppending As Boolean = False

            'creates a StreamWriter object to save the file
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, ForAppending)

            'writes the elements to the file
            objWriter.WriteLine(txtbxTitle.Text)
            ' The unit line lets the open handler restore the checkbox. The order of every line
            ' written here must match the open handler's reads exactly.
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxA.Text)
            objWriter.WriteLine(txtbxfc.Text)
            objWriter.WriteLine(txtbxCs.Text)
            objWriter.WriteLine(txtbxw.Text)
            objWriter.WriteLine(txtbxR.Text)
            objWriter.WriteLine(txtbxH.Text)
            objWriter.WriteLine(txtbxfp.Text)
            objWriter.WriteLine(txtbxAngle.Text)
            objWriter.WriteLine(txtbxD.Text)
            objWriter.WriteLine(lblOutput.Text)
            objWriter.WriteLine(lblOutputs.Text)

            'closes the file
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'makes sure user clicks OK in the dialog box
        Dim dirResult As DialogResult


        'makes the dialog box appear
        dirResult = dlgOpen.ShowDialog

        'tests if OK button was clicked
        If dirResult = Windows.Forms.DialogResult.OK Then

            'creates a StreamReader object
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)


            txtbxTitle.Text = objReader.ReadLine
            strMetric = objReader.ReadLine
            ' Only the exact text "Metric" checks the box, so any other line, including a missing
            ' one, selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting each text box fires its TextChanged handler, which re-parses the value, so
            ' loaded inputs are ready for btnCalculate_Click. The two outputs are restored as
            ' saved text, not recalculated.
            txtbxA.Text = objReader.ReadLine
            txtbxfc.Text = objReader.ReadLine
            txtbxCs.Text = objReader.ReadLine
            txtbxw.Text = objReader.ReadLine
            txtbxR.Text = objReader.ReadLine
            txtbxH.Text = objReader.ReadLine
            txtbxfp.Text = objReader.ReadLine
            txtbxAngle.Text = objReader.ReadLine
            txtbxD.Text = objReader.ReadLine
            lblOutput.Text = objReader.ReadLine
            lblOutputs.Text = objReader.ReadLine

            'closes sreamreader object
            objReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit, including the ones made by open and clear, so the three fields always
    ''' track the box. A failed parse sets the flag false, and TryParse sets the value to zero.
    ''' </summary>
    Private Sub txtbxA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub txtbxfc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged
        strInputfc = txtbxfc.Text
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)
    End Sub

    Private Sub txtbxCs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCs.TextChanged
        strInputCs = txtbxCs.Text
        blnInputCs = Double.TryParse(strInputCs, dblInputCs)
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub

    Private Sub txtbxfp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxfp.TextChanged
        strInputfp = txtbxfp.Text
        blnInputfp = Double.TryParse(strInputfp, dblInputfp)
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Opens Reference form
        Dim newForm As frmReferences = New frmReferences()
        ' Passing Me as owner opens the form modeless and owned by this one.
        newForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Opens Unit Conversion form
        Dim newForm As frmUnitConversion = New frmUnitConversion()
        newForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Opens calculator
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clears the form values
        txtbxTitle.Text = ""
        ' Emptying the nine input boxes fires their TextChanged handlers, which clear the parse
        ' flags, so Calculate does nothing until new values are typed.
        txtbxA.Text = ""
        txtbxfc.Text = ""
        txtbxCs.Text = ""
        txtbxw.Text = ""
        txtbxR.Text = ""
        txtbxH.Text = ""
        txtbxfp.Text = ""
        txtbxAngle.Text = ""
        txtbxD.Text = ""
        lblOutput.Text = ""
        lblOutputs.Text = ""
    End Sub
End Class
