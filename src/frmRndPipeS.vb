Public Class frmRndPipeS

    Dim strInputD As String                                                 'Variable to hold text entered into txtbxD by user
    Dim blnInputD As Boolean                                                'Variable to hold boolean of txtbxD value for validation
    Dim dblInputD As Double                                                 'Variable to hold value of inpDia from txtbxD if Boolean validation test succeeds

    Dim strInputQ As String                                                 'Variable to hold text entered into txtbxQ by user
    Dim blnInputQ As Boolean                                                'Variable to hold boolean of txtbxQ value for validation
    Dim dblInputQ As Double                                                 'Variable to hold value of flow from txtbxQ if Boolean validation test succeeds

    Dim strInputn As String                                                 'Variable to hold text entered into txtbxn by user
    Dim blnInputn As Boolean                                                'Variable to hold boolean of txtbxn value for validation
    Dim dblInputn As Double                                                 'Variable to hold value of roughness from txtbxn if Boolean validation test succeeds

    Dim dblInputR, dblInputA As Double                                      'Variables to hold calculated values for hydraulic radius and area

    Dim dblOutputS As Double                                                'Variable to hold value of output Slope
    Dim strMetric As String                                                 'String to hold value for metric check

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        'Sets the strInput equal to the Text entered by the user in txtbxD
        strInputD = txtbxD.Text
        ' TryParse uses the current culture and returns False for empty or non-numeric text.
        ' Calculate does nothing until all three flags are True.
        blnInputD = Double.TryParse(strInputD, dblInputD)                       ' boolean test if input value is numeric
        'If boolean test is successful, convert strInput to a Double
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        'Sets the strInput equal to the Text entered by the user in txtbxQ
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)                       ' boolean test if input value is numeric
        'If boolean test is successful, convert strInput to a Double
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        'Sets the strInput equal to the Text entered by the user in txtbxn
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)                       ' boolean test if input value is numeric
        'If boolean test is successful, convert strInput to a Double
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'This sub calculates the Slope using Manning's Equation for a circular pipe as a function of percent flow.

        'If numeric input is valid, begin calculations.
        If blnInputD = True And blnInputn = True And blnInputQ = True Then

            'Re-read the entered values so repeated calculations start from the user's input
            Double.TryParse(strInputD, dblInputD)
            Double.TryParse(strInputQ, dblInputQ)

            'If metric units selected, convert data entered to English units for equations.
            If cbxMetric.Checked = True Then
                ' The conversion overwrites the parsed fields, so the TryParse calls above restore
                ' the typed values first; without them each extra click in metric mode would
                ' convert D and Q again. n needs no re-read because it is never converted.
                dblInputD = dblInputD * 0.03937007874                       ' convert D from mm to in
                ' 1 mm = 0.03937 in and 1 cms = 35.3147 cfs, so 300 mm becomes 11.81 in.
                dblInputQ = dblInputQ * 35.314666213                        ' convert Q from cms to cfs
            End If

            'If Flowing Full, set R and A coefficients accordingly.
            If rbtnFull.Checked = True Then
                ' D is in inches, so dividing by 12 gives feet. If no flow button is checked, no
                ' slope is calculated and the output is cleared.
                dblInputR = 0.25 * (dblInputD / 12)                         ' Compute hydraulic radius  for pipe(Full Flow) in feet
                dblInputA = 0.785 * ((dblInputD / 12) ^ 2)                  ' Compute area of pipe (Full Flow) in square feet
                'If Flowing 3/4 Full,set coefficients accordingly.                
            ElseIf rbtnThreeFourths.Checked = True Then
                dblInputR = 0.302 * (dblInputD / 12)                        ' Compute hydraulic radius  for pipe(3/4 Full Flow) in feet
                dblInputA = 0.632 * ((dblInputD / 12) ^ 2)                  ' Compute area of pipe (3/4 Full Flow) in square feet
                'If Flowing 1/2 Full,set coefficients accordingly.                
            ElseIf rbtnHalf.Checked = True Then
                ' Half full has the same hydraulic radius as full, D/4, because area and wetted
                ' perimeter are both halved; only the area factor changes (0.393 against 0.785).
                dblInputR = 0.25 * (dblInputD / 12)                         ' Compute hydraulic radius  for pipe(1/2 Full Flow) in feet
                dblInputA = 0.393 * (dblInputD / 12) ^ 2                    ' Compute area of pipe (1/2 Full Flow) in square feet
            Else
                lblOutputS.Text = ""
                Exit Sub
            End If

            'Compute Slope (S per Mannings) = ((Qn)/((1/486A)(R^2/3)))^2 per Table 5 Gravity Sewer
            dblOutputS = (dblInputn * dblInputQ / (1.486 * dblInputA * (dblInputR ^ (2 / 3)))) ^ 2

            ' The 1.486 in the formula is the English-unit Manning constant, so S is in ft/ft for
            ' both unit modes. Example: D = 12 in, Q = 1 cfs, n = 0.013, full gives A = 0.785,
            ' R^(2/3) = 0.397, S = (0.013 / 0.463)^2 = 0.00079, shown as 0.0008. Slopes below
            ' 0.00005 show as 0.0000.
            lblOutputS.Text = FormatNumber(dblOutputS.ToString, 4)

        End If
    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Closes the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' ClientAreaOnly prints the form contents without the title bar and border.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        '(File > Print) Prints the form
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        '(File > Save) Defines a variable for the Dialog box result which opens the the "Save file as..." dialog box
        Dim DialogResult As DialogResult = dlgSave.ShowDialog()
        'If, in the Save As... screen, the user clicks "Ok", then populates all of the data from each of the fields into the CE txt file
        If DialogResult = Windows.Forms.DialogResult.OK Then
            'This section populates each of the data entered or displayed in the calculator fields and populates it in order into the ZalviTorulator txt file
            Dim ObjWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            'Common data
            ObjWriter.WriteLine(txtbxTitle.Text)
            ' The line order here (title, units, flow case, D, Q, n, S) must match the order Open
            ' reads them back. The writer is opened with append False, so an existing file is
            ' replaced.
            If cbxMetric.Checked = True Then
                ObjWriter.WriteLine("Metric")
            Else
                ObjWriter.WriteLine("English")
            End If
            'Data Specific to this solution
            If rbtnFull.Checked = True Then
                ObjWriter.WriteLine("Full")
            ElseIf rbtnThreeFourths.Checked = True Then
                ObjWriter.WriteLine("ThreeFourths")
            ElseIf rbtnHalf.Checked = True Then
                ObjWriter.WriteLine("Half")
            Else
                ObjWriter.WriteLine("")
            End If
            ObjWriter.WriteLine(txtbxD.Text)
            ObjWriter.WriteLine(txtbxQ.Text)
            ObjWriter.WriteLine(txtbxn.Text)

            ObjWriter.WriteLine(lblOutputS.Text)

            ObjWriter.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '(File > Open) Defines a variable for the Dialog Box result which opens the "Open file..." dialog box
        Dim DialogResult As DialogResult = dlgOpen.ShowDialog()
        'If , in the Open screen, the user clicks "Ok", populate all the fields with there respective data from the ZALVITOR_Program calculator file
        If DialogResult = Windows.Forms.DialogResult.OK Then
            'This section enters the parsed data from the CE file and populates it in the corresponding Label and TextBoxes
            Dim ObjReader As New System.IO.StreamReader(dlgOpen.FileName)
            'Common data
            txtbxTitle.Text = ObjReader.ReadLine()
            strMetric = ObjReader.ReadLine
            ' Any value other than "Metric", including a missing line, selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            'Data specific to this solution
            Dim Which_Flow As String
            Which_Flow = ObjReader.ReadLine()
            ' An unrecognised flow value leaves the radio buttons as they were.
            If Which_Flow = "Full" Then
                rbtnFull.Checked = True
            ElseIf Which_Flow = "ThreeFourths" Then
                rbtnThreeFourths.Checked = True
            ElseIf Which_Flow = "Half" Then
                rbtnHalf.Checked = True
            End If
            ' Setting the text fires the TextChanged handlers, so the parse flags and values are
            ' refreshed from the file.
            txtbxD.Text = ObjReader.ReadLine
            txtbxQ.Text = ObjReader.ReadLine
            txtbxn.Text = ObjReader.ReadLine

            ' The saved slope is shown as stored and is not recalculated.
            lblOutputS.Text = ObjReader.ReadLine

            ObjReader.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Instantiates the references screen
        Dim frmReferences As New frmReferences
        'Displays the rerferences screen
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Instantiates the Unit Conversion screen
        Dim UnitConversion As New frmUnitConversion
        'Displays the Unit Conversion screen
        UnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Opens Calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        'Open Tables
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clears screen of all input and output data
        'Clears title bar text
        txtbxTitle.Text = ""
        'Clears Radiobuttons
        rbtnFull.Checked = False
        ' With all three unchecked, Calculate will not set R or A until a flow case is chosen.
        rbtnThreeFourths.Checked = False
        rbtnHalf.Checked = False
        ' Clearing the boxes fires TextChanged and sets each parse flag to False.
        txtbxD.Text = ""                                                        'Clears txtbxD of all text
        txtbxQ.Text = ""                                                        'Clears txtbxQ of all text
        txtbxn.Text = ""                                                        'Clears txtbxn of all text
        lblOutputS.Text = ""                                                    'Clears lblOutputS of all text
    End Sub
End Class
