''' <summary>
''' Transmission line design form: total dynamic head from the static head, the Hazen-Williams
''' friction head and the minor losses. Each input box is parsed as it changes; Calculate reads
''' only the parsed fields.
''' </summary>
Public Class frmHeadLossCalc
    ''' <summary>
    ''' Each input has three fields: the raw text, the parsed value and the TryParse success flag.
    ''' The box's TextChanged handler sets all three, and Calculate reads only the flag and the
    ''' value.
    ''' </summary>
    Dim blnInputHs As Boolean
    Dim dblInputHs As Double
    Dim strInputHs As String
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
    Dim blnInputK As Boolean
    Dim dblInputK As Double
    Dim strInputK As String
    ''' <summary>
    ''' These results hold the units of the last calculation, so they are metres and m/s after a
    ''' Metric calculation.
    ''' </summary>
    Dim dblOutputV As Double
    Dim dblOutputhf As Double
    Dim dblOutputhm As Double
    Dim dblOutputTDH As Double
    Dim strMetric As String


    ''' <summary>
    ''' Inputs are copied to locals, so the unit conversions below never touch the stored values and
    ''' repeated clicks do not compound them. C and K have no units and are read straight from their
    ''' fields.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim dblHs As Double = dblInputHs
        Dim dblL As Double = dblInputL
        Dim dblD As Double = dblInputD
        Dim dblGPM As Double = dblInputGPM
        Dim dblcfs As Double = dblInputcfs
        ' When gpm and cfs both parse, gpm wins and cfs is ignored. When an input is missing, the
        ' previous results stay on screen.
        If blnInputHs And blnInputL And blnInputD And blnInputGPM And blnInputC And blnInputK Then
            ' For example, 100 lpm × 0.2641721 = 26.417 gpm, and 26.417 / 448.8311753 = 0.05886
            ' cfs. Both flow forms are needed because velocity uses cfs and Hazen-Williams uses
            ' gpm.
            If cbxMetric.Checked = True Then
                dblGPM *= 0.2641721                     'Converting lpm to gpm
            End If
            dblcfs = dblGPM / 448.8311753               'Converting gpm to cfs
        ElseIf blnInputHs And blnInputL And blnInputD And blnInputcfs And blnInputC And blnInputK Then
            If cbxMetric.Checked = True Then
                dblcfs *= 35.314666213                  'Converting cms to cfs
            End If
            dblGPM = dblcfs * 448.8311753               'Converting cfs to gpm
        Else
            Exit Sub
        End If
        ' This runs after the flow branch because both branches need the same length conversions.
        ' Hs and L go from metres to feet, and D goes from millimetres to inches.
        If cbxMetric.Checked = True Then
            dblHs *= 3.280839895                        'Converting Hs in m to ft
            dblL *= 3.280839895                         'Converting L in m to ft
            dblD *= 0.03937007874                       'Converting d in mm to in
        End If
        ' Formulas are in feet, inches, cfs and gpm. V = Q/A with A = 3.1416(d/12)^2/4 in sf.
        dblOutputV = dblcfs / (3.1416 * (dblD / 12) ^ 2 / 4)
        ' Hazen-Williams friction head, the same line as the Friction Head Loss form.
        dblOutputhf = 10.44 * dblL * ((dblGPM ^ 1.85) / ((dblInputC ^ 1.85) * (dblD ^ 4.8655)))
        ' Minor losses K(V^2)/2g with g = 32.2 ft/s^2.
        dblOutputhm = dblInputK * (dblOutputV ^ 2) / (2 * 32.2)
        ' All three terms are in feet at this point, so they add directly. For example, Hs = 50
        ' ft, 1000 ft of 6 in. pipe, C = 100, 1 cfs and K = 2 give V ≈ 5.09 fps, hf ≈ 27.5 ft, hm
        ' ≈ 0.81 ft and TDH ≈ 78.3 ft.
        dblOutputTDH = dblHs + dblOutputhf + dblOutputhm
        ' Converting back only after the sum keeps hf, hm and TDH consistent with each other;
        ' 0.3048 m per ft also turns fps into m/s.
        If cbxMetric.Checked = True Then
            dblOutputV *= 0.3048                        'Converting fps to mps
            dblOutputhf *= 0.3048                       'Converting ft to m
            dblOutputhm *= 0.3048
            dblOutputTDH *= 0.3048
        End If
        ' FormatNumber rounds each result to three decimal places for display. The saved file
        ' keeps this rounded text, not the full Double.
        lblOutputV.Text = FormatNumber(dblOutputV.ToString, 3)
        lblOutputhf.Text = FormatNumber(dblOutputhf.ToString, 3)
        lblOutputhm.Text = FormatNumber(dblOutputhm.ToString, 3)
        lblOutputTDH.Text = FormatNumber(dblOutputTDH.ToString, 3)
    End Sub

    ''' <summary>
    ''' Assigning Text from code also fires this handler, so Open and Clear update the flags just as
    ''' typing does. An empty or non-numeric box sets the flag False and the value to 0.
    ''' </summary>
    Private Sub txtboxHs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtboxHs.TextChanged
        strInputHs = txtboxHs.Text
        blnInputHs = Double.TryParse(strInputHs, dblInputHs)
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
        ' PrintForm1 captures the form as it appears on screen and prints it as one page. Any
        ' option other than ClientAreaOnly captures the whole window bounds.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' The writer is created with append False, so an existing file of the same name is
        ' overwritten.
        Dim result As New DialogResult
        result = dlgSave.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' The file is thirteen lines in a fixed order. The Open handler reads them back in the
            ' same order, so both must change together.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)


            sw.WriteLine(txtbxTitle.Text)

            ' Open accepts only the exact text "Metric" as metric, and any other line loads as
            ' English.
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtboxHs.Text)
            sw.WriteLine(txtboxL.Text)
            sw.WriteLine(txtboxD.Text)
            sw.WriteLine(txtboxGPM.Text)
            sw.WriteLine(txtboxcfs.Text)
            sw.WriteLine(txtboxC.Text)
            sw.WriteLine(txtboxK.Text)
            ' The outputs are written as the formatted label text, so a file saved before any
            ' calculation holds blank results.
            sw.WriteLine(lblOutputV.Text)
            sw.WriteLine(lblOutputhf.Text)
            sw.WriteLine(lblOutputhm.Text)
            sw.WriteLine(lblOutputTDH.Text)

            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As New DialogResult
        result = dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' ReadLine returns Nothing past the end of the file, so a shorter file leaves the
            ' later boxes and labels empty.
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine

            strMetric = sr.ReadLine
            ' Changing the checkbox here does not recalculate; the file's labels are shown as they
            ' were saved.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Each assignment fires that box's TextChanged handler, so after loading, Calculate
            ' works on the file's inputs without retyping.
            txtboxHs.Text = sr.ReadLine
            txtboxL.Text = sr.ReadLine
            txtboxD.Text = sr.ReadLine
            txtboxGPM.Text = sr.ReadLine
            txtboxcfs.Text = sr.ReadLine
            txtboxC.Text = sr.ReadLine
            txtboxK.Text = sr.ReadLine
            ' The results are shown as saved, not recomputed.
            lblOutputV.Text = sr.ReadLine
            lblOutputhf.Text = sr.ReadLine
            lblOutputhm.Text = sr.ReadLine
            lblOutputTDH.Text = sr.ReadLine

            sr.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click creates a new modeless References window owned by this form.
        Dim frm As New frmReferences

        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion

        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Calculator is started from a fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Passing a document path lets the shell open the PDF with the default handler for that
        ' file type.
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the boxes fires their TextChanged handlers, which sets every input flag False,
        ' so Calculate does nothing until values are entered again. The Metric checkbox keeps its
        ' state.
        txtbxTitle.Text = ""
        txtboxHs.Text = ""
        txtboxL.Text = ""
        txtboxD.Text = ""
        txtboxGPM.Text = ""
        txtboxcfs.Text = ""
        txtboxC.Text = ""
        txtboxK.Text = ""
        lblOutputV.Text = ""
        lblOutputhf.Text = ""
        lblOutputhm.Text = ""
        lblOutputTDH.Text = ""
    End Sub
End Class
