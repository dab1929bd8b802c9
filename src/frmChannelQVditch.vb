Imports System.IO
Public Class frmChannelQVditch
    Dim strInputd As String
    Dim blnInputd As Boolean
    Dim dblInputd As Double

    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double

    Dim strInputs1 As String
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double

    Dim strInputs2 As String
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double

    Dim dblInputw1 As Double
    Dim dblInputw2 As Double
    Dim dblInputTopW As Double
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputQ As Double

    Dim strMetric As String       'string to read file containing the metric boolean value


    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text     'Extract input as string
        blnInputd = Double.TryParse(strInputd, dblInputd)               'convert to double and event failure to convert
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text     'Extract input as string
        blnInputS = Double.TryParse(strInputS, dblInputS)               'convert to double and event failure to convert
    End Sub


    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text     'Extract input as string
        blnInputn = Double.TryParse(strInputn, dblInputn)               'convert to double and event failure to convert
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' All five flags are set only by the TextChanged handlers, so Calculate does nothing until
        ' every box has been edited or loaded.
        If blnInputs1 = True And blnInputs2 = True And blnInputd = True And blnInputn = True And blnInputS = True Then
            ' Depth is re-parsed from its text on every click because the metric step below scales
            ' dblInputd in place; without this, repeated clicks would multiply the depth by 3.28
            ' again each time.
            blnInputd = Double.TryParse(strInputd, dblInputd)     'reload the depth as entered
            If cbxMetric.Checked = True Then        'bool to determine if metric and convert for calculations
                dblInputd = dblInputd * 3.280839895     'convert m to ft
            End If

            ' If neither side has a positive slope, nothing is computed and the output labels keep
            ' their previous values. Zero or negative slopes are treated as vertical, which also
            ' avoids dividing by zero below.
            If dblInputs1 > 0 Or dblInputs2 > 0 Then   'Check for a slope greater than Zero
                ' Slope is rise over run, so run = depth / slope. For example, d = 2 and s1 = 0.5
                ' give w1 = 4.
                If dblInputs1 > 0 Then dblInputw1 = dblInputd / dblInputs1 Else dblInputw1 = 0     'if vertical side, w = 0
                If dblInputs2 > 0 Then dblInputw2 = dblInputd / dblInputs2 Else dblInputw2 = 0     'if vertical side, w = 0
                dblInputTopW = dblInputw1 + dblInputw2  'sum the two wing sides
                ' With d = 2 and w1 = w2 = 4, A = 4 + 4 = 8.
                dblInputA = (dblInputd * dblInputw1) / 2 + (dblInputd * dblInputw2) / 2    '2 triangles on each side of the channel bottom
                ' Each wetted side is the hypotenuse of depth and run. With d = 2 and w1 = w2 = 4,
                ' each side is sqrt(20) = 4.472, so Wp = 8.944.
                dblInputWp = (dblInputd ^ 2 + dblInputw1 ^ 2) ^ 0.5 + (dblInputd ^ 2 + dblInputw2 ^ 2) ^ 0.5
                dblInputR = dblInputA / dblInputWp
                ' Manning's equation with the 1.486 English coefficient. Metric input was already
                ' converted to feet, so it is never evaluated with 1.00. For example, A = 8, R =
                ' 0.894, n = 0.03 and S = 0.01 give Q of about 36.8 cfs.
                dblOutputQ = 1.486 * dblInputA / dblInputn * dblInputR ^ (2 / 3) * dblInputS ^ (1 / 2)

                ' 0.3048 is m per ft, 0.09290304 is 0.3048 squared, and 0.028316847 is 0.3048
                ' cubed. R is a length, so it takes the linear factor.
                If cbxMetric.Checked = True Then    'if metric, then convert metric input or output from above (ie: ft to m, ft^2 to m^2, cfs to cms)
                    dblInputTopW = dblInputTopW * 0.3048   'convert ft to m
                    dblInputA = dblInputA * 0.09290304  'convert ft^2 to m^2
                    dblInputWp = dblInputWp * 0.3048
                    dblInputR = dblInputR * 0.3048
                    dblOutputQ = dblOutputQ * 0.028316847 'convert cfs to cms
                End If   'metric

                lblOutputTW.Text = FormatNumber(dblInputTopW.ToString, 3)     'Output top width to label
                lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)     'Output area to label
                lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)     'Output wetted perimeter to label
                lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)     'Output hydraulic radius to label
                lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)     'output flow to label
            End If  'check positive slope
        End If 'all inputs present
    End Sub

    Private Sub txtbxs1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs1.TextChanged

        strInputs1 = txtbxs1.Text     'Extract input as string
        blnInputs1 = Double.TryParse(strInputs1, dblInputs1)               'convert to double and event failure to convert
        ' TryParse leaves dblInputs1 at 0 when it fails, so an empty or non-numeric entry is
        ' accepted as a vertical side, the same as typing 0.
        If dblInputs1 = 0 Then blnInputs1 = True
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, without the title bar or border.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog()       'Ask for filename and location to save
        If result = Windows.Forms.DialogResult.OK Then
            ' The file is overwritten rather than appended. The layout is title, unit system, five
            ' inputs, then the five formatted outputs.
            Dim outputFile As StreamWriter = New StreamWriter(dlgSave.FileName, False)  'Write to a file which will be over-written
            outputFile.WriteLine(txtbxTitle.Text)   'First line out is the title.
            If cbxMetric.Checked = True Then        'bool to determine if metric
                outputFile.WriteLine("Metric")    'Write a line which will be either "Metric" or "English" but will be presented to the user so English will actually be ft & cfs
            Else
                outputFile.WriteLine("English")
            End If  'is metric
            outputFile.WriteLine(txtbxs1.Text)          'Write the input values to the file
            outputFile.WriteLine(txtbxs2.Text)          'Write the input values to the file
            outputFile.WriteLine(txtbxd.Text)          'Write the input values to the file
            outputFile.WriteLine(txtbxS.Text)          'Write the input values to the file
            outputFile.WriteLine(txtbxn.Text)          'Write the input values to the file
            outputFile.WriteLine(lblOutputTW.Text)    'Write the string values to the file which includes the output results
            outputFile.WriteLine(lblOutputA.Text)    'Write the string values to the file which includes the output results
            outputFile.WriteLine(lblOutputWp.Text)    'Write the string values to the file which includes the output results
            outputFile.WriteLine(lblOutputR.Text)    'Write the string values to the file which includes the output results
            outputFile.WriteLine(lblOutput.Text)    'Write the string values to the file which includes the output results
            outputFile.Close()
        End If 'if Save
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog()       'choose a file to be opened
        If result = Windows.Forms.DialogResult.OK Then  'if a select has been made
            ' Lines are read in exactly the order Save writes them, so any change to one routine
            ' must be matched in the other. Assigning each TextBox fires its TextChanged handler,
            ' which re-parses the loaded value.
            Dim inputFile As StreamReader = New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = inputFile.ReadLine        'place first line in TextBox for Title
            strMetric = inputFile.ReadLine              'Read the Metric or English value
            ' Any second line other than exactly "Metric" loads as English units.
            If strMetric = "Metric" Then                'is it Metric
                cbxMetric.Checked = True                'then check the Check Box
            Else
                cbxMetric.Checked = False
            End If ' is metric
            txtbxs1.Text = inputFile.ReadLine           'Read first side slope line and place in TextBox
            txtbxs2.Text = inputFile.ReadLine           'Read second side slope line and place in TextBox
            txtbxd.Text = inputFile.ReadLine           'Read depth line and place in TextBox
            txtbxS.Text = inputFile.ReadLine           'Read channel slope line and place in TextBox
            txtbxn.Text = inputFile.ReadLine           'Read Manning's roughness line and place in TextBox
            lblOutputTW.Text = inputFile.ReadLine       'read and assign to label
            lblOutputA.Text = inputFile.ReadLine       'read and assign to label
            lblOutputWp.Text = inputFile.ReadLine       'read and assign to label
            lblOutputR.Text = inputFile.ReadLine       'read and assign to label
            lblOutput.Text = inputFile.ReadLine       'read and assign to label
            inputFile.Close()
        End If 'if a selection has been made
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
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

    ''' <summary>
    ''' The unit checkbox is left as is. The cleared side slopes still count as valid vertical
    ''' sides, while d, S and n become unparsed.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxs1.Text = ""
        txtbxs2.Text = ""
        txtbxd.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputTW.Text = ""
        lblOutputA.Text = ""        'output Area
        lblOutputWp.Text = ""        'output wetted perimeter
        lblOutputR.Text = ""
        lblOutput.Text = ""

    End Sub
    Private Sub txtbxs2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged
        strInputs2 = txtbxs2.Text     'Extract input as string
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2)               'convert to double and event failure to convert
        ' As with s1, an empty or unparseable entry is accepted as 0, a vertical side.
        If dblInputs2 = 0 Then blnInputs2 = True
    End Sub
End Class
