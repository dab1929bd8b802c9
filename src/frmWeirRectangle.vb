''' <summary>
''' Computes a discharge Q from a head H, a width B and a value Y, optionally in metric units, and
''' shows it to three decimals. Each text box's TextChanged handler keeps the raw text, a
''' parse-success flag and the parsed value in fields. Calculate runs only when all three flags are
''' true. It then works in feet, adjusts B for N end contractions, derives C and Q, and converts Q
''' back if metric is checked. Save and Open exchange a seven-line text file whose line order both
''' handlers must share, and the other menu items print the form or open helper windows.
''' </summary>
Public Class frmWeirRectangle
    'variable decleration
    Private strInputH As String
    Private blnInputH As Boolean
    Private dblInputH As Double

    Private strInputB As String
    Private blnInputB As Boolean
    Private dblInputB As Double

    Private strInputY As String
    Private blnInputY As Boolean
    Private dblInputY As Double

    Private strInputN As String
    Private dblInputN As Double

    Private dblInputC As Double

    Private dblOutputQ As Double

    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        '1. Input H, B, Y

        '2. Input N
        '3. CALC C: "C = (0.6035 + 0.0813(H/Y) + 0.000295/Y): multiply the results by [1+0.00361/H]^3/2 to obtain 'C"
        '4. CalcQ: Q = (2/3)(C)(B-0.1(N)(H))(2g)^0.5(H)^(3/2)


        If blnInputH And blnInputB And blnInputY Then

            ' Re-parsing restores the raw entered values before they are scaled and adjusted in
            ' place below, so repeated clicks on the same input do not compound the conversion or
            ' the width correction.
            Double.TryParse(strInputH, dblInputH)
            Double.TryParse(strInputB, dblInputB)
            Double.TryParse(strInputY, dblInputY)

            '1
            If cbxMetric.Checked Then   'If the input was selected as Metric, then convert to english for calculations.
                ' Converts metres to feet; 2 m becomes about 6.562 ft.
                dblInputH *= 3.280839895
                dblInputB *= 3.280839895
                dblInputY *= 3.280839895
            End If

            '2
            If rbtn0.Checked Then
                dblInputN = 0
            ElseIf rbtn1.Checked Then
                dblInputN = 1
            ElseIf rbtn2.Checked Then
                dblInputN = 2
            Else                            '  If no button is checked, then set N = 0 and check button.
                ' This branch is reached after Clear, which unchecks all three buttons.
                rbtn0.Checked = True
                dblInputN = 0
            End If

            ' Each end contraction removes 0.1·H from the effective width; for B = 10 and H = 1
            ' with N = 2, B becomes 9.8.
            If dblInputN > 0 Then dblInputB -= 0.1 * dblInputN * dblInputH

            '3
            dblInputC = (0.6035 + 0.0813 * ((dblInputH / dblInputY)) + (0.000295 / dblInputY)) * (1 + (0.00361 / dblInputH)) ^ (1.5)

            '4
            dblOutputQ = (2 / 3) * dblInputC * dblInputB * 8.024961 * (dblInputH ^ (1.5))

            If cbxMetric.Checked Then   'If the input was selected as Metric, then convert to metric for output.
                ' Converts cubic feet to cubic metres.
                dblOutputQ *= 0.028316847
            End If

            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)


        End If
    End Sub

    ''' <summary>
    ''' TryParse sets the value to 0 when it fails. The flag is what keeps Calculate from using that
    ''' value.
    ''' </summary>
    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub

    Private Sub txtbxB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxB.TextChanged
        strInputB = txtbxB.Text
        blnInputB = Double.TryParse(strInputB, dblInputB)
    End Sub
    Private Sub txtbxY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY.TextChanged
        strInputY = txtbxY.Text
        blnInputY = Double.TryParse(strInputY, dblInputY)
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Lines are read as title, unit word, N word, H, B, Y, output, matching the order Save
        ' writes. An unrecognised N word leaves the radio buttons unchanged. Setting the text
        ' boxes fires their TextChanged handlers, so the flags are refreshed.
        Dim dlgResults As DialogResult = dlgOpen.ShowDialog()
        Dim sr As System.IO.StreamReader
        If dlgResults = Windows.Forms.DialogResult.OK Then
            sr = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = sr.ReadLine
            strMetric = sr.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            strInputN = sr.ReadLine
            If strInputN = "Zero" Then
                rbtn0.Checked = True
            ElseIf strInputN = "one" Then
                rbtn1.Checked = True
            ElseIf strInputN = "two" Then
                rbtn2.Checked = True
            End If
            txtbxH.Text = sr.ReadLine
            txtbxB.Text = sr.ReadLine
            txtbxY.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine
            sr.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResults As DialogResult = dlgSave.ShowDialog()
        Dim sw As System.IO.StreamWriter
        If dlgResults = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file.
            sw = New System.IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            If rbtn0.Checked Then
                strInputN = "Zero"
            ElseIf rbtn1.Checked Then
                strInputN = "one"
            ElseIf rbtn2.Checked Then
                strInputN = "two"
            Else
                ' With no button checked, N is saved as "Zero", matching Calculate's default.
                strInputN = "Zero"
            End If
            sw.WriteLine(strInputN)

            sw.WriteLine(txtbxH.Text)
            sw.WriteLine(txtbxB.Text)
            sw.WriteLine(txtbxY.Text)
            sw.WriteLine(lblOutput.Text)

            sw.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim refForm As New frmReferences
        refForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim convForm As New frmUnitConversion
        convForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from this fixed path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub


    ''' <summary>
    ''' Emptying the text boxes fires TextChanged, which clears the flags, so Calculate does nothing
    ''' until all three values are re-entered. The metric checkbox is left as it is.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxH.Text = ""
        txtbxB.Text = ""
        txtbxY.Text = ""
        rbtn0.Checked = False
        rbtn1.Checked = False
        rbtn2.Checked = False
        lblOutput.Text = ""
    End Sub


End Class
