Public Class frmChanneldTrapezoid

#Region "Global Variables"
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double

    Dim strInputs1 As String
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double

    Dim strInputs2 As String
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double

    Dim dblOutputd As Double

    Dim strMetric As String
#End Region

#Region "Text Boxes"

    Private Sub txtbxQ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text         'creating strInputQ from string in the txtbxQ
        ' This parse runs on every keystroke, so the flag and value always match the current text.
        ' Blank or partial text sets the flag to False.
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)           'if the string from strInputQ is a number, integer, double... then it becomes a number and it is put into the dblInputQ variable
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text         'creating strInputw from string in the txtbxw
        blnInputw = Double.TryParse(strInputw, dblInputw)           'if the string from strInputw is a number, integer, double... then it becomes a number and it is put into the dblInputw variable
    End Sub

    Private Sub txtbxs1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxs1.TextChanged
        strInputs1 = txtbxs1.Text         'creating strInputs1 from string in the txtbxs1
        blnInputs1 = Double.TryParse(strInputs1, dblInputs1)           'if the string from strInputs1 is a number, integer, double... then it becomes a number and it is put into the dblInputs1 variable
    End Sub

    Private Sub txtbxs2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged
        strInputs2 = txtbxs2.Text         'creating strInputs2 from string in the txtbxs2
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2)           'if the string from strInputs2 is a number, integer, double... then it becomes a number and it is put into the dblInputs2 variable
    End Sub

#End Region

#Region "Calculate, and Menu Strip Operations"

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input fails to parse, nothing happens and the label keeps the previous result.
        ' The flags stay False until each box has been typed into.
        If blnInputw = True And blnInputs1 = True And blnInputs2 = True And blnInputQ = True Then       'checks to see if the inputs are valid
            Dim dblQ As Double = dblInputQ
            Dim dblw As Double = dblInputw
            If cbxMetric.Checked = True Then        'checking if the metric checkbox is checked, if it is then the following code is used
                ' The formula uses g = 32.2 ft/s², so Q and w must be in English units. The slopes
                ' are ratios and need no conversion.
                dblQ = dblQ * 35.314666213       'convert inputs that are in m3/s to ft3/s
                dblw = dblw * 3.280839895           'convert inputs that are in m to ft
            End If
            ' Slopes are rise/run, so 1 over their mean is the horizontal run per unit rise. With
            ' Q=100, w=10 and s1=s2=1 this gives 0.81*(10000/(32.2*1*17.78))^0.27 - 10/30, about
            ' 1.420 ft. Both slopes at 0 make the divisor zero, and Double gives Infinity rather
            ' than an error.
            dblOutputd = (0.81 * (((dblQ ^ 2) / (32.2 * (1 / ((dblInputs1 + dblInputs2) / 2)) ^ 0.75 * dblw ^ 1.25)) ^ 0.27)) - (dblw / (30 * (1 / ((dblInputs1 + dblInputs2) / 2))))           'equation to solve for critical depth in trapezoid shaped channel using the FAA equation
            If cbxMetric.Checked = True Then        'checking if the metric checkbox is checked, if it is then the following code is used
                ' The result is in feet, so it is converted back to match the metric inputs.
                dblOutputd = dblOutputd * 0.3048      'convert output that is in ft to m
            End If
            lblOutput.Text = FormatNumber(dblOutputd.ToString, 3)           'displaying the outputs of the calculations with only 3 digits after the .
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)      'prints form to default printer 
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgSave.ShowDialog()       'displays a save file dialog
        If dlgResult = DialogResult.OK Then
            Dim objStreamWriter As IO.StreamWriter
            ' False overwrites any existing file rather than appending to it.
            objStreamWriter = New IO.StreamWriter(dlgSave.FileName, False)
            ' The line order here is the file format: title, units, s1, s2, w, Q, result. The open
            ' handler reads lines in this same order.
            objStreamWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objStreamWriter.WriteLine("Metric")
            Else
                objStreamWriter.WriteLine("English")
            End If
            objStreamWriter.WriteLine(txtbxs1.Text)
            objStreamWriter.WriteLine(txtbxs2.Text)
            objStreamWriter.WriteLine(txtbxw.Text)
            objStreamWriter.WriteLine(txtbxQ.Text)
            objStreamWriter.WriteLine(lblOutput.Text)
            objStreamWriter.Close()         'closes the file
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgOpen.ShowDialog()       'displays an open file dialog
        If dlgResult = DialogResult.OK Then
            Dim objStreamReader As IO.StreamReader
            objStreamReader = New IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objStreamReader.ReadLine()
            strMetric = objStreamReader.ReadLine()
            ' Any word other than exactly "Metric", including a missing line, loads as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting Text fires TextChanged, so the loaded values are parsed and ready for
            ' Calculate.
            txtbxs1.Text = objStreamReader.ReadLine()
            txtbxs2.Text = objStreamReader.ReadLine()
            txtbxw.Text = objStreamReader.ReadLine()
            txtbxQ.Text = objStreamReader.ReadLine()
            ' The saved result is shown as it was stored and is not recalculated from the loaded
            ' inputs.
            lblOutput.Text = objStreamReader.ReadLine()
            objStreamReader.Close()         'closes the file
        End If
    End Sub

#End Region

#Region "UI Coding"

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmReferences = New frmReferences()
        frmReferences.Show(Me)      'open new window
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion = New frmUnitConversion()
        frmUnitConversion.Show(Me)      'open new window
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")       'open calculator
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")       'open design coefficient tables PDF for flow
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing fires TextChanged, which resets every input flag to False. The metric checkbox
        ' keeps its state.
        txtbxTitle.Text = ""                'clears the text
        txtbxs1.Text = ""                'clears the text
        txtbxs2.Text = ""                'clears the text
        txtbxw.Text = ""                'clears the text
        txtbxQ.Text = ""                'clears the text
        lblOutput.Text = ""                'clears the text
    End Sub

#End Region

End Class
