' Computes peak stormwater runoff by the rational method, Q = C × (I − F) × A, from four text
' boxes, optionally in metric units, and saves or loads the form's inputs as plain text. Each
' TextChanged handler re-parses its box into a cached number and a success flag. Calculate reads
' only those caches and does nothing unless all four flags are true. Save and Open use the same
' seven-line layout in the same order, so a change to one needs the same change in the other.
Imports System.IO
Public Class frmStormWtrModRatMet
    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed value; the flags start
    ''' False, so Calculate stays inert until every box has been edited to a number.
    ''' </summary>
    Dim strInputC As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double
    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double
    Dim strInputF As String
    Dim blnInputF As Boolean
    Dim dblInputF As Double
    Dim strInputA As String
    Dim blnInputA As Boolean
    Dim dblInputA As Double
    Dim dblOutputQ As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If blnInputC = True And blnInputI = True And blnInputF = True And blnInputA = True Then
            Dim dblCalcI As Double = dblInputI
            Dim dblCalcF As Double = dblInputF
            Dim dblCalcA As Double = dblInputA

            If cbxMetric.Checked = True Then

                'Convert mm/hr to in/hr (Inputs for Intensity and infiltration must be in in/hr to apply rational method)
                dblCalcI = dblCalcI * 0.03937007874
                dblCalcF = dblCalcF * 0.03937007874

                'Convert ha to ac
                dblCalcA = dblCalcA * 2.471

            End If

            dblOutputQ = dblInputC * (dblCalcI - dblCalcF) * dblCalcA

            If cbxMetric.Checked = True Then
                'Convert Volume of Runoff Q from cfs to cms
                dblOutputQ = dblOutputQ * 0.028316847

            End If

            ' FormatNumber rounds to three decimals with the current culture's grouping; this
            ' displayed text is what Save writes.
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)

        End If
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        ' TryParse follows the current culture; on failure it sets the value to 0 and the flag to
        ' False.
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxI.TextChanged
        strInputI = txtbxI.Text
        blnInputI = Double.TryParse(strInputI, dblInputI)
    End Sub

    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the form's client area, without its title bar and borders.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim DialogResult As DialogResult = dlgSave.ShowDialog
        If DialogResult = DialogResult.OK Then
            ' Passing False overwrites any existing file instead of appending.
            Dim outFile As New StreamWriter(dlgSave.FileName, False)
            outFile.WriteLine(txtbxTitle.Text)
            'Write to file which units are being used
            If cbxMetric.Checked = True Then
                outFile.WriteLine("Metric")
            Else
                outFile.WriteLine("English")
            End If
            outFile.WriteLine(txtbxC.Text)
            outFile.WriteLine(txtbxI.Text)
            outFile.WriteLine(txtbxF.Text)
            outFile.WriteLine(txtbxA.Text)
            outFile.WriteLine(lblOutput.Text)
            outFile.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim DialogResult As DialogResult = dlgOpen.ShowDialog
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Dim inFile As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = inFile.ReadLine

            strMetric = inFile.ReadLine

            ' Any second line other than exactly "Metric", including a missing line, selects
            ' English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting each box's Text raises its TextChanged handler, so the parsed caches
            ' refresh. The output label is restored verbatim, not recomputed.
            txtbxC.Text = inFile.ReadLine
            txtbxI.Text = inFile.ReadLine
            txtbxF.Text = inFile.ReadLine
            txtbxA.Text = inFile.ReadLine
            lblOutput.Text = inFile.ReadLine

            inFile.Close()
        End If

    End Sub

    Private Sub txtbxF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxF.TextChanged
        strInputF = txtbxF.Text
        blnInputF = Double.TryParse(strInputF, dblInputF)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim Frm As New frmReferences()

        'show frmReferences
        Frm.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim Frm As New frmUnitConversion()

        'show form for unit conversions
        Frm.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click

        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes their handlers set every flag to False, so Calculate does
        ' nothing until new numbers are typed; the units checkbox keeps its state.
        txtbxTitle.Text = ""
        txtbxC.Text = ""
        txtbxI.Text = ""
        txtbxF.Text = ""
        txtbxA.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
