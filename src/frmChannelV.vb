''' <summary>
''' Computes open-channel flow velocity with Manning's equation from hydraulic radius R, slope S and
''' roughness n, and shows it to three decimals. Each text box's TextChanged handler re-parses its
''' text into shared fields, and the Calculate button reads only those fields. Save writes the
''' title, the unit flag, the three inputs and the shown result as six lines. Open reads them back
''' in the same order. Setting the boxes on open fires TextChanged, so the loaded inputs are parsed
''' before the next Calculate.
''' </summary>
Public Class frmChannelV
    ''' <summary>
    ''' Each input has three fields: its raw text, whether it parsed, and the parsed value. These
    ''' stay current after every edit.
    ''' </summary>
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim dblOutputV As Double
    Dim strMetric As String

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' On a failed parse the flag becomes False and the value becomes 0, so Calculate skips the
        ' computation rather than using stale numbers.
        blnInputR = Double.TryParse(strInputR, dblInputR)

    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)

    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' When any input fails to parse, nothing happens and lblOutput keeps its previous text.
        If blnInputR = True And blnInputn = True And blnInputS = True Then

            Dim dblR As Double = dblInputR
            ' The 1.486 constant below is for feet, so a metric radius in metres is first
            ' converted to feet.
            If cbxMetric.Checked Then
                dblR = dblInputR * 3.280839895
            End If

            ' Example: R=1, S=0.0004, n=0.013 gives 114.31 × 1 × 0.02 ≈ 2.286 ft/s. An n of 0
            ' gives a division by zero.
            dblOutputV = (1.486 / dblInputn) * (dblR ^ (2 / 3)) * (dblInputS ^ (1 / 2))

            If cbxMetric.Checked Then
                ' Converts the ft/s result back to m/s for metric input.
                dblOutputV = dblOutputV * 0.3048
            End If

            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)
        End If


    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim output As System.IO.StreamWriter

        If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file rather than appending.
            output = New System.IO.StreamWriter(dlgSave.FileName, False)
            output.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                output.WriteLine("Metric")
            Else
                output.WriteLine("English")
            End If
            output.WriteLine(txtbxR.Text)
            output.WriteLine(txtbxS.Text)
            output.WriteLine(txtbxn.Text)
            ' The result is saved as displayed, so it may not match the inputs if they were edited
            ' after the last Calculate.
            output.WriteLine(lblOutput.Text)
            output.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim input As System.IO.StreamReader
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            input = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = (input.ReadLine())
            strMetric = input.ReadLine
            ' Any second line other than exactly "Metric", including a missing line, is treated as
            ' English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxR.Text = (input.ReadLine())
            txtbxS.Text = (input.ReadLine())
            txtbxn.Text = (input.ReadLine())
            ' The stored result is restored as text and is not recalculated.
            lblOutput.Text = (input.ReadLine())

            input.Close()
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim References As New frmReferences
        References.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim UnitConversion As New frmUnitConversion
        UnitConversion.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the program and returns without waiting for it.
        Call Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Call Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Blank text fails TryParse, so Calculate does nothing until all three inputs are entered
        ' again.
        txtbxR.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutput.Text = ""


    End Sub
End Class
