' Computes the critical depth of flow in a parabolic channel from a flow rate Q and a top width w.
' Each input box reparses its text into a number and a success flag whenever it changes, and
' Calculate runs only when both flags are set. Metric inputs are converted to feet and cubic feet
' per second for the formula, and the depth is converted back to meters. Save and Open share a
' five-line text layout: title, unit word, width, flow and result.
Imports System.IO

Public Class frmChanneldParabola

    ' Inputs & Outputs   '  (use "l" prefix for values that are local in btnCalculate.click event.)
    Dim strInputQ As String    '        flow through channel
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim strInputw As String     '       width of top of channel
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim dblOutputd As Double        '        depth of flow in channel
    Dim dblInputA As Double ' cross-sectional area of channel
    Dim dblInputWp As Double    'wetted perimeter
    Dim dblInputR As Double ' hydraulic radius
    Dim dblOutputQ As Double    '       flow through channel

    Dim strMetric As String
    ' Critical depth (dc) = (3(Q^2w/g)^(1/3))/2w
    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged

        strInputQ = txtbxQ.Text
        ' When parsing fails, TryParse leaves dblInputQ at zero and the flag False, which blocks
        ' btnCalculate_Click.
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)

    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' If either input is unparsed, nothing is computed and lblOutput keeps its previous text.
        If blnInputw = True And blnInputQ = True Then

            Dim lQ As Double = dblInputQ
            Dim lw As Double = dblInputw

            ' Converts cubic meters per second to cubic feet per second and meters to feet,
            ' because the formula uses g = 32.2 ft/s².
            If cbxMetric.Checked = True Then
                lQ = lQ * 35.314666213
                lw = lw * 3.280839895
            End If

            ' For example, Q = 10 and w = 4 gives 100*4/32.2 = 12.42, whose cube root is about
            ' 2.316. Then 3*2.316/8 gives about 0.868 ft.
            dblOutputd = (3 * ((lQ ^ 2 * lw / 32.2) ^ (1 / 3))) / (2 * lw)

            If cbxMetric.Checked = True Then
                ' Converts the depth from feet back to meters.
                dblOutputd = dblOutputd * 0.3048
            End If

            lblOutput.Text = (FormatNumber(dblOutputd.ToString, 3))

        End If

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged

        strInputw = txtbxw.Text
        ' Same parse-and-flag rule as txtbxQ_TextChanged.
        blnInputw = Double.TryParse(strInputw, dblInputw)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' File/Close
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' File/Print

        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' File/Save

        Dim sw As System.IO.StreamWriter

        Dim intSave As DialogResult
        intSave = dlgSave.ShowDialog()

        ' Cancelling the dialog writes nothing. Passing False to StreamWriter overwrites any
        ' existing file.
        If intSave = Windows.Forms.DialogResult.OK Then

            ' open file
            sw = New StreamWriter(dlgSave.FileName, False)

            ' The line order here must match the read order in ToolStripMenuItem1_Click.
            sw.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If

            sw.WriteLine(txtbxw.Text)
            sw.WriteLine(txtbxQ.Text)

            sw.WriteLine(lblOutput.Text)

            ' close file
            sw.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' File/Open

        Dim intOpen As DialogResult
        Dim sr As StreamReader
        intOpen = dlgOpen.ShowDialog()
        If intOpen = Windows.Forms.DialogResult.OK Then

            ' open file 
            sr = New StreamReader(dlgOpen.FileName)

            ' read data
            txtbxTitle.Text = sr.ReadLine
            ' Any second line other than exactly "Metric" leaves the box unchecked.
            strMetric = sr.ReadLine

            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting these boxes raises their TextChanged handlers, which reparse the loaded
            ' values, so Calculate works right after opening a file.
            txtbxw.Text = sr.ReadLine()
            txtbxQ.Text = sr.ReadLine()

            ' The saved result is shown as stored, not recomputed.
            lblOutput.Text = sr.ReadLine()

            ' close file
            sr.Close()

        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' References

        Dim frmReference As New frmReferences
        frmReference.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        ' Unit conversions

        Dim frmConverter As New frmUnitConversion
        frmConverter.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Calculator

        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Open pdf file of tables

        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the input boxes makes TryParse fail in their handlers, so Calculate does
        ' nothing until new values are entered.
        txtbxTitle.Text = ""
        txtbxw.Text = ""
        txtbxQ.Text = ""
        lblOutput.Text = ""

    End Sub

End Class
