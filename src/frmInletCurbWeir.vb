Public Class frmInletCurbWeir
    '   Declare variables for input values
    Private strInputH As String
    Private blnInputH As Boolean
    Private dblInputH As Double
    Private strInputL As String
    Private blnInputL As Boolean
    Private dblInputL As Double
    '   Declare variables for output value
    Private dblOutputQ As Double
    '   Declare variables for metric conversions
    Private strMetric As String
    ' #####   SUBROUTINES     #####

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        '   Input error check and calculations
        If (blnInputH And blnInputL) Then
            ' Work on copies so repeated clicks never convert the stored inputs to feet a second
            ' time.
            Dim dblH As Double = dblInputH
            Dim dblL As Double = dblInputL
            ' The weir coefficient 3.0 holds only in English units, so metric H and L are
            ' converted from metres to feet first.
            If cbxMetric.Checked = True Then
                '   Convert to English units
                dblH *= 3.280839895
                dblL *= 3.280839895
            End If
            '   Perform primary calculation
            dblOutputQ = 3 * dblL * (dblH ^ (3 / 2))
            ' For metric output, cubic feet per second become cubic metres per second. Example: H
            ' = 0.5 ft and L = 10 ft give Q = 3 × 10 × 0.5^1.5 ≈ 10.607 cfs.
            If cbxMetric.Checked = True Then
                '   Convert flow back to metric units
                dblOutputQ *= 0.028316847
            End If
            '   Print output values to form
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)
        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        '   Input checking and variable assignment
        strInputH = txtbxH.Text
        ' Empty or non-numeric text clears the flag and sets the value to zero. Calculate then
        ' does nothing, and the previous result stays on screen.
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        '   Input checking and variable assignment
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        '   Send form to printer
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '   Open previously saved values
        Dim srInputValues As System.IO.StreamReader
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            srInputValues = New System.IO.StreamReader(dlgOpen.FileName)
            '   Assign values back to form fields
            txtbxTitle.Text = srInputValues.ReadLine
            '   Metric units?
            Me.strMetric = srInputValues.ReadLine
            ' Any other line, including a missing one at end of file, selects English units.
            If Me.strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            '   Input values
            txtbxH.Text = srInputValues.ReadLine
            ' Setting these boxes fires their TextChanged handlers, so the inputs are parsed
            ' again. The stored Q is shown as saved and is not recalculated.
            txtbxL.Text = srInputValues.ReadLine
            '   Print Q result to form
            lblOutput.Text = srInputValues.ReadLine
            srInputValues.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        '   Save all fields to a data file
        Dim srOutputValues As System.IO.StreamWriter
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Overwrites any existing file. The line order here must match the order read back in
            ' the Open handler: title, units, H, L, Q.
            srOutputValues = New System.IO.StreamWriter(dlgSave.FileName, False)
            '   Print title to file
            srOutputValues.WriteLine(txtbxTitle.Text)
            '   Print units to file
            If cbxMetric.Checked = True Then
                srOutputValues.WriteLine("Metric")
            Else
                srOutputValues.WriteLine("English")
            End If
            '   Print values and results to file
            srOutputValues.WriteLine(txtbxH.Text)
            srOutputValues.WriteLine(txtbxL.Text)
            srOutputValues.WriteLine(lblOutput.Text)
            srOutputValues.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        '   Close form
        Me.Close()

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        '   Open References form
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        '   Open Conversions form
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        '   Open Calculator
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        '   Clear form
        txtbxTitle.Text = ""
        txtbxH.Text = ""
        txtbxL.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
