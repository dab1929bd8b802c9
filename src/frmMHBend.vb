' Works out a loss coefficient K and a result H from a velocity and a bend angle in degrees, and
' can save, load, print and clear that data. The two TextChanged handlers parse the text boxes
' into fields and set a flag for each. Calculate runs only when both flags are true. In metric
' mode, Calculate turns the velocity into feet before the formula and turns H back afterwards.
' Save writes six lines and Open reads them back in the same order.
Option Explicit On
Option Strict On

Public Class frmMHBend

    ''' <summary>
    ''' Each input keeps three fields: its raw text, whether it parsed, and the parsed value.
    ''' Calculate reads only the flag and the value.
    ''' </summary>
    Private strInputV1 As String
    Private blnInputV1 As Boolean
    Private dblInputV1 As Double
    Private strInputAngleD As String
    Private blnInputAngleD As Boolean
    Private dblInputAngleD As Double
    ''' <summary>
    ''' These hold the last computed K and H, in feet, before any metric conversion.
    ''' </summary>
    Private dblOutputK As Double
    Private dblOutputH As Double
    Private strMetric As String
    
    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text
        ' If parsing fails, TryParse sets dblInputV1 to 0 and the flag to False, so Calculate
        ' ignores the button.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1) 'test input first, true if ok

    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'make sure strings are valid inputs
        If blnInputV1 = True And blnInputAngleD = True Then
            ' Work on a local copy so the parsed input is not changed by the unit conversion.
            Dim dblV1 As Double = dblInputV1
            'convert all quantities to imperial units
            If cbxMetric.Checked = True Then
                ' The metres-to-feet factor, so the formula below always works in feet.
                dblV1 *= 3.280839895
            End If

            ' K is piecewise linear in the angle, and the bands meet at their edges: 10 gives
            ' 0.05, 20 gives 0.11, 40 gives 0.32, 60 gives 0.63, 80 gives 1.06 and 90 gives 1.34.
            If dblInputAngleD > 0 And dblInputAngleD <= 10 Then
                dblOutputK = 0.003 * dblInputAngleD + 0.02
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                ' Example: angle 30 and V1 of 10 fall in the 20 to 40 band. K = 0.0105*10+0.11 =
                ' 0.215, shown as 0.22. H = 0.215*100/64.4 ≈ 0.334.
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            If dblInputAngleD > 10 And dblInputAngleD <= 20 Then
                dblOutputK = 0.006 * (dblInputAngleD - 10) + 0.05
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            If dblInputAngleD > 20 And dblInputAngleD <= 40 Then
                dblOutputK = 0.0105 * (dblInputAngleD - 20) + 0.11
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            If dblInputAngleD > 40 And dblInputAngleD <= 60 Then
                dblOutputK = 0.0155 * (dblInputAngleD - 40) + 0.32
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            If dblInputAngleD > 60 And dblInputAngleD <= 80 Then
                dblOutputK = 0.0215 * (dblInputAngleD - 60) + 0.63
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            If dblInputAngleD > 80 And dblInputAngleD <= 90 Then
                dblOutputK = 0.028 * (dblInputAngleD - 80) + 1.06
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblV1 ^ 2.0) / 64.4)

            End If
            'convert output to metric
            Dim dblH As Double = dblOutputH
            If cbxMetric.Checked = True Then
                ' The feet-to-metres factor undoes the earlier velocity conversion, so H is shown
                ' in metres. The angle is never converted.
                dblH *= 0.3048
            End If

            lblOutput.Text = FormatNumber(dblH.ToString, 3)

        End If
    End Sub

    Private Sub txtbxAngleD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngleD.TextChanged
        strInputAngleD = txtbxAngleD.Text
        blnInputAngleD = Double.TryParse(strInputAngleD, dblInputAngleD) 'test input first, true if ok

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim saveResult As DialogResult
        saveResult = dlgSave.ShowDialog()
        If saveResult = System.Windows.Forms.DialogResult.OK Then

            'save data to file
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The file layout is title, unit word, velocity, angle, K label and H label, one per
            ' line. The Open handler reads these lines back in exactly this order.
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxV1.Text)
            objWriter.WriteLine(txtbxAngleD.Text)

            objWriter.WriteLine(lblOutputK.Text)
            objWriter.WriteLine(lblOutput.Text)


            objWriter.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim openResult As DialogResult
        openResult = dlgOpen.ShowDialog

        If openResult = Windows.Forms.DialogResult.OK Then
            'open selected file 
            Dim objReader As New IO.StreamReader(dlgOpen.FileName)

            ' Setting the text boxes fires their TextChanged handlers, so the parse flags and
            ' values are refreshed from the loaded text. The K and H labels are restored from the
            ' file, not recomputed.
            txtbxTitle.Text = objReader.ReadLine
            strMetric = objReader.ReadLine
            ' Only the exact word "Metric" turns metric mode on. Any other line, "English"
            ' included, turns it off.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxV1.Text = objReader.ReadLine
            txtbxAngleD.Text = objReader.ReadLine

            lblOutputK.Text = objReader.ReadLine
            lblOutput.Text = objReader.ReadLine


            objReader.Close()


        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click

        Dim frmCEReferences As New frmReferences

        frmCEReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmCEConversions As New frmUnitConversion

        frmCEConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the input boxes fires TextChanged, which makes both parse flags False, so
        ' Calculate does nothing until new numbers are typed.
        txtbxTitle.Text = ""
        txtbxV1.Text = ""
        txtbxAngleD.Text = ""

        lblOutputK.Text = ""
        lblOutput.Text = ""

    End Sub

End Class
