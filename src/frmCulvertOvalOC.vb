' Computes the head loss of a full-flowing oval culvert from the entrance loss coefficient, span,
' diameter, Manning's n, discharge and length. Each input box's TextChanged handler parses its
' text into a shared Double field and a success flag, and Calculate reads only those fields.
' Metric inputs are converted to feet and cubic feet per second before the formula runs, and the
' head is converted back to meters afterwards. Save and Open write and read a nine-line text file
' in one fixed order, and the other menu items close, print or open helper windows.
Imports System.IO

'Equation from Equation 5.40 calculating h_L, Chow, Open Channel Hydraulics
Public Class frmCulvertOvalOC
    'Inputs
    Dim strInputKe As String 'Entrance loss coefficient
    ''' <summary>
    ''' Each flag holds whether its box last parsed as a number; the flags start False, so Calculate
    ''' does nothing until every box has been edited or loaded.
    ''' </summary>
    Dim blnInputKe As Boolean
    Dim dblInputKe As Double
    Dim strInputB As String 'Span
    Dim blnInputB As Boolean
    Dim dblInputB As Double
    Dim strInputD As String 'Diameter of pipe
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim strInputn As String 'Manning's "n" roughness coefficient
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputQ As String 'Discharge rate
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim strInputL As String 'Length of culvert
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    'Output
    Dim dblOutputH As Double 'Head
    Dim strMetric As String 'Metric checkbox

    Private Sub txtbxKe_TextChanged(sender As Object, e As EventArgs) Handles txtbxKe.TextChanged
        strInputKe = txtbxKe.Text
        ' On a failed parse TryParse sets the value to 0 and the flag to False.
        blnInputKe = Double.TryParse(strInputKe, dblInputKe)
    End Sub

    Private Sub txtbxD_TextChanged(sender As Object, e As EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxn_TextChanged(sender As Object, e As EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub txtbxQ_TextChanged(sender As Object, e As EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxL_TextChanged(sender As Object, e As EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        ' If any input is unparsed, nothing happens and the label keeps its previous result.
        If blnInputKe And blnInputB And blnInputD And blnInputn And blnInputQ And blnInputL Then
            ' The values are copied into locals so the metric conversion never changes the stored
            ' fields. Ke and n are dimensionless and are not converted.
            Dim dblB As Double = dblInputB
            Dim dblD As Double = dblInputD
            Dim dblL As Double = dblInputL
            Dim dblQ As Double = dblInputQ

            If cbxMetric.Checked Then
                ' Meters are converted to feet (3.280839895 ft per m), and discharge is converted
                ' from cubic meters to cubic feet (35.314666213 ft³ per m³).
                dblB *= 3.280839895
                dblD *= 3.280839895
                dblL *= 3.280839895
                dblQ *= 35.314666213
            End If
            ' The result is the sum of the entrance term and the friction term, times (Q/10)². For
            ' example, Q = 10 makes that factor 1, so the head equals the bracketed sum. A zero
            ' span or diameter gives an infinite or NaN value, not an exception.
            dblOutputH = ((2.364 * (1 + dblInputKe) / ((dblB * dblD) ^ 2)) + ((334.0# * dblInputn ^ 2 * dblL / ((dblB * dblD) ^ 2 * dblD ^ (4 / 3))))) * (dblQ / 10) ^ 2
            If cbxMetric.Checked Then
                ' The head is converted from feet back to meters.
                dblOutputH *= 0.3048
            End If
            ' The value is shown rounded to three decimal places.
            lblOutputH.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim strSave As StreamWriter

        ' File layout: title, unit system, Ke, B, D, n, L, Q, head. Open reads the lines back in
        ' this same order.
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file.
            strSave = New StreamWriter(dlgSave.FileName, False)

            strSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                strSave.WriteLine("Metric")
            Else
                strSave.WriteLine("English")
            End If
            strSave.WriteLine(txtbxKe.Text)
            strSave.WriteLine(txtbxB.Text)
            strSave.WriteLine(txtbxD.Text)
            strSave.WriteLine(txtbxn.Text)
            strSave.WriteLine(txtbxL.Text)
            strSave.WriteLine(txtbxQ.Text)
            strSave.WriteLine(lblOutputH.Text)

            strSave.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim strOpen As StreamReader

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then

            strOpen = New StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strOpen.ReadLine()
            strMetric = strOpen.ReadLine
            ' Any line other than exactly "Metric" selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting each Text fires its TextChanged handler, which re-parses the value, so
            ' Calculate works right after loading.
            txtbxKe.Text = strOpen.ReadLine()
            txtbxB.Text = strOpen.ReadLine()
            txtbxD.Text = strOpen.ReadLine()
            txtbxn.Text = strOpen.ReadLine()
            txtbxL.Text = strOpen.ReadLine()
            txtbxQ.Text = strOpen.ReadLine()
            ' The saved result is shown as stored, not recalculated.
            lblOutputH.Text = strOpen.ReadLine()

            strOpen.Close()
        End If
    End Sub

    Private Sub txtbxB_TextChanged(sender As Object, e As EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences

        ' The window opens modeless and owned by this form.
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConv As New frmUnitConversion

        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the Windows Calculator from its fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TablesToolStripMenuItem.Click
        ' The PDF opens in whatever program the shell associates with it.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf") 'Opens entrance and exit coefficient tables
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Emptying the input boxes makes each parse fail, so Calculate stays inactive until all
        ' six are filled again.
        txtbxTitle.Text = ""
        txtbxKe.Text = ""
        txtbxB.Text = ""
        txtbxD.Text = ""
        txtbxn.Text = ""
        txtbxL.Text = ""
        txtbxQ.Text = ""
        lblOutputH.Text = ""
    End Sub
End Class
