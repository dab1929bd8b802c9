Public Class frmChannelQ

    'Collects values from screen objects
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputA As String
    Dim blnInputA As Boolean
    Dim dblInputA As Double


    'output results
    Dim dblOutputQ As Double

    'Read From File
    Dim strMetric As String

    'Verify data input and do calculations
    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        'Get input from object
        strInputR = txtbxR.Text()
        'Check to see that strInputR is numeric value
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub
    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        'Get input from object
        strInputS = txtbxS.Text()
        'Check to see that strInputS is numeric value
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        'Get input from object
        strInputn = txtbxn.Text()
        'Check to see that strInputn is numeric value
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'Do the calculations

        If blnInputR And blnInputA And blnInputn And blnInputS Then

            ' Local copies keep the parsed inputs unconverted, so clicking again does not scale
            ' them twice.
            Dim dblCalcR As Double = dblInputR
            Dim dblCalcA As Double = dblInputA

            'Convert to English Units for Calculation (Manning's Equation uses English Units)
            If cbxMetric.Checked = True Then
                ' A metric radius becomes feet here (1 m = 3.280839895 ft), and the area becomes
                ' square feet on the next line (1 m² = 10.763910417 sq ft), so the English
                ' constant 1.486 applies.
                dblCalcR = dblCalcR * 3.280839895
                dblCalcA = dblCalcA * 10.763910417
            End If

            ' ^ binds tighter than * and /, and 2 / 3 is floating division, so this is
            ' (1.486A/n)·R^0.667·S^0.5.
            dblOutputQ = 1.486 * dblCalcA / dblInputn * dblCalcR ^ (2 / 3) * dblInputS ^ (1 / 2)

            'Convert back to metric units
            If cbxMetric.Checked = True Then
                ' 1 cfs = 0.028316847 cms. For example, A = 1 m², R = 1 m, S = 0.01 and n = 0.013
                ' give about 271.7 cfs, or 7.69 cms, which matches the 1.00A/n metric form.
                dblOutputQ = dblOutputQ * 0.028316847
            End If

            ' FormatNumber rounds to 3 decimals using the current culture.
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)


        End If

    End Sub

    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        'Get input from object
        strInputA = txtbxA.Text()
        'Check to see that strInputA is numeric value
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close the form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print the form (to the default printer)
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        'Save the input from the form in a file
        Dim dlgResult As DialogResult = dlgSave.ShowDialog()
        'Declars the streamwriter
        Dim swSave As IO.StreamWriter

        If dlgResult = Windows.Forms.DialogResult.OK Then
            'Set up the streamwriter
            swSave = New IO.StreamWriter(dlgSave.FileName, False)

            ' The line order here must match the order read back in ToolStripMenuItem1_Click.
            swSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                swSave.WriteLine("Metric")
            Else
                swSave.WriteLine("English")
            End If
            swSave.WriteLine(txtbxA.Text)
            swSave.WriteLine(txtbxR.Text)
            swSave.WriteLine(txtbxS.Text)
            swSave.WriteLine(txtbxn.Text)
            swSave.WriteLine(lblOutput.Text)


            swSave.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Read data from a previously saved file

        'Declares the streamreader
        Dim srOpen As IO.StreamReader
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then

            'Set up the streamreader 
            srOpen = New IO.StreamReader(dlgOpen.FileName)

            'Fill the form with the data from the file
            txtbxTitle.Text = srOpen.ReadLine
            strMetric = srOpen.ReadLine
            ' Any unit line other than exactly "Metric" loads as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting Text raises TextChanged, which reparses these values before Calculate.
            ' ReadLine returns Nothing past the end of the file, which leaves the box empty.
            txtbxA.Text = srOpen.ReadLine
            txtbxR.Text = srOpen.ReadLine
            txtbxS.Text = srOpen.ReadLine
            txtbxn.Text = srOpen.ReadLine
            ' The saved result is shown as it was written and is not recalculated.
            lblOutput.Text = srOpen.ReadLine

            srOpen.Close()
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Show the reference form
        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Show the Uniti conversion form
        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Show the calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        'Show pdf of Design Coefficient Tables
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clear the form text box objects and label object text
        txtbxTitle.Text = ""
        ' Clearing raises TextChanged, so every flag becomes False.
        txtbxA.Text = ""
        txtbxR.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
