' Computes the critical depth of a rectangular channel from a flow rate and a channel width typed
' into text boxes, in English or metric units chosen by a checkbox. Each text box's change handler
' parses its text into a shared value and a success flag, and the Calculate button computes only
' when both flags are set. Inputs are converted to feet and cubic feet per second, the depth is
' computed, and the result is converted back to metres if needed. Menu items save and reload the
' title, unit choice, inputs and result as a five-line text file, print the form, and open helper
' forms and external files.
Option Explicit On
Option Strict On
Option Infer Off

Public Class frmChanneldRectangle
    ''' <summary>
    ''' Each str/bln/dbl trio holds an input's raw text, whether that text parsed, and the parsed
    ''' value; the bln flag is what gates calculation.
    ''' </summary>
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim dblOutputd As Double
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputQ As Double
    Dim strMetric As String

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        ' This runs on every text change, so the flag always matches the current text; a failed
        ' parse sets the value to zero and the flag to False.
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Because = binds tighter than And, this requires both flags to be true; if either input
        ' fails to parse, nothing is computed and the previous result stays on screen.
        If blnInputw And blnInputQ = True Then

            ' Critical depth is d = (Q²/(g·w²))^(1/3) with g = 32.2 ft/s², so it is evaluated in
            ' English units; for example, Q = 100 cfs and w = 10 ft give 10000/3220 ≈ 3.106, whose
            ' cube root is about 1.459 ft.
            Dim dblCalcQ As Double = dblInputQ
            Dim dblCalcw As Double = dblInputw

            '  Convert all input values to EE inputs
            If cbxMetric.Checked = True Then
                ' The conversion works on local copies, so the parsed fields keep the user's
                ' units.
                dblCalcQ = dblCalcQ * 35.314666213 ' cms to cfs
                dblCalcw = dblCalcw * 3.280839895 'm to ft
            End If

            'Do the math based on EE inputs

            ' Calculate critical depth in ft
            dblOutputd = (dblCalcQ ^ 2 / (32.2 * dblCalcw ^ 2)) ^ (1 / 3)

            'Convert output d to metric only based on flag checked within the calculation 
            If cbxMetric.Checked = True Then
                ' The depth is in feet at this point; converting only when the box is checked
                ' keeps the output in the same units as the inputs.
                dblOutputd = dblOutputd * 0.3048 ' ft to m
            End If

            'Display d answer
            lblOutput.Text = FormatNumber(dblOutputd.ToString, 3)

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
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' user does the file naming
        Dim reply As DialogResult = dlgSave.ShowDialog()

        If reply = Windows.Forms.DialogResult.OK Then

            ' using a streamwriter
            Dim stSaveFile As IO.StreamWriter

            ' False overwrites any existing file. The lines are title, unit word, width, flow and
            ' displayed result, and the open handler reads them back in that same order.
            stSaveFile = New IO.StreamWriter(dlgSave.FileName, False)
            stSaveFile.WriteLine(txtbxTitle.Text)

            ' deal with "M" checkbox before reading text boxes
            If cbxMetric.Checked = True Then
                stSaveFile.WriteLine("Metric")
            Else
                stSaveFile.WriteLine("English")
            End If

            stSaveFile.WriteLine(txtbxw.Text)
            stSaveFile.WriteLine(txtbxQ.Text)
            stSaveFile.WriteLine(lblOutput.Text)

            stSaveFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim reply As DialogResult = dlgOpen.ShowDialog()

        If reply = Windows.Forms.DialogResult.OK Then

            Dim stOpenFile As IO.StreamReader

            stOpenFile = New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = stOpenFile.ReadLine
            ' Any second line other than exactly "Metric" clears the checkbox, so English is the
            ' fallback.
            strMetric = stOpenFile.ReadLine

            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting these texts raises their TextChanged handlers, which reparse the values, so
            ' Calculate works on loaded data without retyping.
            txtbxw.Text = stOpenFile.ReadLine
            txtbxQ.Text = stOpenFile.ReadLine
            lblOutput.Text = stOpenFile.ReadLine

            stOpenFile.Close()

        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' Show(Me) makes the new form owned by this one, so it stays above this form and closes
        ' with it.
        Dim frmNewFormObj As New frmReferences
        frmNewFormObj.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUniConvObj As New frmUnitConversion()
        frmUniConvObj.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fires TextChanged; the empty text fails to parse, which clears both
        ' flags. The metric checkbox keeps its state.
        txtbxw.Text = ""
        txtbxQ.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
