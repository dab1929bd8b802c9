''' <summary>
''' Computes flow velocity in a parabolic channel with Manning's equation, using top width, depth,
''' slope and roughness typed into text boxes. Each TextChanged handler reparses its box into a
''' form-level Double and a success flag. Calculate runs only when all four flags are true. It works
''' in feet internally and converts results back when the metric box is checked. Save and Open use a
''' ten-line text file whose line order must stay identical in both handlers.
''' </summary>
Public Class frmChannelVParabola
    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed value; flags start False,
    ''' so Calculate does nothing until every box has parsed.
    ''' </summary>
    Dim strInputd As String
    Dim blnInputd As Boolean
    Dim dblInputd As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    ''' <summary>
    ''' Area, wetted perimeter and hydraulic radius are kept in feet units while computing and hold
    ''' metric values only after the conversion step.
    ''' </summary>
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputV As Double
    Dim strMetric As String
    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        ' TryParse leaves dblInputd at 0 on failure, but the False flag stops that zero from
        ' reaching the formulas.
        blnInputd = Double.TryParse(strInputd, dblInputd)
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

        ' When any input is unparsable the handler exits silently and the result labels keep
        ' whatever they showed before.
        If blnInputw = True And blnInputd = True And blnInputn = True And blnInputS = True Then
            ' Local copies are converted so the stored fields keep the user's metric values for
            ' the next click.
            Dim dblw As Double = dblInputw
            Dim dbld As Double = dblInputd
            If cbxMetric.Checked = True Then
                dblw = dblw * 3.280839895
                dbld = dbld * 3.280839895
            End If
            ' Worked example in feet: w=6, d=2 gives A=(2/3)(2)(6)=8.
            dblInputA = (2 / 3) * dbld * dblw
            ' With w=6, d=2 this is 6+32/18=7.778, so R=8/7.778=1.029; a width of 0 makes this
            ' division yield a non-finite Double rather than an error.
            dblInputWp = dblw + ((8 * dbld ^ 2) / (3 * dblw))
            dblInputR = dblInputA / dblInputWp
            ' 1.486 is the English-unit Manning constant, which is why inputs were forced into
            ' feet; n=0.013, S=0.001 and R=1.029 give about 114.31×1.019×0.0316≈3.68 ft/s.
            dblOutputV = (1.486 / dblInputn) * (dblInputR ^ (2 / 3)) * (dblInputS ^ (1 / 2))
            If cbxMetric.Checked = True Then
                ' 0.09290304 converts square feet to square metres; 0.3048 converts feet (and
                ' ft/s) to metres (and m/s).
                dblInputA = dblInputA * 0.09290304
                dblInputWp = dblInputWp * 0.3048
                dblInputR = dblInputR * 0.3048
                dblOutputV = dblOutputV * 0.3048
            End If

            ' Results are shown rounded to three decimals and these rounded strings are what Save
            ' writes.
            lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)
            lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)
            lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)
            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)

        End If

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim s As System.Windows.Forms.DialogResult
        s = dlgSave.ShowDialog()
        If s = Windows.Forms.DialogResult.OK Then
            ' False means an existing file is overwritten, not appended to.
            Dim file As New System.IO.StreamWriter(dlgSave.FileName, False)
            file.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                file.WriteLine("Metric")
            Else
                file.WriteLine("English")
            End If
            file.WriteLine(txtbxw.Text)
            file.WriteLine(txtbxd.Text)
            file.WriteLine(txtbxS.Text)
            file.WriteLine(txtbxn.Text)
            file.WriteLine(lblOutputA.Text)
            file.WriteLine(lblOutputWp.Text)
            file.WriteLine(lblOutputR.Text)
            file.WriteLine(lblOutput.Text)
            file.Close()
        End If
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim s As System.Windows.Forms.DialogResult
        s = dlgOpen.ShowDialog
        If s = Windows.Forms.DialogResult.OK Then
            ' Lines are read in exactly the order Save wrote them; assigning the text boxes fires
            ' their TextChanged handlers, so the parsed values refresh, while the result labels
            ' are restored as saved text rather than recomputed.
            Dim file As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = file.ReadLine
            strMetric = file.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxw.Text = file.ReadLine
            txtbxd.Text = file.ReadLine
            txtbxS.Text = file.ReadLine
            txtbxn.Text = file.ReadLine
            lblOutputA.Text = file.ReadLine
            lblOutputWp.Text = file.ReadLine
            lblOutputR.Text = file.ReadLine
            lblOutput.Text = file.ReadLine
            file.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the input boxes fires their TextChanged handlers, which makes the parse flags
        ' False; the metric checkbox is left as it was.
        txtbxTitle.Text = ""
        txtbxw.Text = ""
        txtbxd.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputA.Text = ""
        lblOutputWp.Text = ""
        lblOutputR.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
