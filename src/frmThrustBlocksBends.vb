' Sizes a thrust block for a pipe bend: each input box's TextChanged handler parses its text into
' a value and a success flag, and the Calculate button uses those fields only when all five flags
' are set. Calculate works in English units internally, converting metric inputs first and the
' results back afterwards. The menu handlers save and reload one plain-text line per field in a
' fixed order, print the form, and open helper windows.
Imports System.IO

Public Class frmThrustBlocksBends
    ''' <summary>
    ''' Each input has a raw text, a TryParse success flag and a parsed value, all kept current by
    ''' that box's TextChanged handler; the flags start False.
    ''' </summary>
    Private strInputp As String
    Private blnInputp As Boolean
    Private dblInputp As Double
    Private strInputR As String
    Private blnInputR As Boolean
    Private dblInputR As Double
    Private strInputAngle As String
    Private blnInputAngle As Boolean
    Private dblInputAngle As Double
    Private strInputa As String
    Private blnInputa As Boolean
    Private dblInputa As Double
    Private strInputFS As String
    Private blnInputFS As Boolean
    Private dblInputFS As Double
    Private dblOutputT As Double
    Private dblOutputA As Double
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input is missing or unparsable, nothing is recomputed and the output labels keep
        ' their previous text.
        If blnInputR And blnInputp And blnInputAngle And blnInputa And blnInputFS Then
            Dim dblp As Double = dblInputp
            Dim dblR As Double = dblInputR
            Dim dbla As Double = dblInputa
            'Convert from Kpa to psi, mm to in and Nsm to psf if metric
            If cbxMetric.Checked = True Then
                dblp = dblp * 0.1450377
                dblR = dblR * 0.03937007874
                dbla = dbla * 0.020885434304149134
            End If
            'Do the calculation.
            dblOutputT = 6.2832 * dblR ^ 2 * dblp * System.Math.Sin(dblInputAngle * 0.01745329252 / 2)
            ' Bearing area is thrust times safety factor over the allowable bearing value, e.g.
            ' 15994.6·1.5/3000 ≈ 7.997 sf; a bearing value of zero gives an infinite or NaN result
            ' rather than an exception.
            dblOutputA = dblOutputT * dblInputFS / dbla
            'Convert from lb to N and sf to sm if metric units
            If cbxMetric.Checked = True Then
                dblOutputT = dblOutputT * 4.4482216 'lb to N
                dblOutputA = dblOutputA * 0.09290304 'sf to sm
            End If
            'Show the result. (3 decimal places)
            lblOutputT.Text = FormatNumber(dblOutputT.ToString, 3)
            lblOutputA.Text = FormatNumber(dblOutputA.ToString, 3)
        End If
    End Sub


    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' Text that does not parse leaves the flag False, which blocks Calculate until the box
        ' holds a number again.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Writes a title, a unit line of "Metric" or "English", the five inputs and the two
            ' output texts, one per line; the open handler reads them back in exactly this order.
            Dim s As New StreamWriter(dlgSave.FileName, False)
            s.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                s.WriteLine("Metric")
            Else : s.WriteLine("English")
            End If
            s.WriteLine(txtbxp.Text)
            s.WriteLine(txtbxR.Text)
            s.WriteLine(txtbxAngle.Text)
            s.WriteLine(txtbxa.Text)
            s.WriteLine(txtbxFS.Text)
            s.WriteLine(lblOutputT.Text)
            s.WriteLine(lblOutputA.Text)

            s.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim s As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = s.ReadLine()
            ' Any unit line other than "Metric", including a missing one, loads as English.
            strMetric = s.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else : cbxMetric.Checked = False
            End If
            ' Assigning each box's text raises its TextChanged handler, so the parsed values and
            ' flags are refreshed from the file without retyping.
            txtbxp.Text = s.ReadLine
            txtbxR.Text = s.ReadLine
            txtbxAngle.Text = s.ReadLine
            txtbxa.Text = s.ReadLine
            txtbxFS.Text = s.ReadLine
            ' The outputs are restored as saved text, not recomputed, so they may not match the
            ' inputs until Calculate is pressed.
            lblOutputT.Text = s.ReadLine
            lblOutputA.Text = s.ReadLine
            s.Close()
        End If
    End Sub

    Private Sub txtbxp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxp.TextChanged
        strInputp = txtbxp.Text
        blnInputp = Double.TryParse(strInputp, dblInputp)
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
    End Sub

    Private Sub txtbxa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa.TextChanged
        strInputa = txtbxa.Text
        blnInputa = Double.TryParse(strInputa, dblInputa)
    End Sub

    Private Sub txtbxFS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxFS.TextChanged
        strInputFS = txtbxFS.Text
        blnInputFS = Double.TryParse(strInputFS, dblInputFS)
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frm As New frmReferences
        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes every TryParse fail, clearing all flags so Calculate does
        ' nothing until new values are entered.
        txtbxTitle.Text = ""
        txtbxp.Text = ""
        txtbxR.Text = ""
        txtbxAngle.Text = ""
        txtbxa.Text = ""
        txtbxFS.Text = ""
        lblOutputT.Text = ""
        lblOutputA.Text = ""
    End Sub
End Class
