''' <summary>
''' Computes a flow rate from a head H and a width B typed as text, using a step table for the
''' coefficient K and an exponent that depends on the width, and works in feet internally with
''' optional metric input and output. The TextChanged handlers parse each box into shared fields,
''' and Calculate reads only those fields. Save writes the title, unit system, H, B and the shown
''' result as five lines, and Open reads them back in the same order.
''' </summary>
Public Class frmParshallFlume
    ''' <summary>
    ''' Each input keeps its raw text, whether it parsed, and the parsed value; the flags start
    ''' False, so Calculate does nothing until both boxes hold numbers.
    ''' </summary>
    Dim strInputH As String
    Dim blnInputH As Boolean
    Dim dblInputH As Double
    Dim strInputB As String
    Dim blnInputB As Boolean
    Dim dblInputB As Double
    Dim dblInputN As Double
    Dim dblInputK As Double
    Dim dblOutputQ As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' If either box fails to parse, the previous result stays on the label.
        If blnInputH = True And blnInputB = True Then
            Dim dblEnglishH As Double = dblInputH
            Dim dblEnglishB As Double = dblInputB

            ' Metric inputs are taken as metres and scaled to feet, since the K table and exponent
            ' are applied to feet.
            If cbxMetric.Checked = True Then
                dblEnglishH = dblEnglishH * 3.280839895
                dblEnglishB = dblEnglishB * 3.280839895
            End If

            dblInputN = 1.522 * dblEnglishB ^ 0.026

            ' The bands include 0.25 and 0.5 but exclude 1, so B = 1 falls through to K = 4.0.
            If dblEnglishB <= 0.25 Then
                dblInputK = 3.97
            ElseIf dblEnglishB <= 0.5 Then
                dblInputK = 4.12
            ElseIf dblEnglishB < 1 Then
                dblInputK = 4.09
            Else
                dblInputK = 4.0
            End If

            ' Example: B = 1 and H = 2 give n = 1.522 and K = 4.0, so Q = 4 × 2^1.522 ≈ 11.488.
            dblOutputQ = dblInputK * dblEnglishB * dblEnglishH ^ dblInputN

            ' Converts cubic feet back to cubic metres so the result matches the metric input
            ' units.
            If cbxMetric.Checked = True Then
                dblOutputQ = dblOutputQ * 0.028316847
            End If

            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)

        End If
    End Sub
    Private Sub txtbxH_TextChanged(sender As Object, e As EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub

    Private Sub txtbxB_TextChanged(sender As Object, e As EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgresult As DialogResult
        Dim strmWriter As IO.StreamWriter

        dlgresult = dlgSave.ShowDialog

        If dlgresult = Windows.Forms.DialogResult.OK Then
            strmWriter = New IO.StreamWriter(dlgSave.FileName, False)

            strmWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmWriter.WriteLine("Metric")
            Else
                strmWriter.WriteLine("English")
            End If
            strmWriter.WriteLine(txtbxH.Text)
            strmWriter.WriteLine(txtbxB.Text)
            strmWriter.WriteLine(lblOutput.Text)


            strmWriter.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim strmReader As IO.StreamReader
        Dim dlgresult As DialogResult

        dlgresult = dlgOpen.ShowDialog
        If dlgresult = Windows.Forms.DialogResult.OK Then
            strmReader = New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strmReader.ReadLine()
            strMetric = strmReader.ReadLine()
            ' Any second line other than exactly "Metric" selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these boxes fires their TextChanged handlers, which refreshes the parse
            ' flags; the result line is restored as text, not recalculated.
            txtbxH.Text = strmReader.ReadLine()
            txtbxB.Text = strmReader.ReadLine()
            lblOutput.Text = strmReader.ReadLine()

            strmReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences

        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnit As New frmUnitConversion

        frmUnit.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Emptying H and B makes their parses fail, so Calculate stays idle until new numbers are
    ''' typed; the unit checkbox is left unchanged.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxH.Text = ""
        txtbxB.Text = ""
        lblOutput.Text = ""
    End Sub

End Class
