''' <summary>
''' Minor loss form: head loss from valves and fittings and the length of pipe whose
''' Hazen-Williams friction loss equals it. Each input box is parsed as it changes; Calculate
''' reads only the parsed fields.
''' </summary>
Public Class frmMinorLosses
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
    Dim blnInputK As Boolean
    Dim dblInputK As Double
    Dim strInputK As String
    Dim dblOutputV As Double
    Dim dblOutputhm As Double
    Dim dblOutputLe As Double
    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Works on copies so the metric conversions never change the stored inputs, and repeated
        ' clicks give the same result.
        Dim dblD As Double = dblInputD
        Dim dblGPM As Double = dblInputGPM
        Dim dblcfs As Double = dblInputcfs
        ' When gpm and cfs both parse, gpm wins and cfs is ignored. When an input is missing, the
        ' previous results stay on screen.
        If blnInputD And blnInputGPM And blnInputC And blnInputK Then
            If cbxMetric.Checked = True Then
                dblGPM *= 0.2641721                     'Converting lpm to gpm
            End If
            dblcfs = dblGPM / 448.8311753               'Converting gpm to cfs
        ElseIf blnInputD And blnInputcfs And blnInputC And blnInputK Then
            If cbxMetric.Checked = True Then
                dblcfs *= 35.314666213                  'Converting cms to cfs
            End If
            dblGPM = dblcfs * 448.8311753               'Converting cfs to gpm
        Else
            Exit Sub
        End If
        If cbxMetric.Checked = True Then
            dblD *= 0.03937007874                       'Converting d in mm to in
        End If
        ' Formulas are in feet, inches, cfs and gpm. V = Q/A with A = 3.1416(d/12)^2/4 in sf.
        dblOutputV = dblcfs / (3.1416 * (dblD / 12) ^ 2 / 4)
        ' Minor losses K(V^2)/2g with g = 32.2 ft/s^2.
        dblOutputhm = dblInputK * (dblOutputV ^ 2) / (2 * 32.2)
        ' Equivalent length: the Friction Head Loss form's Hazen-Williams line,
        ' hf = 10.44 L gpm^1.85/(C^1.85 d^4.8655), solved for the L that gives hf = hm.
        dblOutputLe = dblOutputhm * ((dblInputC ^ 1.85) * (dblD ^ 4.8655)) / (10.44 * (dblGPM ^ 1.85))
        If cbxMetric.Checked = True Then
            dblOutputV *= 0.3048                        'Converting fps to mps
            dblOutputhm *= 0.3048                       'Converting ft to m
            dblOutputLe *= 0.3048
        End If
        ' Shows three decimals.
        lblOutputV.Text = FormatNumber(dblOutputV.ToString, 3)
        lblOutputhm.Text = FormatNumber(dblOutputhm.ToString, 3)
        lblOutputLe.Text = FormatNumber(dblOutputLe.ToString, 3)
    End Sub

    Private Sub txtboxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxD.TextChanged
        strInputD = txtboxD.Text
        ' TryParse uses the current culture. On failure it sets the value to 0 and the flag to
        ' False, so cleared or bad text blocks the calculation.
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtboxGPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxGPM.TextChanged
        strInputGPM = txtboxGPM.Text
        blnInputGPM = Double.TryParse(strInputGPM, dblInputGPM)
    End Sub

    Private Sub txtboxcfs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxcfs.TextChanged
        strInputcfs = txtboxcfs.Text
        blnInputcfs = Double.TryParse(strInputcfs, dblInputcfs)
    End Sub

    Private Sub txtboxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxC.TextChanged
        strInputC = txtboxC.Text
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtboxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxK.TextChanged
        strInputK = txtboxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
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
            ' The file is ten lines in a fixed order. The Open handler reads them back in the
            ' same order, so both must change together.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)


            sw.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtboxD.Text)
            sw.WriteLine(txtboxGPM.Text)
            sw.WriteLine(txtboxcfs.Text)
            sw.WriteLine(txtboxC.Text)
            sw.WriteLine(txtboxK.Text)
            sw.WriteLine(lblOutputV.Text)
            sw.WriteLine(lblOutputhm.Text)
            sw.WriteLine(lblOutputLe.Text)

            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As New DialogResult
        result = dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine

            strMetric = sr.ReadLine
            ' Any line other than "Metric", including a missing one, loads as English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting Text raises TextChanged, so the parsed values follow the loaded file.
            txtboxD.Text = sr.ReadLine
            txtboxGPM.Text = sr.ReadLine
            txtboxcfs.Text = sr.ReadLine
            txtboxC.Text = sr.ReadLine
            txtboxK.Text = sr.ReadLine
            ' The results are shown as saved, not recomputed.
            lblOutputV.Text = sr.ReadLine
            lblOutputhm.Text = sr.ReadLine
            lblOutputLe.Text = sr.ReadLine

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

        ' Clearing raises TextChanged, which resets each input flag to False. The Metric check box
        ' is left as it is.
        txtbxTitle.Text = ""
        txtboxD.Text = ""
        txtboxGPM.Text = ""
        txtboxcfs.Text = ""
        txtboxC.Text = ""
        txtboxK.Text = ""
        lblOutputV.Text = ""
        lblOutputhm.Text = ""
        lblOutputLe.Text = ""
    End Sub
End Class
