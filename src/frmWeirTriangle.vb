''' <summary>
''' Triangular (V-notch) weir flow calculator. Inputs are converted to feet internally and Q is
''' reported in cfs, or in cms when Metric Units is checked.
''' </summary>
Public Class frmWeirTriangle
    'Declare variables
    Dim strInputH As String
    Dim blnInputH As Boolean                                'Boolean value returned by TryParse operation. 
    Dim dblInputH As Double                                 'Input Head on the Weir (H - ft or m) Value
    Dim strInputAngle As String
    Dim blnInputAngle As Boolean                            'Boolean value returned by TryParse operation. 
    Dim dblInputAngle As Double                             'Input Notch Angle (θ - degrees) Value
    Dim strInputC As String
    Dim blnInputC As Boolean                                'Boolean value returned by TryParse operation. 
    Dim dblInputC As Double                                 'Input Weir Coefficient (C) Value
    Dim dblOutputQ As Double                                'Output Flowrate (Q - ft3/sec or m3/sec)
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The flags reflect the current text of the three boxes. If any is not numeric, the click
        ' does nothing and the old output stays.
        If blnInputH = True And blnInputAngle = True And blnInputC = True Then
            ' A local copy, so the metric conversion never changes the stored input and repeated
            ' clicks do not compound it. The angle and C have no length units.
            Dim dblH As Double = dblInputH
            If cbxMetric.Checked = True Then
                dblH *= 3.280839895                                     'Convert input in meters to feet, ft = m / 0.3048
            End If
            ' Q = (8/15)(C)(2g)^0.5 tan(θ/2) H^(5/2) with (2g)^0.5 = 8.024961 (g = 32.2 ft/s²), so H
            ' must be in feet. For C = 0.58, θ = 90 deg. and H = 1 ft, Q = 2.482 cfs.
            dblOutputQ = (8 / 15) * dblInputC * 8.024961 * Math.Tan((dblInputAngle / 2) * Math.PI / 180) * Math.Pow(dblH, (5 / 2))     'Perform hydraulic flow calculation
            If cbxMetric.Checked = True Then
                ' One cubic foot is 0.028316847 cubic metres, so this turns cfs into cms.
                dblOutputQ *= 0.028316847
            End If
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)                     'Display output
        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text                                         'strInputH is a string variable
        blnInputH = Double.TryParse(strInputH, dblInputH)               'Checks for invalid input; no text
        '(i.e. numeric characters ONLY)
        'if input=string, Input=False; elseif input =numeric, Input=True
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text                                 'strInputAngle is a string variable
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)   'Checks for invalid input; no text
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text                                         'strInputC is a string variable
        blnInputC = Double.TryParse(strInputC, dblInputC)               'Checks for invalid input; no text
    End Sub

    'Define Print Events
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'File Menu Item Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    'Define Open Events
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog()                      'open dialog window
        If result = DialogResult.OK Then                                    ' if dialog result is OK
            Dim reader As New System.IO.StreamReader(dlgOpen.FileName)            'reader is assigned to the stream IO reader

            txtbxTitle.Text = reader.ReadLine()                                 'text in text box is the first line read
            ' The file holds six lines in this order: title, units, H, angle, C, output. Anything
            ' other than "Metric" loads as English.
            strMetric = reader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting the text raises TextChanged, which refreshes the parse flags.
            txtbxH.Text = reader.ReadLine()
            txtbxAngle.Text = reader.ReadLine()
            txtbxC.Text = reader.ReadLine()
            ' The saved output is shown as stored, not recalculated.
            lblOutput.Text = reader.ReadLine

            reader.Close()
        End If
    End Sub
    'Define Save Events
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog()                       ' open dialog window
        If result = DialogResult.OK Then                                     'if dialog result = OK
            ' False overwrites any existing file.
            Dim writer As New System.IO.StreamWriter(dlgSave.FileName, False)  'True means append
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxH.Text)
            writer.WriteLine(txtbxAngle.Text)
            writer.WriteLine(txtbxC.Text)
            writer.WriteLine(lblOutput.Text)

            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()          'Close form
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmChild As New frmReferences
        frmChild.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmChild As New frmUnitConversion
        frmChild.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing resets the three flags to False. The Metric box keeps its state.
        txtbxH.Text = ""
        txtbxAngle.Text = ""
        txtbxC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
