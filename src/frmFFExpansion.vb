''' <summary>
''' Computes H = K × (V1 − V2)² / 64.4 from three typed values and shows it to three decimals, with
''' menu items to save, reload, print and clear the form and to open other tools. Each input box's
''' TextChanged handler parses its text into a Double field and a success flag, and the Calculate
''' click reads only those fields, so it relies on every handler having run. When the metric box is
''' checked, V1 and V2 are scaled by 3.28084 before the formula and the result by 0.3048 after it.
''' Saving and opening share a fixed eight-line text layout that must keep the same order in both
''' methods.
''' </summary>
Public Class frmFFExpansion

    'declare variables for V1
    Private strInputV1 As String
    ''' <summary>
    ''' Each flag is True only while its box's current text parses as a Double; all start False, so
    ''' Calculate does nothing until every box has been given a valid number.
    ''' </summary>
    Private blnInputV1 As Boolean
    Private dblInputV1 As Double

    'declare variables for V2 
    Private strInputV2 As String
    Private blnInputV2 As Boolean
    Private dblInputV2 As Double

    'declare variables for A1 
    Private strInputA1 As String
    Private blnInputA1 As Boolean
    Private dblInputA1 As Double

    'declare variables for A2 
    Private strInputA2 As String
    Private blnInputA2 As Boolean
    Private dblInputA2 As Double

    'declare variables for K 
    Private strInputK As String
    Private blnInputK As Boolean
    Private dblInputK As Double

    'declare variables for output
    Private dblOutputH As Double

    Private strMetric As String
    '--------------------------------------------------------------------------------------------------
    Private Sub txtbxV1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxV1.TextChanged
        ' This also runs when Text is set from code, as Open and Clear do, so those keep the
        ' parsed fields current; on a failed parse TryParse leaves 0 in the Double, but the flag
        ' keeps it from being used.
        strInputV1 = txtbxV1.Text
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub txtbxV2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxV2.TextChanged
        strInputV2 = txtbxV2.Text
        blnInputV2 = Double.TryParse(strInputV2, dblInputV2)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        ' If any box is blank or unparsable the click changes nothing and the previous output
        ' stays. The "= True" binds only to blnInputK, which gives the same result.
        If blnInputV1 And blnInputV2 And blnInputA1 And blnInputA2 And blnInputK = True Then

            Dim dblV1 As Double = dblInputV1
            Dim dblV2 As Double = dblInputV2
            Dim dblA1 As Double = dblInputA1
            Dim dblA2 As Double = dblInputA2

            ' Only the local copies are scaled, so the stored inputs stay in the units the user
            ' typed.
            If cbxMetric.Checked = True Then
                dblV1 = dblV1 * 3.28084
                dblV2 = dblV2 * 3.28084
                dblA1 = dblA1 * 10.763910417
                dblA2 = dblA2 * 10.763910417
            End If

            ' Example, box unchecked, K=0.5, V1=10, V2=4: (10−4)² = 36, 36/64.4 ≈ 0.559, times 0.5
            ' ≈ 0.2795. Because the difference is squared, swapping V1 and V2 gives the same H.
            dblOutputH = dblInputK * ((((dblV1 - dblV2) ^ 2) / 64.4))

            If cbxMetric.Checked = True Then
                ' Example, box checked, K=1, V1=3, V2=1: scaled to 9.84252 and 3.28084, difference
                ' 6.56168, squared ≈ 43.056, /64.4 ≈ 0.66857, times 0.3048 ≈ 0.2038.
                dblOutputH = dblOutputH * 0.3048
            End If

            ' FormatNumber rounds to three decimals, so 0.2795 shows as 0.280.
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub txtbxA1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxA1.TextChanged
        strInputA1 = txtbxA1.Text
        blnInputA1 = Double.TryParse(strInputA1, dblInputA1)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub txtbxA2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxA2.TextChanged
        strInputA2 = txtbxA2.Text
        blnInputA2 = Double.TryParse(strInputA2, dblInputA2)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub txtbxK_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    '---------------------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' FullWindow prints the whole form window as it appears on screen.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dr As DialogResult
        Dim sw As System.IO.StreamWriter

        dr = (dlgSave.ShowDialog)
        If dr = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites an existing file. Line order is title, unit word, V1, V2,
            ' A1, A2, K, output.
            sw = New System.IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxV1.Text)
            sw.WriteLine(txtbxV2.Text)
            sw.WriteLine(txtbxA1.Text)
            sw.WriteLine(txtbxA2.Text)
            sw.WriteLine(txtbxK.Text)
            ' The label is saved as shown, so the file can hold a result that no longer matches
            ' inputs edited after the last Calculate.
            sw.WriteLine(lblOutput.Text)
            sw.Close()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim sr As System.IO.StreamReader
        Dim dr As DialogResult

        dr = (dlgOpen.ShowDialog())
        If dr = Windows.Forms.DialogResult.OK Then
            sr = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = sr.ReadLine
            ' Any line other than exactly "Metric" unchecks the box.
            strMetric = sr.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting these texts fires each TextChanged handler, so the parsed fields and flags
            ' follow the loaded file.
            txtbxV1.Text = sr.ReadLine
            txtbxV2.Text = sr.ReadLine
            txtbxA1.Text = sr.ReadLine
            txtbxA2.Text = sr.ReadLine
            txtbxK.Text = sr.ReadLine
            ' The result is restored as stored text, not recalculated.
            lblOutput.Text = sr.ReadLine
            sr.Close()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ReferenceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        ' Each click creates a new instance owned by this form, so it stays above this form and
        ' closes with it.
        frmRef.Show(Me)
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ConversionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub CalculatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes each handler set its flag False, so Calculate does nothing
        ' until new values are entered.
        txtbxTitle.Text = ""
        txtbxV1.Text = ""
        txtbxV2.Text = ""
        txtbxA1.Text = ""
        txtbxA2.Text = ""
        txtbxK.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
