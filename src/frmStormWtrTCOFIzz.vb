' A Windows form that takes five numeric inputs, computes two results from them, and can save,
' reload, print or clear its contents. It also opens helper forms and external files. Each input's
' TextChanged handler keeps a cached raw string, a parse-success flag and a parsed value, and
' Calculate reads only those fields. Save and open share one fixed line order, so a change to
' either must be matched in the other.
Imports Microsoft.VisualBasic.PowerPacks.Printing

Public Class frmStormWtrTCOFIzz

    ''' <summary>
    ''' Each input has three fields, all refreshed together by its TextChanged handler: the raw
    ''' text, whether it parsed as a Double, and the parsed value.
    ''' </summary>
    Dim strInputC As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double
    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double
    Dim strInputLo As String
    Dim blnInputLo As Boolean
    Dim dblInputLo As Double
    Dim strInputCr As String
    Dim blnInputCr As Boolean
    Dim dblInputCr As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    'define outputs
    Dim dblOutputb As Double
    ''' <summary>
    ''' Only Calculate writes these, and the labels show formatted copies of them.
    ''' </summary>
    Dim dblOutputTc As Double

    ''' <summary>
    ''' Holds the unit line read by the open handler.
    ''' </summary>
    Dim strMetric As String


    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        ' TryParse uses the current culture and sets the value to 0 and the flag to False on
        ' failure, so empty or non-numeric text blocks Calculate.
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxI.TextChanged
        strInputI = txtbxI.Text
        blnInputI = Double.TryParse(strInputI, dblInputI)
    End Sub

    Private Sub txtbxLo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLo.TextChanged
        strInputLo = txtbxLo.Text
        blnInputLo = Double.TryParse(strInputLo, dblInputLo)
    End Sub

    Private Sub txtbxCr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCr.TextChanged
        strInputCr = txtbxCr.Text
        blnInputCr = Double.TryParse(strInputCr, dblInputCr)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'verify that all inputs have numeric data
        If blnInputC = True And blnInputI = True And blnInputCr = True And _
            blnInputLo = True And blnInputS = True Then

            'start again from the entered values
            blnInputI = Double.TryParse(strInputI, dblInputI)
            blnInputLo = Double.TryParse(strInputLo, dblInputLo)

            'convert inputs if needed
            If cbxMetric.Checked = True Then
                dblInputI = dblInputI * 0.03937007874
                dblInputLo = dblInputLo * 3.280839895
            End If

            'print out the approriate results
            'Tc = (41bLo^1/3)/(CI^2/3)
            dblOutputb = (0.0007 * dblInputI + dblInputCr) / (dblInputS ^ (1 / 3))
            ' FormatNumber converts the string back to a number and rounds it to two decimals.
            lblOutputb.Text = FormatNumber(dblOutputb.ToString, 2)
            ' Tc uses b, so b must be computed first. For example, with I=100, Cr=0.93 and S=1, b
            ' = (0.07+0.93)/1 = 1.00; then with C=1 and Lo=8, Tc = 41·1·2/100^(2/3) = 82/21.54 ≈
            ' 3.81. A zero divisor gives Infinity or NaN rather than an exception.
            dblOutputTc = (41 * dblOutputb * dblInputLo ^ (1 / 3)) / (dblInputC * dblInputI) ^ (2 / 3)
            lblOutputTc.Text = FormatNumber(dblOutputTc.ToString, 2)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close program
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints only the form's client area through the PrintForm component.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print
        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'save
        Dim dlgResult As DialogResult = dlgSave.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file, and the nine lines below must stay in the order
            ' the open handler reads them.
            Dim outStream As New System.IO.StreamWriter(dlgSave.FileName, False)
            outStream.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                outStream.WriteLine("Metric")
            Else
                outStream.WriteLine("English")
            End If

            ' The raw text is saved, so metric values are stored as typed and converted again on
            ' the next Calculate.
            outStream.WriteLine(txtbxC.Text)
            outStream.WriteLine(txtbxI.Text)
            outStream.WriteLine(txtbxLo.Text)
            outStream.WriteLine(txtbxCr.Text)
            outStream.WriteLine(txtbxS.Text)
            outStream.WriteLine(lblOutputb.Text)
            outStream.WriteLine(lblOutputTc.Text)
            outStream.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'open
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' Reads back the save order line by line; past the end, ReadLine returns Nothing and
            ' the remaining boxes end up empty.
            Dim inStream As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = inStream.ReadLine()
            strMetric = inStream.ReadLine()

            ' Any line other than exactly "Metric" selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else : cbxMetric.Checked = False
            End If

            ' Setting Text raises TextChanged, so the cached parse fields refresh as if the values
            ' had been typed.
            txtbxC.Text = inStream.ReadLine()
            txtbxI.Text = inStream.ReadLine()
            txtbxLo.Text = inStream.ReadLine()
            txtbxCr.Text = inStream.ReadLine()
            txtbxS.Text = inStream.ReadLine()
            ' Results are shown as saved, not recomputed.
            lblOutputb.Text = inStream.ReadLine()
            lblOutputTc.Text = inStream.ReadLine()
            inStream.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'open references
        Dim frmRef As New frmReferences
        ' Creates a new owned, non-modal window on each click.
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Open conversions form
        Dim frmUnits As New frmUnitConversion
        frmUnits.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'open windows calculator
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Opens a fixed file path through the shell's associated program.
    ''' </summary>
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        'open tables
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'clear data
        txtbxTitle.Text = ""
        ' Clearing raises TextChanged, which sets every flag False, so Calculate does nothing
        ' until all five boxes hold numbers again.
        txtbxC.Text = ""
        txtbxI.Text = ""
        txtbxLo.Text = ""
        txtbxCr.Text = ""
        txtbxS.Text = ""
        lblOutputb.Text = ""
        lblOutputTc.Text = ""
    End Sub
End Class
