''' <summary>
''' Computes a culvert head from six typed inputs, and saves or loads those inputs and the result as
''' a small text file. Each text box's TextChanged handler parses its text into a Double field and a
''' success flag. The Calculate button reads only those fields, so a value counts only after its box
''' has fired TextChanged. When the metric box is checked, the inputs are scaled to English units
''' before the formula runs, and the head is scaled back afterwards. Save and Open use the same
''' nine-line layout, and Open refills the boxes through their Text properties, so the parse
''' handlers run again.
''' </summary>
Public Class frmCulvertOC

#Region "Variables"


    'Declare Input variables, names should start with strInput
    Dim strInputA As String
    ''' <summary>
    ''' Each input keeps the raw text, whether TryParse accepted it, and the parsed value. The flag
    ''' stays at its default False until the box first changes, so an untouched box blocks
    ''' calculation.
    ''' </summary>
    Dim blnInputA As Boolean
    Dim dblInputA As Double

    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double

    Dim strInputN As String
    Dim blnInputN As Boolean
    Dim dblInputN As Double

    Dim strInputKen As String
    Dim blnInputKen As Boolean
    Dim dblInputKen As Double

    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double

    'Declare Output variables, names should start with dblOutput
    Dim dblOutputV As Double
    Dim dblOutputH As Double

    'Declare supporting variables here
    Dim strMetric As String

#End Region

#Region "Validation"

    '********************************************* Data Validation *****************************************************

    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        ' TryParse uses the current culture. On failure it sets the value to 0 and the flag to
        ' False, so empty or non-numeric text stops Calculate from running.
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub txtbxN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxN.TextChanged
        strInputN = txtbxN.Text
        blnInputN = Double.TryParse(strInputN, dblInputN)
    End Sub

    Private Sub txtbxKen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxKen.TextChanged
        strInputKen = txtbxKen.Text
        blnInputKen = Double.TryParse(strInputKen, dblInputKen)
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

#End Region

#Region "Calculations"

    '********************************************* Calculations *****************************************************

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        'Check input data
        If blnInputA And blnInputQ And blnInputL And blnInputN And blnInputKen And blnInputR Then

            ' The local copies are converted, so the stored fields stay in the user's units. N and
            ' Ken are never copied and go into the formula unscaled.
            Dim dblA As Double = dblInputA
            Dim dblQ As Double = dblInputQ
            Dim dblL As Double = dblInputL
            Dim dblR As Double = dblInputR

            'Metric inputs
            If cbxMetric.Checked = True Then
                dblA = dblA * 10.763910417
                dblQ = dblQ * 35.314666213
                dblL = dblL * 3.280839895
                dblR = dblR * 3.280839895

            End If

            ' This is Double division, so an area of 0 gives Infinity (or NaN if Q is also 0)
            ' rather than an exception.
            dblOutputV = dblQ / dblA
            ' Example: A=10 and Q=50 give V=5. With Ken=0.5, N=0.012, L=100 and R=1, the friction
            ' term is 0.000144*29.1*100/1 = 0.419, so H = (1+0.5+0.419)*25/64.4 ≈ 0.745.
            dblOutputH = (1 + dblInputKen + ((dblInputN ^ 2) * 29.1 * dblL) / (dblR ^ (4 / 3))) * ((dblOutputV ^ 2) / (2 * (32.2)))

            'Metric output
            If cbxMetric.Checked = True Then
                ' Only the head is scaled back. dblOutputV stays in English units and is never
                ' displayed.
                dblOutputH = dblOutputH * 0.3048
            End If


            ' Formats to three decimals. When any flag is False this line is skipped and the label
            ' keeps its earlier text.
            lblOutputH.Text = FormatNumber(dblOutputH.ToString, 3)

        End If

    End Sub


#End Region

#Region "MenuStrip"

    '**************************************** Format MenuStrip ***********************************************************

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = Me.dlgSave.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites an existing file. The write order must match the reads in the Open
            ' handler: title, unit word, A, Q, L, N, Ken, R, head.
            Dim writer As New System.IO.StreamWriter(dlgSave.FileName, False)

            writer.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If

            writer.WriteLine(txtbxA.Text)
            writer.WriteLine(txtbxQ.Text)
            writer.WriteLine(txtbxL.Text)
            writer.WriteLine(txtbxN.Text)
            writer.WriteLine(txtbxKen.Text)
            writer.WriteLine(txtbxR.Text)
            ' The head is saved as the label's formatted text, not recomputed, so it reflects the
            ' last calculation.
            writer.WriteLine(lblOutputH.Text)


            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = Me.dlgOpen.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            Dim reader As New System.IO.StreamReader(dlgOpen.FileName)

            ' Assigning each line to a box's Text fires its TextChanged handler, which refreshes
            ' the parsed fields and flags.
            txtbxTitle.Text = reader.ReadLine
            strMetric = reader.ReadLine

            ' Only the exact line "Metric" checks the box. Any other line, or a missing one, means
            ' English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            txtbxA.Text = reader.ReadLine
            txtbxQ.Text = reader.ReadLine
            txtbxL.Text = reader.ReadLine
            txtbxN.Text = reader.ReadLine
            txtbxKen.Text = reader.ReadLine
            txtbxR.Text = reader.ReadLine
            lblOutputH.Text = reader.ReadLine
            reader.Close()

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        frmRef.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

#End Region

    ''' <summary>
    ''' Emptying the input boxes fires their handlers and sets all six flags to False, so Calculate
    ''' does nothing until new values are entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxA.Text = ""
        txtbxQ.Text = ""
        txtbxL.Text = ""
        txtbxN.Text = ""
        txtbxKen.Text = ""
        txtbxR.Text = ""
        lblOutputH.Text = ""
    End Sub

End Class
