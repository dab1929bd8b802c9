''' <summary>
''' Computes the head loss across a pipe contraction from an upstream velocity V1 and a downstream
''' velocity V2. Each text box handler parses its text into shared fields and a validity flag, and
''' the Calculate button reads only those fields. Save writes a five-line text file in a fixed
''' order: title, unit system, V1, V2 and the result. Open reads the lines back in that same order.
''' </summary>
Public Class frmPFContraction
#Region "Global Variables Declaration"
    'input variables - velocities
    Dim strInputV1 As String
    ''' <summary>
    ''' True only when the V1 text parses as a Double. It starts False, so Calculate does nothing
    ''' until both boxes hold numbers.
    ''' </summary>
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double
    Dim strInputV2 As String
    Dim blnInputV2 As Boolean
    Dim dblInputV2 As Double
    'output variable - head loss
    Dim dblOutputH As Double
    'variable for measurement system
    Dim strMetric As String
#End Region
    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        'obtain input value from textbox
        strInputV1 = txtbxV1.Text
        ' On failure TryParse sets dblInputV1 to 0, but the False flag keeps that value out of the
        ' calculation.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub

    Private Sub txtbxV2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV2.TextChanged
        'obtain input value from textbox
        strInputV2 = txtbxV2.Text
        blnInputV2 = Double.TryParse(strInputV2, dblInputV2)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'check to ensure all input variables have a numeric value
        If blnInputV1 = True And blnInputV2 = True Then
            Dim dblV1 As Double = dblInputV1
            Dim dblV2 As Double = dblInputV2
            If cbxMetric.Checked = True Then
                ' Metric velocities are converted from m/s to ft/s, because the formula's 64.4 is
                ' 2g in ft/s².
                dblV1 = dblV1 * 3.28084
                dblV2 = dblV2 * 3.28084
            End If
            'performs the calculation
            dblOutputH = 0.1 * (((dblV2 ^ 2) / 64.4) - ((dblV1 ^ 2) / 64.4))
            ' The result above is in feet. For example, V1 = 4 and V2 = 10 ft/s give 0.1 × (1.553
            ' − 0.248) ≈ 0.130 ft. For metric input, multiplying by 0.3048 turns it back into
            ' metres.
            If cbxMetric.Checked = True Then
                dblOutputH = dblOutputH * 0.3048
            End If
            'displays the result
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, so the window frame is left out.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        Dim writer As IO.StreamWriter
        'save the inputs to the form and the result to a text file
        If result = DialogResult.OK Then
            ' False overwrites any existing file. The write order must match the read order in the
            ' open handler.
            writer = New System.IO.StreamWriter(dlgSave.FileName, False)
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxV1.Text)
            writer.WriteLine(txtbxV2.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        Dim reader As IO.StreamReader
        'retrieve inputs and results from saved file
        If result = DialogResult.OK Then
            reader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = reader.ReadLine
            strMetric = reader.ReadLine
            ' Any second line other than exactly "Metric" clears the checkbox.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning these boxes runs their TextChanged handlers, so the parsed fields follow
            ' the loaded values. The result label shows the saved text and is not recalculated.
            txtbxV1.Text = reader.ReadLine
            txtbxV2.Text = reader.ReadLine
            lblOutput.Text = reader.ReadLine
            reader.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim references As New frmReferences
        references.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim conversion As New frmUnitConversion
        conversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Empty text fails to parse, so both flags become False and Calculate stays idle until new
        ' numbers are entered.
        txtbxV1.Text = ""
        txtbxV2.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
