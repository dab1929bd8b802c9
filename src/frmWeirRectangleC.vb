''' <summary>
''' Computes the discharge over a rectangular weir from head H and crest width B with Q = 3.33·(B −
''' 0.2·H)·H^1.5, which is worked in feet and cubic feet per second. Metric input is converted to
''' feet first and the result back to cubic metres. Each textbox's change handler re-parses its text
''' into cached fields and a validity flag, and Calculate reads only those cached values. Save and
''' Open share a fixed five-line text layout of title, unit label, H, B and output. The other menu
''' items print, close, open helper forms or start the calculator.
''' </summary>
Public Class frmWeirRectangleC
    Dim strInputH As String
    Dim blnInputH As Boolean
    Dim dblInputH As Double

    Dim strInputB As String
    Dim blnInputB As Boolean
    Dim dblInputB As Double
    Dim dblOutputQ As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The operator = binds tighter than And, so this requires both flags to be set. If either
        ' text failed to parse, nothing happens and the old output stays.
        If blnInputH And blnInputB = True Then
            Dim dblH As Double = dblInputH
            Dim dblB As Double = dblInputB
            If cbxMetric.Checked = True Then
                ' Converts metres to feet, because the 3.33 coefficient is for English units.
                dblH = dblH * 3.280839895
                dblB = dblB * 3.280839895
            End If

            ' With B = 10 and H = 2, this gives 3.33·9.6·2.828 ≈ 90.42. If B is less than 0.2·H, Q
            ' comes out negative.
            dblOutputQ = 3.33 * (dblB - 0.2 * dblH) * (dblH) ^ (3 / 2)

            If cbxMetric.Checked = True Then
                ' Converts cubic feet to cubic metres.
                dblOutputQ = dblOutputQ * 0.028316847
            End If

            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)

        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text
        ' A failed parse leaves dblInputH at 0 and clears the flag.
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub


    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        If result = DialogResult.OK Then
            ' Passing False overwrites any existing file.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)

            ' The Open handler reads the lines in this same order.
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If

            sw.WriteLine(txtbxH.Text)

            sw.WriteLine(txtbxB.Text)

            sw.WriteLine(lblOutput.Text)

            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        If result = DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine()

            strMetric = sr.ReadLine()
            ' Any line other than exactly "Metric" selects English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting this text fires txtbxH_TextChanged, which refreshes the cached value.
            txtbxH.Text = sr.ReadLine()

            txtbxB.Text = sr.ReadLine()

            ' The output is restored from the file, not recomputed.
            lblOutput.Text = sr.ReadLine()

            sr.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmref As New frmReferences
        frmref.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmconv As New frmUnitConversion
        frmconv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing clears both flags through the change handlers, so Calculate does nothing until
        ' new values are entered.
        txtbxH.Text = ""
        txtbxB.Text = ""
        lblOutput.Text = ""
    End Sub

End Class
