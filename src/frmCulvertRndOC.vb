''' <summary>
''' Computes the head needed to pass a flow through a round culvert from entrance coefficient,
''' diameter, roughness, length and discharge, in English or metric units. Each text box's change
''' handler parses its value into form fields, and the calculate button reads only those fields, so
''' values that are typed, loaded from a file or cleared all pass through the same parsing. The head
''' formula works in English units, so metric inputs are converted first and the result is converted
''' back. Menu handlers save and load the title, unit choice, inputs and shown result as an
''' eight-line text file, print the form, and open helper windows or files.
''' </summary>
Public Class frmCulvertRndOC

    'Declare inputs
    Dim strInputKe As String
    ''' <summary>
    ''' Each input keeps its raw text, a flag set by TryParse, and the parsed number; TryParse
    ''' leaves the number at zero when the text does not parse.
    ''' </summary>
    Dim blnInputKe As Boolean
    Dim dblInputKe As Double

    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double

    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double

    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double


    'Declare outputs
    Dim dblOutputH As Double

    ''' <summary>
    ''' Holds the unit line read back from a saved file; only the exact text "Metric" selects metric
    ''' mode.
    ''' </summary>
    Dim strMetric As String
    '***************************************************
    'Input validation events
    '***************************************************
    Private Sub txtbxKe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxKe.TextChanged
        strInputKe = txtbxKe.Text
        ' Runs on every change, so the flag always matches the current text, including text set by
        ' loading or clearing.
        blnInputKe = Double.TryParse(strInputKe, dblInputKe)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    '***************************************************
    'Button Click events
    '***************************************************
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        'Calculate head when all inputs are valid
        If blnInputKe And blnInputD And blnInputn And blnInputQ And blnInputL Then

            ' Example in English units: Ke 0.5, D 3, n 0.012, L 100 and Q 100 give (0.04667 +
            ' 0.01915) x 100, about 6.583 ft of head.
            Dim dblCalcD As Double = dblInputD
            ' Working copies keep metric conversion from overwriting the parsed fields that the
            ' next click reuses; if any flag above is false the whole block is skipped and the
            ' label keeps its old result.
            Dim dblCalcL As Double = dblInputL
            Dim dblCalcQ As Double = dblInputQ

            ' Only D, L and Q are converted, from metres to feet and from cubic metres per second
            ' to cubic feet per second; Ke and n are used as entered, so D of 1 m becomes about
            ' 3.281 ft.
            If cbxMetric.Checked = True Then 'Convert to English before calculating
                dblCalcD = dblCalcD * 3.280839895
                dblCalcL = dblCalcL * 3.280839895
                dblCalcQ = dblCalcQ * 35.314666213
            End If
            'Calculate head
            dblOutputH = (2.5204 * (1 + dblInputKe) / (dblCalcD ^ 4) + (466.18 * dblInputn ^ 2 * dblCalcL) / (dblCalcD ^ (16 / 3))) * (dblCalcQ / 10) ^ 2

            ' The formula yields feet, so metric mode turns it into metres to match the inputs,
            ' e.g. 6.583 ft becomes about 2.01 m.
            If cbxMetric.Checked = True Then 'Convert to metric if appropriate
                dblOutputH = dblOutputH * 0.3048
            End If

            'Format and display output
            lblOutputH.Text = FormatNumber(dblOutputH.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the client area of the form.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites the chosen file rather than appending; lines go out as title, unit
            ' word, Ke, D, n, L, Q, then the displayed head text, and the open handler reads them
            ' back in exactly this order.
            Dim myWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            myWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                myWriter.WriteLine("Metric")
            Else
                myWriter.WriteLine("English")
            End If

            myWriter.WriteLine(txtbxKe.Text)
            myWriter.WriteLine(txtbxD.Text)
            myWriter.WriteLine(txtbxn.Text)
            myWriter.WriteLine(txtbxL.Text)
            myWriter.WriteLine(txtbxQ.Text)
            myWriter.WriteLine(lblOutputH.Text)
            myWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' Setting each text box fires its change handler, so loaded values are parsed and
            ' ready for Calculate, while the head label shows the saved text without any
            ' recalculation.
            Dim myReader As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = myReader.ReadLine
            strMetric = myReader.ReadLine

            ' Any unit line other than exactly "Metric", including a missing one, leaves the form
            ' in English mode.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            txtbxKe.Text = myReader.ReadLine
            txtbxD.Text = myReader.ReadLine
            txtbxn.Text = myReader.ReadLine
            txtbxL.Text = myReader.ReadLine
            txtbxQ.Text = myReader.ReadLine
            lblOutputH.Text = myReader.ReadLine
            myReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Opens a new non-modal window owned by this form each time the item is chosen.
        Dim NewForm As New frmReferences
        NewForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim NewForm As New frmUnitConversion
        NewForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Opens the tables document from a fixed install path with whatever program the shell
        ' associates with it.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the inputs fires their change handlers, so every flag becomes false and
        ' Calculate does nothing until values are entered again.
        txtbxTitle.Text = ""
        txtbxKe.Text = ""
        txtbxD.Text = ""
        txtbxn.Text = ""
        txtbxL.Text = ""
        txtbxQ.Text = ""
        lblOutputH.Text = ""
    End Sub
End Class
