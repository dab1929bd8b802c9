''' <summary>
''' Computes a coefficient K and a result H from the V1 input and an angle in degrees. Each text box
''' re-parses into shared fields on every change, and the Calculate click reads those fields. It
''' picks a linear formula for K by angle range, then multiplies K by the square of V1 divided by
''' 64.4. With the metric box checked, V1 is scaled from meters to feet before the formula and H
''' back to meters after it. Menu handlers save and load inputs and outputs as six text lines in a
''' fixed order, print the form, and open helper forms or the calculator.
''' </summary>
Public Class frmMHBendCurved

    'Set Variables
    Dim strInputV1, strInputAngleD As String
    ''' <summary>
    ''' The flags record whether the latest text parsed; Calculate runs only when both are True.
    ''' </summary>
    Dim blnInputV1, blnInputAngleD As Boolean
    Dim dblInputV1, dblInputAngleD As Double
    ''' <summary>
    ''' K and H keep their values between clicks, so an angle outside 0 to 90 leaves the previous K
    ''' and H (or zero) in place and shows that H again.
    ''' </summary>
    Dim dblOutputK, dblOutputH As Double
    Dim strMetric As String

    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text
        ' Re-parsed on every keystroke, so the flag always matches the current text.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' If either input fails to parse, the click does nothing and the labels keep their old
        ' text.
        If blnInputV1 = True And blnInputAngleD = True Then

            Double.TryParse(strInputV1, dblInputV1)

            If cbxMetric.Checked = True Then
                dblInputV1 = dblInputV1 * 3.280839895 'Convert meters to feet
            End If

            ' The ranges join without gaps, and K is continuous at each boundary: 0.04 at 10, 0.09
            ' at 20, 0.23 at 40, 0.47 at 60, 0.82 at 80 and 1.02 at 90. For example, angle 30 with
            ' V1 8 gives K = 0.007*10+0.09 = 0.16 and H = 0.16*64/64.4 ≈ 0.159.
            If dblInputAngleD > 0.0 And dblInputAngleD <= 10.0 Then
                dblOutputK = 0.002 * dblInputAngleD + 0.02
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            If dblInputAngleD > 10.0 And dblInputAngleD <= 20.0 Then
                dblOutputK = 0.005 * (dblInputAngleD - 10.0) + 0.04
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            If dblInputAngleD > 20.0 And dblInputAngleD <= 40.0 Then
                dblOutputK = 0.007 * (dblInputAngleD - 20.0) + 0.09
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            If dblInputAngleD > 40.0 And dblInputAngleD <= 60.0 Then
                dblOutputK = 0.012 * (dblInputAngleD - 40.0) + 0.23
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            If dblInputAngleD > 60.0 And dblInputAngleD <= 80.0 Then
                dblOutputK = 0.0175 * (dblInputAngleD - 60.0) + 0.47
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            If dblInputAngleD > 80.0 And dblInputAngleD <= 90.0 Then
                dblOutputK = 0.02 * (dblInputAngleD - 80.0) + 0.82
                lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
                dblOutputH = dblOutputK * ((dblInputV1 ^ 2) / 64.4)
            End If

            ' The in-range check keeps a stale H from an earlier click from being scaled by 0.3048
            ' a second time.
            If cbxMetric.Checked = True And dblInputAngleD > 0.0 And dblInputAngleD <= 90.0 Then
                dblOutputH = dblOutputH * 0.3048 'Convert feet to meters
            End If

            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)

        End If

    End Sub

    Private Sub txtbxAngleD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngleD.TextChanged
        strInputAngleD = txtbxAngleD.Text
        blnInputAngleD = Double.TryParse(strInputAngleD, dblInputAngleD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close() 'Closes Form
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim result As DialogResult
        Dim writer As System.IO.StreamWriter

        result = dlgSave.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The six lines must stay in the same order that
            ' the open handler reads them.
            writer = New System.IO.StreamWriter(dlgSave.FileName, False)
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxV1.Text)
            writer.WriteLine(txtbxAngleD.Text)
            writer.WriteLine(lblOutputK.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim result As DialogResult
        Dim reader As System.IO.StreamReader

        result = dlgOpen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            reader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = reader.ReadLine
            strMetric = reader.ReadLine
            ' Any text other than exactly "Metric", including a missing line, clears the checkbox.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these texts fires the TextChanged handlers, so the parse flags are updated
            ' and Calculate works right after loading.
            txtbxV1.Text = reader.ReadLine
            txtbxAngleD.Text = reader.ReadLine
            lblOutputK.Text = reader.ReadLine
            lblOutput.Text = reader.ReadLine
            reader.Close()
        End If


    End Sub


    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        'Form Variable
        Dim frmForm As New frmReferences()
        'Show Form
        frmForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Form Variable
        Dim frmForm As New frmUnitConversion()
        'Show Form
        frmForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe") 'Open calculator
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the inputs fires TextChanged, which fails to parse and clears both flags; the
        ' metric checkbox is left as it is.
        txtbxTitle.Text = ""
        txtbxV1.Text = ""
        txtbxAngleD.Text = ""
        lblOutputK.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
