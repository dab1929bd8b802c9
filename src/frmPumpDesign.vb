' A pump-sizing form: every edit to the five input boxes re-parses that box into a cached number
' and a success flag, and the Calculate button reads only these cached values. The calculation
' uses a gallons-per-minute formula when head, GPM and both efficiencies are valid, and otherwise
' a cubic-feet-per-second formula. In metric mode it converts the inputs to feet and US flow units
' first, then converts the horsepower results to kilowatts. Save and Open use the same ten-line
' text layout, so their line order must stay in step.
Imports System.IO
Public Class frmPumpDesign
    ''' <summary>
    ''' Each input keeps three fields: the raw text, whether it parsed, and the parsed value, which
    ''' is 0 when parsing fails.
    ''' </summary>
    Dim strInputTDH As String
    Dim blnInputTDH As Boolean
    Dim dblInputTDH As Double
    Dim strInputGPM As String
    Dim blnInputGPM As Boolean
    Dim dblInputGPM As Double
    Dim strInputCFS As String
    Dim blnInputCFS As Boolean
    Dim dblInputCFS As Double
    Dim strInputPumpE As String
    Dim blnInputPumpE As Boolean
    Dim dblInputPumpE As Double
    Dim strInputMotorE As String
    Dim blnInputMotorE As Boolean
    Dim dblInputMotorE As Double

    ''' <summary>
    ''' These hold horsepower, or kilowatts after the metric conversion in Button1_Click.
    ''' </summary>
    Dim dblOutputWHP As Double
    Dim dblOutputBHP As Double
    Dim dblOutputMtrIn As Double

    Dim strMetric As String

    Private Sub txtbxTDH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTDH.TextChanged
        strInputTDH = txtbxTDH.Text
        ' TryParse uses the current culture. If it fails, the flag goes false and Button1_Click
        ' will not use this input.
        blnInputTDH = Double.TryParse(strInputTDH, dblInputTDH)
    End Sub

    Private Sub txtbxGPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGPM.TextChanged
        strInputGPM = txtbxGPM.Text
        blnInputGPM = Double.TryParse(strInputGPM, dblInputGPM)
    End Sub

    Private Sub txtbxCFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCFS.TextChanged
        strInputCFS = txtbxCFS.Text
        blnInputCFS = Double.TryParse(strInputCFS, dblInputCFS)
    End Sub

    Private Sub txtbxPumpE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPumpE.TextChanged
        strInputPumpE = txtbxPumpE.Text
        blnInputPumpE = Double.TryParse(strInputPumpE, dblInputPumpE)
    End Sub

    Private Sub txtbxMotorE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMotorE.TextChanged
        strInputMotorE = txtbxMotorE.Text
        blnInputMotorE = Double.TryParse(strInputMotorE, dblInputMotorE)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' When both GPM and CFS are valid, this branch runs and the CFS value is ignored.
        If blnInputTDH And blnInputGPM And blnInputPumpE And blnInputMotorE Then
            Dim dblTDH As Double = dblInputTDH
            Dim dblGPM As Double = dblInputGPM
            If cbxMetric.Checked = True Then
                ' Converts metres to feet and litres per minute to US gallons per minute.
                dblTDH = dblTDH * 3.280839893
                dblGPM = dblGPM * 0.2641721
            End If
            ' Water horsepower is GPM times head over 3960. For example, 500 gpm at 79.2 ft gives
            ' 10 hp.
            dblOutputWHP = dblGPM * dblTDH / 3960
            ' Efficiencies are entered as percentages. An 80% pump turns 10 hp into 12.5 hp brake,
            ' and a 90% motor then gives 13.889 hp input. A 0 efficiency divides a Double by zero
            ' and gives Infinity.
            dblOutputBHP = dblOutputWHP * 100 / dblInputPumpE
            dblOutputMtrIn = dblOutputBHP * 100 / dblInputMotorE

            If cbxMetric.Checked = True Then
                ' Converts horsepower to kilowatts.
                dblOutputWHP = dblOutputWHP * 0.7456999
                dblOutputBHP = dblOutputBHP * 0.7456999
                dblOutputMtrIn = dblOutputMtrIn * 0.7456999
            End If
            lblOutputWHP.Text = FormatNumber(dblOutputWHP.ToString, 3)
            lblOutputBHP.Text = FormatNumber(dblOutputBHP.ToString, 3)
            lblOutputMtrIn.Text = FormatNumber(dblOutputMtrIn.ToString, 3)
        ElseIf blnInputTDH And blnInputCFS And blnInputPumpE And blnInputMotorE Then
            Dim dblTDH As Double = dblInputTDH
            Dim dblCFS As Double = dblInputCFS
            If cbxMetric.Checked = True Then
                dblTDH = dblTDH * 3.280839893
                ' Converts cubic metres per second to cubic feet per second.
                dblCFS = dblCFS / 0.02831685
            End If
            ' 62.4 lb per cubic foot of water times flow and head gives foot-pounds per second,
            ' and 550 converts that to horsepower. For example, 2 cfs at 44 ft gives 9.984 hp.
            dblOutputWHP = 62.4 * dblCFS * dblTDH / 550
            dblOutputBHP = dblOutputWHP * 100 / dblInputPumpE
            dblOutputMtrIn = dblOutputBHP * 100 / dblInputMotorE

            If cbxMetric.Checked = True Then
                dblOutputWHP = dblOutputWHP * 0.7456999
                dblOutputBHP = dblOutputBHP * 0.7456999
                dblOutputMtrIn = dblOutputMtrIn * 0.7456999
            End If
            lblOutputWHP.Text = FormatNumber(dblOutputWHP.ToString, 3)
            lblOutputBHP.Text = FormatNumber(dblOutputBHP.ToString, 3)
            lblOutputMtrIn.Text = FormatNumber(dblOutputMtrIn.ToString, 3)
        Else
                ' If neither input set is valid, the previous results stay on screen.
                Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click 'Print Calculation
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click 'Close
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click 'Save
        Dim iResult As DialogResult
        Dim strmOut As StreamWriter


        iResult = dlgSave.ShowDialog


        If iResult = Windows.Forms.DialogResult.OK Then
            ' The False argument overwrites any existing file.
            strmOut = New StreamWriter(dlgSave.FileName, False)
            'save elements
            strmOut.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmOut.WriteLine("Metric")
            Else
                strmOut.WriteLine("English")
            End If
            ' The raw box text is saved, so invalid or empty entries come back unchanged.
            strmOut.WriteLine(txtbxTDH.Text)
            strmOut.WriteLine(txtbxGPM.Text)
            strmOut.WriteLine(txtbxCFS.Text)
            strmOut.WriteLine(txtbxPumpE.Text)
            strmOut.WriteLine(txtbxMotorE.Text)
            ' Results are saved as formatted text, not recalculated on load.
            strmOut.WriteLine(lblOutputWHP.Text)
            strmOut.WriteLine(lblOutputBHP.Text)
            strmOut.WriteLine(lblOutputMtrIn.Text)

            strmOut.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click 'Open
        Dim iResult As DialogResult
        Dim strmIn As StreamReader

        iResult = dlgOpen.ShowDialog

        If iResult = Windows.Forms.DialogResult.OK Then
            strmIn = New StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strmIn.ReadLine
            strMetric = strmIn.ReadLine
            ' Any second line other than exactly "Metric" selects English mode.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting Text fires each TextChanged handler, which re-parses the cached values so
            ' Calculate works straight after opening. At end of file ReadLine returns Nothing, so
            ' a short file leaves the later boxes empty.
            txtbxTDH.Text = strmIn.ReadLine
            txtbxGPM.Text = strmIn.ReadLine
            txtbxCFS.Text = strmIn.ReadLine
            txtbxPumpE.Text = strmIn.ReadLine
            txtbxMotorE.Text = strmIn.ReadLine
            ' The results are restored as saved, so they match the inputs only if the file was
            ' saved after calculating.
            lblOutputWHP.Text = strmIn.ReadLine
            lblOutputBHP.Text = strmIn.ReadLine
            lblOutputMtrIn.Text = strmIn.ReadLine

            strmIn.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click 'References
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click 'Conversions
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click 'Calculator
        ' Starts the calculator from a fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Emptying the input boxes makes their parse flags false, so Calculate does nothing until
    ''' values are entered again. The metric checkbox keeps its state.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxTDH.Text = ""
        txtbxGPM.Text = ""
        txtbxCFS.Text = ""
        txtbxPumpE.Text = ""
        txtbxMotorE.Text = ""
        lblOutputWHP.Text = ""
        lblOutputBHP.Text = ""
        lblOutputMtrIn.Text = ""
    End Sub
End Class
