''' <summary>
''' Computes a contraction head loss from two velocities, two areas and a coefficient typed into
''' text boxes. Each TextChanged handler parses its box into a cached Double and a success flag. The
''' Calculate handler runs only when all five flags are set: it converts metric inputs to feet and
''' square feet, applies K·V2²/2g·(1−A2/A1)² with g = 32.2, and converts the head back to meters.
''' The save and open menu handlers write and read the title, unit system, five raw inputs and
''' output as one line each, in the same fixed order, so the two must change together.
''' </summary>
Public Class frmFFContraction

    ''' <summary>
    ''' Each input keeps a text, parse-flag and value triple, written only by that box's TextChanged
    ''' handler; flags start False, so Calculate does nothing until every box holds a number.
    ''' </summary>
    Dim strInputV1 As String
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double
    Dim strInputV2 As String
    Dim blnInputV2 As Boolean
    Dim dblInputV2 As Double
    Dim strInputA1 As String
    Dim blnInputA1 As Boolean
    Dim dblInputA1 As Double
    Dim strInputA2 As String
    Dim blnInputA2 As Boolean
    Dim dblInputA2 As Double
    Dim strInputK As String
    Dim blnInputK As Boolean
    Dim dblInputK As Double

    Dim dblOutputH As Double

    Dim strMetric As String

    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        strInputV1 = txtbxV1.Text
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Private Sub txtbxV2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV2.TextChanged
        strInputV2 = txtbxV2.Text
        blnInputV2 = Double.TryParse(strInputV2, dblInputV2)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any flag is False the handler exits silently and lblOutput keeps its previous text.
        If blnInputV1 = True And blnInputV2 = True And blnInputA1 = True And blnInputA2 = True And blnInputK = True Then
            Dim dblV1 As Double = dblInputV1
            Dim dblV2 As Double = dblInputV2
            Dim dblA1 As Double = dblInputA1
            Dim dblA2 As Double = dblInputA2
            ' Conversion works on local copies, so the cached values stay in the user's units for
            ' the next click; K has no units and is used as entered.
            If cbxMetric.Checked = True Then
                'Input Units
                dblV1 = dblV1 * 3.28084       'm/sec to fps
                dblV2 = dblV2 * 3.28084       'm/sec to fps
                dblA1 = dblA1 * 10.763910417  'm2 to ft2
                dblA2 = dblA2 * 10.763910417  'm2 to ft2
            End If
            'Calculation
            'dblOutputH = K(V2^2)/2g(1-A2/A1)^2
            dblOutputH = dblInputK * (dblV2 ^ 2 / (2 * 32.2) * (1 - dblA2 / dblA1) ^ 2)
            'Output Units
            If cbxMetric.Checked = True Then 'Return to M from FT
                ' The head was computed in feet; for example K = 0.5, V2 = 10 fps, A2/A1 = 0.5
                ' gives 0.5 × 100/64.4 × 0.25 ≈ 0.194 ft, shown as about 0.059 m when metric.
                dblOutputH = dblOutputH * 0.3048
            End If
            ' Shown rounded to three decimal places.
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub txtbxA1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA1.TextChanged
        strInputA1 = txtbxA1.Text
        blnInputA1 = Double.TryParse(strInputA1, dblInputA1)
    End Sub

    Private Sub txtbxA2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA2.TextChanged
        strInputA2 = txtbxA2.Text
        blnInputA2 = Double.TryParse(strInputA2, dblInputA2)
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim OutFile As IO.StreamWriter

        If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' False overwrites any existing file rather than appending.
            OutFile = New System.IO.StreamWriter(dlgSave.FileName, False)

            OutFile.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                OutFile.WriteLine("Metric")
            Else
                OutFile.WriteLine("English")
            End If

            OutFile.WriteLine(txtbxV1.Text)
            OutFile.WriteLine(txtbxV2.Text)
            OutFile.WriteLine(txtbxA1.Text)
            OutFile.WriteLine(txtbxA2.Text)
            OutFile.WriteLine(txtbxK.Text)
            OutFile.WriteLine(lblOutput.Text)

            OutFile.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim InFile As IO.StreamReader

        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then

            InFile = New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = InFile.ReadLine()
            ' Only the exact text "Metric" selects metric; any other line, including a missing
            ' one, leaves the box unchecked.
            strMetric = InFile.ReadLine()

            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Assigning each Text fires its TextChanged handler, so the cached values and flags
            ' are refreshed as the file is read.
            txtbxV1.Text = InFile.ReadLine()
            txtbxV2.Text = InFile.ReadLine()
            txtbxA1.Text = InFile.ReadLine()
            txtbxA2.Text = InFile.ReadLine()
            txtbxK.Text = InFile.ReadLine()
            ' The output is restored from the saved text, not recomputed from the loaded inputs.
            lblOutput.Text = InFile.ReadLine()

            InFile.Close()

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim Form As New frmReferences

        ' Passing Me makes this form the owner of the modeless window.
        Form.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim Form As New frmUnitConversion

        Form.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Empty boxes fail TryParse in their handlers, clearing every flag so Calculate does
        ' nothing until new numbers are entered.
        txtbxTitle.Text = ""
        txtbxV1.Text = ""
        txtbxV2.Text = ""
        txtbxA1.Text = ""
        txtbxA2.Text = ""
        txtbxK.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
