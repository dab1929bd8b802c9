Public Class frmWeirTrapezoidal
    'Declare variables
    Dim strInputH As String
    Dim blnInputH As Boolean                                'Boolean value returned by TryParse operation. 
    Dim dblInputH As Double                                 'Input Head on the Weir (H - ft or m) Value
    Dim strInputB As String
    Dim blnInputB As Boolean                                'Boolean value returned by TryParse operation. 
    Dim dblInputB As Double                                 'Input Width of Trapezoidal Weir (B - ft or m) Value
    Dim dblOutputQ As Double                                'Output Flowrate (Q - ft3/sec or m3/sec)
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The flags reflect the current text of both boxes. If either is not numeric, the click
        ' does nothing and the old output stays.
        If blnInputH = True And blnInputB = True Then
            ' These are local copies, so the metric conversion never changes the stored inputs and
            ' repeated clicks do not compound it.
            Dim dblH As Double = dblInputH
            Dim dblB As Double = dblInputB
            If cbxMetric.Checked = True Then
                dblH *= 3.280839895                                     'Convert input in meters to feet, ft = m / 0.3048
                dblB *= 3.280839895                                     'Convert input in meters to feet, ft = m / 0.3048
            End If
            ' Q = 3.367·B·H^1.5 is applied in feet, so metric inputs are converted to feet first
            ' and the result is converted back. For B = 2 ft and H = 1 ft, Q = 6.734 cfs. For B =
            ' 1 m and H = 0.5 m, this gives 23.21 cfs, which becomes 0.657 cms.
            dblOutputQ = 3.367 * dblB * Math.Pow(dblH, (3 / 2))                          'Perform hydraulic flow calculation
            If cbxMetric.Checked = True Then
                ' One cubic foot is 0.028316847 cubic metres, so this turns cfs into cms.
                dblOutputQ *= 0.028316847
            End If
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)                     'Display output
        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text                                         'strInputH is a string variable
        ' A failed parse, including empty text, sets dblInputH to 0 and the flag to False.
        blnInputH = Double.TryParse(strInputH, dblInputH)               'Checks for invalid input; no text
        '(i.e. numeric characters ONLY)
        'if input=string, Input=False; elseif input =numeric, Input=True
    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text                                         'strInputB is a string variable
        blnInputB = Double.TryParse(strInputB, dblInputB)               'Checks for invalid input; no text
        '(i.e. numeric characters ONLY)
        'if input=string, Input=False; elseif input =numeric, Input=True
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
            ' The file holds five lines in this order: title, units, H, B, output. Anything other
            ' than "Metric" loads as English.
            strMetric = reader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting the text raises TextChanged, which refreshes the parse flags.
            txtbxH.Text = reader.ReadLine()
            txtbxB.Text = reader.ReadLine()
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
            writer.WriteLine(txtbxB.Text)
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
        ' Clearing resets both flags to False. The Metric box keeps its state.
        txtbxH.Text = ""
        txtbxB.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
