''' <summary>
''' Computes a Froude number as the square root of Q²·B / (32.2·A³) from three text boxes, and can
''' save, open, print and clear those entries. Each box's TextChanged handler parses its text into a
''' cached Double and a success flag, and the Calculate button reads only those cached values. The
''' save and open handlers share one six-line file layout, in this order: title, unit system, Q, A,
''' B, result. Setting the boxes' text on open or clear fires the TextChanged handlers, which keeps
''' the cached values in step with the screen.
''' </summary>
Public Class frmChannelFroudeOther

    ' Declare Variable For Text Boxes
    Dim strInputA As String
    ''' <summary>
    ''' Starts False, so Calculate does nothing until this box has parsed.
    ''' </summary>
    Dim blnInputA As Boolean
    Dim dblInputA As Double

    ' Declare Variables for Inputs
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    ' Declare Variables for Inputs
    Dim strInputB As String
    Dim blnInputB As Boolean
    Dim dblInputB As Double


    Dim dblOutputFr As Double

    ' For Metric Conversion
    Dim strMetric As String

    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        ' When parsing fails, TryParse sets the value to 0; the flag is what keeps that 0 out of
        ' the calculation.
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If blnInputA = True And blnInputQ = True And blnInputB = True Then

            ' The values are copied to locals so the metric conversion below never changes the
            ' cached inputs, and repeated clicks do not apply the conversion again.
            Dim dblQ As Double = dblInputQ
            Dim dblB As Double = dblInputB
            Dim dblA As Double = dblInputA

            ' Inputs are converted to feet-based units because the 32.2 in the formula is gravity
            ' in ft/s².
            If cbxMetric.Checked Then
                dblQ = dblQ * 35.314666213       'Converts cms to cfs
                dblB = dblB * 3.280839895         'Converts m to ft
                dblA = dblA * 10.763910417        'Converts sm to sf
            Else
            End If

            ' Example: Q=100, B=10 and A=50 give 100000 / (32.2·125000) ≈ 0.02484, whose square
            ' root is about 0.158. An A of 0 divides by zero, which with Doubles gives Infinity
            ' rather than an error.
            dblOutputFr = (((dblQ ^ 2) * dblB) / (32.2 * (dblA ^ 3))) ^ 0.5

            ' The result is shown rounded to two decimals, so the example above displays 0.16.
            lblOutput.Text = FormatNumber(dblOutputFr.ToString, 2)

        Else

        End If
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)


    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim result As DialogResult = dlgSave.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            Dim writeFile As New IO.StreamWriter(dlgSave.FileName, False)
            writeFile.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked Then
                writeFile.WriteLine("Metric")
            Else
                writeFile.WriteLine("English")
            End If

            writeFile.WriteLine(txtbxQ.Text)
            writeFile.WriteLine(txtbxA.Text)
            writeFile.WriteLine(txtbxB.Text)
            writeFile.WriteLine(lblOutput.Text)
            writeFile.Close()
        Else
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim result As DialogResult = dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim readFile As New IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = readFile.ReadLine()

            strMetric = readFile.ReadLine()
            ' Any line other than exactly "Metric", including a missing one, is treated as English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Assigning Text fires TextChanged, which re-parses the box and refreshes its cached
            ' value and flag.
            txtbxQ.Text = readFile.ReadLine()
            txtbxA.Text = readFile.ReadLine()
            txtbxB.Text = readFile.ReadLine()
            ' The stored result is shown as saved; it is not recalculated.
            lblOutput.Text = readFile.ReadLine()
            readFile.Close()
        Else

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim NewForm As New frmReferences()
        NewForm.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim NewForm As New frmUnitConversion()
        NewForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The empty text fails to parse, so all three flags become False. Calculate then does
        ' nothing until the boxes are filled in again. The metric checkbox keeps its state.
        txtbxTitle.Text = ""
        txtbxQ.Text = ""
        txtbxA.Text = ""
        txtbxB.Text = ""
        lblOutput.Text = ""

    End Sub

End Class
