''' <summary>
''' Computes a submerged inlet-control culvert headwater from six numeric inputs, in English or
''' metric units, and saves or reloads the form's contents as a plain text file. Each input box's
''' TextChanged handler parses its text into a shared value and success flag, and the Calculate
''' button reads only those fields. The save and open handlers write and read the same nine lines in
''' the same order, so changing one means changing the other. The remaining menu items open helper
''' windows or external files.
''' </summary>
Public Class frmCulvertsICSubmerged

    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed value; the flags start
    ''' False, so Calculate does nothing until all six boxes have been edited to valid numbers.
    ''' </summary>
    Dim strInputA As String
    Dim blnInputA As Boolean
    Dim dblInputA As Double

    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double

    Dim strInputc As String
    Dim blnInputc As Boolean
    Dim dblInputc As Double

    Dim strInputY As String
    Dim blnInputY As Boolean
    Dim dblInputY As Double

    ''' <summary>
    ''' Last headwater computed, in feet or metres depending on the Metric box at the time of
    ''' calculation.
    ''' </summary>
    Dim dblOutputHW As Double
    ''' <summary>
    ''' Unit line read from an opened file.
    ''' </summary>
    Dim strMetric As String

    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        'Area - sf or sm
        strInputA = txtbxA.Text
        ' On a failed parse, including empty text, TryParse sets the value to 0 and the flag to
        ' False; parsing follows the current culture's number format.
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        'Discharge/Flow - cfs or cms
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        'Slope - ft/ft or m/m
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        'Interior height - ft or m
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxc.TextChanged
        'c constant - unitless
        strInputc = txtbxc.Text
        blnInputc = Double.TryParse(strInputc, dblInputc)
    End Sub

    Private Sub txtbxY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY.TextChanged
        'Y constant - unitless
        strInputY = txtbxY.Text
        blnInputY = Double.TryParse(strInputY, dblInputY)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        ' If any input is invalid the click is silently ignored and the label keeps its previous
        ' result.
        If blnInputA AndAlso blnInputQ AndAlso blnInputS AndAlso blnInputD AndAlso blnInputc AndAlso blnInputY Then

            ' Working copies are converted so the stored inputs stay in the units typed;
            ' converting the fields themselves would rescale them again on every click.
            Dim dblD As Double = dblInputD
            Dim dblA As Double = dblInputA
            Dim dblQ As Double = dblInputQ

            ' Slope, c and Y are ratios or unitless, so only height, area and discharge need
            ' converting.
            If cbxMetric.Checked = True Then
                dblD = dblD * 3.280839895 'm to ft
                dblA = dblA * 10.763910417 'sm to sf
                dblQ = dblQ * 35.314666213 'cms to cfs
            End If

            ' Evaluated in feet, square feet and cfs with c and Y applied unchanged, so metric
            ' inputs are converted first and the result back. The exponent binds before
            ' multiplication, so only the discharge term is squared. Example: D=4, A=16, Q=100,
            ' c=0.04, Y=0.7, S=0.01 gives 1.5625 + 2.8 - 0.02 = 4.3425.
            dblOutputHW = dblD * dblInputc * (dblQ / (dblA * (dblD ^ 0.5))) ^ 2 + dblD * dblInputY - dblD * 0.5 * dblInputS

            ' Converts the result back to metres, e.g. 4.3425 ft becomes about 1.3236 m.
            If cbxMetric.Checked = True Then dblOutputHW = dblOutputHW * 0.3048 'ft to m

            ' The string is turned back into a number and shown to three decimals with digit
            ' grouping, e.g. 1.323594 shows as 1.324.
            lblOutputHW.Text = FormatNumber(dblOutputHW.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Cancelling the dialog writes nothing.
        Dim intResult As Integer = dlgSave.ShowDialog

        If intResult = System.Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file rather than appending.
            Dim stwrSave As New System.IO.StreamWriter(dlgSave.FileName, False)

            stwrSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                stwrSave.WriteLine("Metric")
            Else
                stwrSave.WriteLine("English")
            End If
            stwrSave.WriteLine(txtbxA.Text)
            stwrSave.WriteLine(txtbxQ.Text)
            stwrSave.WriteLine(txtbxS.Text)
            stwrSave.WriteLine(txtbxD.Text)
            stwrSave.WriteLine(txtbxc.Text)
            stwrSave.WriteLine(txtbxY.Text)
            stwrSave.WriteLine(lblOutputHW.Text)

            stwrSave.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim intResult As Integer = dlgOpen.ShowDialog

        If intResult = System.Windows.Forms.DialogResult.OK Then
            ' Assigning each box's Text raises its TextChanged handler, so the parsed values and
            ' flags are refreshed as the file loads; a short file makes ReadLine return Nothing,
            ' leaving the later boxes empty.
            Dim strdOpen As New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strdOpen.ReadLine
            strMetric = strdOpen.ReadLine
            ' Only an exact "Metric" line selects metric; any other text, or a missing line, means
            ' English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxA.Text = strdOpen.ReadLine
            txtbxQ.Text = strdOpen.ReadLine
            txtbxS.Text = strdOpen.ReadLine
            txtbxD.Text = strdOpen.ReadLine
            txtbxc.Text = strdOpen.ReadLine
            txtbxY.Text = strdOpen.ReadLine
            ' The saved result is shown as stored and is not recalculated from the loaded inputs.
            lblOutputHW.Text = strdOpen.ReadLine

            strdOpen.Close()

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' A new non-modal window owned by this form is opened on every click.
        Dim objReferences As New frmReferences
        objReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objUnitConversion As New frmUnitConversion
        objUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the Windows calculator from a fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Opens the PDF with whatever program the shell associates with it, from a fixed install
        ' path.
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing the boxes fires their TextChanged handlers, resetting every flag to False; the
        ' Metric box is left as it was.
        txtbxTitle.Text = ""
        txtbxA.Text = ""
        txtbxQ.Text = ""
        txtbxS.Text = ""
        txtbxD.Text = ""
        txtbxc.Text = ""
        txtbxY.Text = ""
        lblOutputHW.Text = ""
    End Sub

End Class
