''' <summary>
''' Computes a head value for a bend from a velocity and an angle, using K = 0.25·√(angle/90) and h
''' = K·V²/(2·32.2). Each input box re-parses its text on every change into form fields, and
''' Calculate acts only when both parses succeeded. The metric check box converts the velocity to
''' ft/s before the formula and converts the result back to metres. Save and Open write and read six
''' lines in one fixed order: title, unit flag, velocity, angle, K and head.
''' </summary>
Public Class frmFFBend

    ''' <summary>
    ''' The flag is False whenever the text is not a number, and that blocks Calculate.
    ''' </summary>
    Dim strInputV1 As String
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double
    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text()
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Dim strInputAngleD As String
    Dim blnInputAngleD As Boolean
    Dim dblInputAngleD As Double
    Dim dblOutputK As Double
    Dim dblOutputH As Double
    Dim strMetric As String
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either input fails to parse, nothing happens and the previous outputs stay on screen.
        If blnInputV1 = True And blnInputAngleD = True Then
            Dim dblV As Double = dblInputV1
            If cbxMetric.Checked = True Then
                dblV = dblV * 3.28084 'mps to fps
            End If
            ' An angle of 45 gives 0.25·√0.5 ≈ 0.177, shown as 0.18. An angle of 90 gives 0.25.
            dblOutputK = 0.25 * (dblInputAngleD / 90) ^ 0.5
            ' Only the display is rounded; the head below uses the unrounded K.
            lblOutputK.Text = FormatNumber(dblOutputK.ToString, 2)
            ' The constant 32.2 is g in ft/s², so h is in feet. For example, V = 10 ft/s and K =
            ' 0.25 give 0.25·100/64.4 ≈ 0.388.
            dblOutputH = dblOutputK * ((dblV ^ 2) / (2 * 32.2))
            If cbxMetric.Checked = True Then
                dblOutputH = dblOutputH * 0.3048 'ft to m
            End If
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub txtbxAngleD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngleD.TextChanged
        strInputAngleD = txtbxAngleD.Text()
        blnInputAngleD = Double.TryParse(strInputAngleD, dblInputAngleD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Result As DialogResult = dlgSave.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The write order must match the read order in the
            ' Open handler.
            Dim sWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            sWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sWriter.WriteLine("Metric")
            Else
                sWriter.WriteLine("English")
            End If
            sWriter.WriteLine(txtbxV1.Text)
            sWriter.WriteLine(txtbxAngleD.Text)
            sWriter.WriteLine(lblOutputK.Text)
            sWriter.WriteLine(lblOutput.Text)
            sWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim Result As DialogResult = dlgOpen.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            Dim sReader As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = sReader.ReadLine()
            strMetric = sReader.ReadLine()
            ' Any line other than exactly "Metric", including a missing one, selects English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these boxes fires their TextChanged handlers, which refreshes the parsed
            ' fields. K and head are loaded as stored text, not recalculated.
            txtbxV1.Text = sReader.ReadLine()
            txtbxAngleD.Text = sReader.ReadLine()
            lblOutputK.Text = sReader.ReadLine()
            lblOutput.Text = sReader.ReadLine()
            sReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnit As New frmUnitConversion
        frmUnit.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the input boxes makes both parse flags False. The metric check box keeps its
        ' state.
        txtbxTitle.Text = ""
        txtbxV1.Text = ""
        txtbxAngleD.Text = ""
        lblOutputK.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
