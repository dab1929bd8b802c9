''' <summary>
''' Computes pipe friction head loss with the Hazen-Williams formula,
''' 10.44·L·Q^1.85/(C^1.85·d^4.8655), in feet, from length, diameter, flow and roughness coefficient
''' typed into text boxes. Each text box's TextChanged handler parses its text into a paired
''' Boolean/Double field, and Calculate reads only those cached fields, never the boxes directly.
''' When the Metric box is checked, inputs are converted to US units before the formula and the
''' result is converted back to metres. Save and Open write and read one field per line in a fixed
''' order, and Clear empties every box.
''' </summary>
Public Class frmFrictionLoss
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim strInputL As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputD As String
    Dim blnInputGPM As Boolean
    Dim dblInputGPM As Double
    Dim strInputGPM As String
    Dim blnInputcfs As Boolean
    Dim dblInputcfs As Double
    Dim strInputcfs As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double
    Dim strInputC As String
    Dim dblOutput As Double
    Dim strMetric As String


    ''' <summary>
    ''' Works on local copies so that unit conversion never changes the cached parsed values, and
    ''' pressing Calculate twice gives the same answer. Nothing happens, and the label keeps its old
    ''' text, unless L, D, C and at least one flow field all parsed.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim dblL As Double = dblInputL
        Dim dblD As Double = dblInputD
        Dim dblGPM As Double = dblInputGPM
        Dim dblcfs As Double = dblInputcfs
        ' Flow in gpm takes precedence, so if both gpm and cfs parse, the cfs value is ignored.
        ' Comparison binds tighter than And, so the last term is read as blnInputC = True.
        If blnInputD And blnInputL And blnInputGPM And blnInputC = True Then
            If cbxMetric.Checked = True Then
                dblL *= 3.280839895                     'Converting L in m to ft
                dblD *= 0.03937007874                   'Converting d in mm to in
                dblGPM *= 0.2641721                     'Converting lpm to gpm
            End If
            ' Example: L=1000 ft, d=6 in, Q=500 gpm, C=100 gives roughly
            ' 10.44·1000·98400/(5012·6110) ≈ 33.5 ft of head loss.
            dblOutput = 10.44 * dblL * ((dblGPM ^ 1.85) / ((dblInputC ^ 1.85) * (dblD ^ 4.8655)))
            If cbxMetric.Checked = True Then
                dblOutput *= 0.3048                     'Converting ft to m
            End If
            lblOutput.Text = FormatNumber(dblOutput.ToString, 3)
        ElseIf blnInputD And blnInputL And blnInputcfs And blnInputC = True Then
            If cbxMetric.Checked = True Then
                dblL *= 3.280839895                     'Converting L in meters to ft
                dblD *= 0.03937007874                   'Converting d in mm to in
                dblcfs *= 35.314666213                  'Converting cms to cfs
            End If
            ' Multiplying by 448.8311753 turns cfs into gpm, so the same gpm-based constant 10.44
            ' applies.
            dblOutput = 10.44 * dblL * (((dblcfs * 448.8311753) ^ 1.85) / ((dblInputC ^ 1.85) * (dblD ^ 4.8655)))
            If cbxMetric.Checked = True Then
                dblOutput *= 0.3048                     'Converting ft to m
            End If
            lblOutput.Text = FormatNumber(dblOutput.ToString, 3)
        End If
    End Sub

    Private Sub txtboxcfs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxcfs.TextChanged
        strInputcfs = txtboxcfs.Text
        ' Runs on every keystroke, so the flag is False whenever the box is empty or holds text
        ' that is not a number.
        blnInputcfs = Double.TryParse(strInputcfs, dblInputcfs)
    End Sub

    Private Sub txtboxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxL.TextChanged
        strInputL = txtboxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub txtboxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxD.TextChanged
        strInputD = txtboxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtboxGPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxGPM.TextChanged
        strInputGPM = txtboxGPM.Text
        blnInputGPM = Double.TryParse(strInputGPM, dblInputGPM)
    End Sub

    Private Sub txtboxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxC.TextChanged
        strInputC = txtboxC.Text
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim result As New DialogResult
        result = dlgSave.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)


            ' Writes eight lines: title, unit system, L, D, gpm, cfs, C and the displayed result.
            ' The Open handler reads them back in exactly this order.
            sw.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtboxL.Text)
            sw.WriteLine(txtboxD.Text)
            sw.WriteLine(txtboxGPM.Text)
            sw.WriteLine(txtboxcfs.Text)
            sw.WriteLine(txtboxC.Text)
            sw.WriteLine(lblOutput.Text)

            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As New DialogResult
        result = dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine

            ' Any second line other than "Metric" is treated as English units.
            strMetric = sr.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Assigning each box raises its TextChanged handler, so the parsed fields are
            ' refreshed from the file. The loaded result is shown as stored rather than
            ' recalculated.
            txtboxL.Text = sr.ReadLine
            txtboxD.Text = sr.ReadLine
            txtboxGPM.Text = sr.ReadLine
            txtboxcfs.Text = sr.ReadLine
            txtboxC.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine

            sr.Close()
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
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the boxes fires their TextChanged handlers, which clears every parse flag, so
        ' Calculate does nothing until values are entered again.
        txtbxTitle.Text = ""
        txtboxL.Text = ""
        txtboxD.Text = ""
        txtboxGPM.Text = ""
        txtboxcfs.Text = ""
        txtboxC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
