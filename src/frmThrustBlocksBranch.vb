''' <summary>
''' Windows form that computes a force as pi times R squared times p, and an area as that force
''' times FS divided by a. Each input text box's change handler parses its text into a cached Double
''' and a validity flag, and Calculate reads only those cached values. When the metric box is
''' checked, inputs are scaled before the formulas and outputs are scaled back afterwards. Save and
''' Open write and read the same eight lines in the same fixed order, so changing one means changing
''' the other.
''' </summary>
Public Class frmThrustBlocksBranch


    ''' <summary>
    ''' Each input has three fields: the raw text, whether it parsed, and the parsed value. The
    ''' flags start False, so Calculate does nothing until all four boxes have held a valid number.
    ''' </summary>
    Dim strInputp As String
    Dim blnInputp As Boolean
    Dim dblInputp As Double

    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double

    Dim strInputa As String
    Dim blnInputa As Boolean
    Dim dblInputa As Double

    Dim strInputFS As String
    Dim blnInputFS As Boolean
    Dim dblInputFS As Double

    Dim dblOutputT As Double
    Dim dblOutputA As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' If any input fails to parse, the earlier outputs are left in the labels unchanged.
        If blnInputR = True And blnInputp = True And blnInputa = True And blnInputFS = True Then

            ' Local copies are used so the metric scaling below never alters the cached inputs.
            Dim dblp As Double = dblInputp
            Dim dblR As Double = dblInputR
            Dim dbla As Double = dblInputa

            If cbxMetric.Checked = True Then
                dblp = dblp * 0.1450377
                dblR = dblR * 0.03937007874
                dbla = dbla * 0.020885434304149134
            End If

            ' Worked example with metric unchecked: p=100 and R=6 give T = 3.1416*36*100 =
            ' 11309.76. With FS=1.5 and a=2000, A = 11309.76*1.5/2000 = 8.48232, shown as 8.482.
            dblOutputT = 3.1416 * (dblR ^ 2) * (dblp)
            ' FS is used unscaled in both modes. Because this is Double division, a value of zero
            ' for a gives an infinite area instead of raising an exception.
            dblOutputA = (dblOutputT * dblInputFS) / (dbla)

            ' Scaling the results back only after both formulas keeps A computed from the unscaled
            ' T.
            If cbxMetric.Checked = True Then
                dblOutputT = dblOutputT * 4.4482216
                dblOutputA = dblOutputA * 0.09290304
            End If

            ' FormatNumber rounds the displayed value to three decimal places.
            lblOutputT.Text = FormatNumber(dblOutputT.ToString, 3)
            lblOutputA.Text = FormatNumber(dblOutputA.ToString, 3)
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' TryParse sets the flag False and the value to zero on bad or empty text, so clearing a
        ' box disables Calculate.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim FileWriter As IO.StreamWriter
        Dim strResults As Windows.Forms.DialogResult

        strResults = dlgSave.ShowDialog()

        If strResults = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            FileWriter = New IO.StreamWriter(dlgSave.FileName, False)

            ' Line order: title, unit system, p, R, a, FS, T, A. The open handler reads the lines
            ' back in exactly this order.
            FileWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                FileWriter.WriteLine("Metric")
            Else : FileWriter.WriteLine("English")
            End If

            FileWriter.WriteLine(txtbxp.Text)
            FileWriter.WriteLine(txtbxR.Text)
            FileWriter.WriteLine(txtbxa.Text)
            FileWriter.WriteLine(txtbxFS.Text)
            FileWriter.WriteLine(lblOutputT.Text)
            FileWriter.WriteLine(lblOutputA.Text)


            ' The writer is not closed if an exception occurs before this line.
            FileWriter.Close()
        End If

    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim FileReader As IO.StreamReader
        Dim strResults As Windows.Forms.DialogResult

        strResults = dlgOpen.ShowDialog()

        If strResults = Windows.Forms.DialogResult.OK Then
            FileReader = New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = FileReader.ReadLine()
            ' Any text other than exactly "Metric" selects English units.
            strMetric = FileReader.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else : cbxMetric.Checked = False
            End If
            ' Setting these Text properties raises their TextChanged handlers, which refreshes the
            ' cached values and flags from the loaded file. The outputs are restored as saved, not
            ' recalculated.
            txtbxp.Text = FileReader.ReadLine()
            txtbxR.Text = FileReader.ReadLine()
            txtbxa.Text = FileReader.ReadLine()
            txtbxFS.Text = FileReader.ReadLine()
            lblOutputT.Text = FileReader.ReadLine()
            lblOutputA.Text = FileReader.ReadLine()

            FileReader.Close()
        End If
    End Sub

    Private Sub txtbxp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxp.TextChanged
        strInputp = txtbxp.Text
        blnInputp = Double.TryParse(strInputp, dblInputp)
    End Sub

    Private Sub txtbxa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa.TextChanged
        strInputa = txtbxa.Text
        blnInputa = Double.TryParse(strInputa, dblInputa)
    End Sub

    Private Sub txtbxFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxFS.TextChanged
        strInputFS = txtbxFS.Text
        blnInputFS = Double.TryParse(strInputFS, dblInputFS)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmNew As New frmReferences
        ' Each click opens a new, non-modal instance owned by this form.
        frmNew.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmNew As New frmUnitConversion
        frmNew.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the calculator from a fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the input boxes also clears their validity flags through the TextChanged
        ' handlers.
        txtbxTitle.Text = ""
        txtbxp.Text = ""
        txtbxR.Text = ""
        txtbxa.Text = ""
        txtbxFS.Text = ""
        lblOutputT.Text = ""
        lblOutputA.Text = ""
    End Sub

End Class
