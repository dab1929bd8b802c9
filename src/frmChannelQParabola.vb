' Computes flow through a parabolic open channel with Manning's equation from top width, depth,
' slope and roughness typed into the form. Each text box's TextChanged handler parses its text
' into a value and a success flag, and the Calculate button reads only those fields, never the
' boxes themselves. In metric mode, inputs are converted to feet, the calculation runs in English
' units, and the results are converted back. Menu items save and reload the inputs and shown
' results as a ten-line text file, print the form, or open helper forms and programs.
Imports Microsoft.VisualBasic.PowerPacks.Printing

Public Class frmChannelQParabola


    
    ''' <summary>
    ''' Each input keeps three fields: the raw text, whether it parsed, and the parsed value. The
    ''' flag stays False until the box's text first changes to a number.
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

    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputQ As Double

    Dim strMetric As String

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text  'input data

        ' On a failed parse, TryParse leaves dblInputd at 0 and the False flag blocks calculation.
        blnInputd = Double.TryParse(strInputd, dblInputd) 'convert text to number and perform data validation        
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text  'input data

        blnInputS = Double.TryParse(strInputS, dblInputS) 'convert text to number and perform data validation        
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text  'input data

        blnInputn = Double.TryParse(strInputn, dblInputn) 'convert text to number and perform data validation        
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' All four inputs must have parsed, or the click does nothing and the labels keep their
        ' earlier results.
        If blnInputw = True And blnInputd = True And blnInputn = True And blnInputS = True Then
            Dim dblw As Double = dblInputw
            Dim dbld As Double = dblInputd
            ' Metric width and depth are turned into feet so the English-unit constant 1.486
            ' applies. Slope and roughness have no units to convert.
            If cbxMetric.Checked = True Then
                dblw = dblw * 3.28083989
                dbld = dbld * 3.280839895
            End If
            ' Area is two thirds of top width times depth, and the perimeter uses w + 8d²/(3w).
            ' For w = 10 and d = 2 this gives A = 13.333, Wp = 10 + 32/30 = 11.067 and R = 1.205.
            ' A zero width or roughness gives Infinity or NaN from Double division rather than an
            ' exception.
            dblInputA = (2 / 3) * dbld * dblw
            dblInputWp = dblw + 8 * dbld ^ 2 / (3 * dblw)
            dblInputR = dblInputA / dblInputWp
            ' This evaluates as (1.486·A/n)·R^(2/3)·S^0.5, since ^ binds tighter than * and /,
            ' which then run left to right.
            dblOutputQ = 1.486 * dblInputA / dblInputn * dblInputR ^ (2 / 3) * dblInputS ^ 0.5

            ' Converts square feet, feet and cubic feet per second to square metres, metres and
            ' cubic metres per second.
            If cbxMetric.Checked = True Then
                dblInputA = dblInputA * 0.09290304
                dblInputWp = dblInputWp * 0.3048
                dblInputR = dblInputR * 0.3048
                dblOutputQ = dblOutputQ * 0.028316847
            End If

            lblOutputA.Text = FormatNumber(dblInputA.ToString, 3) 'Round result to 3 decimals
            lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3) 'Round result to 3 decimals
            lblOutputR.Text = FormatNumber(dblInputR.ToString, 3) 'Round result to 3 decimals
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3) 'Round result to 3 decimals
        End If

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text  'input data

        blnInputw = Double.TryParse(strInputw, dblInputw) 'convert text to number and perform data validation        
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim x As DialogResult
        Dim ts As IO.StreamWriter
        x = dlgSave.ShowDialog()
        ' Writes the title, the unit word, the four input texts and the four result labels, one
        ' per line. The open handler reads them back in exactly this order.
        If x = Windows.Forms.DialogResult.OK Then
            ts = New IO.StreamWriter(dlgSave.FileName, False)
            ts.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                ts.WriteLine("Metric")
            Else
                ts.WriteLine("English")
            End If
            ts.WriteLine(txtbxw.Text)
            ts.WriteLine(txtbxd.Text)
            ts.WriteLine(txtbxS.Text)
            ts.WriteLine(txtbxn.Text)
            ts.WriteLine(lblOutputA.Text)
            ts.WriteLine(lblOutputWp.Text)
            ts.WriteLine(lblOutputR.Text)
            ts.WriteLine(lblOutput.Text)
            ts.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim x As DialogResult
        Dim r As IO.StreamReader
        'Use an OpenFileDialog to capture the filename
        x = dlgOpen.ShowDialog()
        If x = Windows.Forms.DialogResult.OK Then
            r = New IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = r.ReadLine
            ' Any unit line other than exactly "Metric" selects English.
            strMetric = r.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Assigning the boxes fires their TextChanged handlers, so the parsed fields follow
            ' the loaded text. The result labels are restored as saved, not recomputed.
            txtbxw.Text = r.ReadLine
            txtbxd.Text = r.ReadLine
            txtbxS.Text = r.ReadLine
            txtbxn.Text = r.ReadLine
            lblOutputA.Text = r.ReadLine
            lblOutputWp.Text = r.ReadLine
            lblOutputR.Text = r.ReadLine
            lblOutput.Text = r.ReadLine
            r.Close()
        End If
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

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the input boxes makes their parses fail, so Calculate does nothing until new
        ' values are entered.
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
