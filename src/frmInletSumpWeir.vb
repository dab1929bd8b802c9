''' <summary>
''' Computes a flow rate from a head H and a length L typed by the user, using Q = 3·L·H^1.5, and
''' shows it rounded to two decimals. Each input box's TextChanged handler parses its text into
''' shared fields and sets a flag recording whether parsing succeeded, and Calculate reads only
''' those fields. When the metric box is checked, inputs are scaled into feet before the formula and
''' the result is scaled back afterwards. Menu items save or load the title, units, inputs and
''' output as five lines of a text file, print the form, and open helper windows.
''' </summary>
Public Class frmInletSumpWeir

    Dim strInputH As String
    Dim blnInputH As Boolean
    Dim dblInputH As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim dblOutputQ As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either input failed to parse, nothing happens and the previous output stays on
        ' screen. Example without metric: H=4 and L=1 give 3·1·4^1.5 = 24, shown as 24.00.
        If blnInputH = True And blnInputL = True Then
            Dim dblH As Double = dblInputH
            Dim dblL As Double = dblInputL
            If cbxMetric.Checked = True Then
                ' Metres are multiplied into feet so that the coefficient 3 is applied in the same
                ' units in both modes.
                dblH *= 3.280839895
                dblL *= 3.280839895
            End If
            dblOutputQ = 3 * dblL * (dblH ^ (3 / 2))
            If cbxMetric.Checked = True Then
                ' Scales the cubic-foot result into cubic metres.
                dblOutputQ *= 0.028316847
            End If
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 2)
        End If

    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text

        ' Empty or non-numeric text clears the flag, which blocks Calculate until the text is
        ' valid again.
        blnInputH = Double.TryParse(strInputH, dblInputH)

    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text

        blnInputL = Double.TryParse(strInputL, dblInputL)

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim Reader As System.IO.StreamReader
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Reader = New IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = Reader.ReadLine
            ' Lines must be read in the order Save writes them. Any second line other than
            ' "Metric", including a missing one, selects English units.
            strMetric = Reader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else : cbxMetric.Checked = False
            End If
            ' Setting these texts fires the TextChanged handlers, so the parsed values and flags
            ' are refreshed without retyping.
            txtbxH.Text = Reader.ReadLine
            txtbxL.Text = Reader.ReadLine
            lblOutput.Text = Reader.ReadLine
            Reader.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Writer As System.IO.StreamWriter
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' False overwrites an existing file instead of appending to it.
            Writer = New IO.StreamWriter(dlgSave.FileName, False)
            Writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                Writer.WriteLine("Metric")
            Else : Writer.WriteLine("English")
            End If
            Writer.WriteLine(txtbxH.Text)
            Writer.WriteLine(txtbxL.Text)
            Writer.WriteLine(lblOutput.Text)
            Writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim dlg As New frmReferences()
        dlg.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim dlg As New frmUnitConversion()
        dlg.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying these boxes makes their parse fail, so Calculate stays inactive until new
        ' values are entered. The metric checkbox is left unchanged.
        txtbxH.Text = ""
        txtbxL.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
