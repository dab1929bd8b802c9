Public Class frmCulvertsHWOC

    'Variable Declarations
    Dim strInputho As String ' used for tryparse function
    Dim blnInputho As Boolean ' used for tryparse function
    Dim dblInputho As Double ' user input for Distance from outlet invert to control elevation (ho - ft or m)
    Dim strInputH As String ' used for tryparse function
    Dim blnInputH As Boolean ' used for tryparse function
    Dim dblInputH As Double ' user input for Culvert Head at full flow (H - ft or m)
    Dim strInputL As String ' used for tryparse function
    Dim blnInputL As Boolean ' used for tryparse function
    Dim dblInputL As Double ' user input for Length of Culvert Barrel (L - ft or m)
    Dim strInputSo As String ' used for tryparse function
    Dim blnInputSo As Boolean ' used for tryparse function
    Dim dblInputSo As Double ' user input for Slope of the Culvert (So - ft/ft or m/m)
    Dim dblOutputHW As Double ' used for calculation results
    Dim strMetric As String ' used when opening a file for metric vs english units

    'Input handling - Triggers when a user changes the value of the text box
    Private Sub txtbxho_TextChanged(sender As Object, e As System.EventArgs) Handles txtbxho.TextChanged
        strInputho = txtbxho.Text
        ' A failed parse sets the value to 0 and the flag to False. This also runs when Open or
        ' Clear set the text, so the parse state always follows the box.
        blnInputho = Double.TryParse(strInputho, dblInputho)
    End Sub
    Private Sub txtbxH_TextChanged(sender As Object, e As System.EventArgs) Handles txtbxH.TextChanged
        strInputH = txtbxH.Text
        blnInputH = Double.TryParse(strInputH, dblInputH)
    End Sub
    Private Sub txtbxL_TextChanged(sender As Object, e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub
    Private Sub txtbxSo_TextChanged(sender As Object, e As System.EventArgs) Handles txtbxSo.TextChanged
        strInputSo = txtbxSo.Text
        blnInputSo = Double.TryParse(strInputSo, dblInputSo)
    End Sub

    'Calculations - Triggers when the user clicks the calculate button
    Private Sub btnCalc_Click(sender As Object, e As System.EventArgs) Handles btnCalc.Click
        ' Calculate does nothing until all four boxes have parsed; the flags start False, and on
        ' any failure the previous result stays shown.
        If blnInputho = True And blnInputH = True And blnInputL = True And blnInputSo = True Then
            'Equation from "StormWater Collection System Design Handbook by Larry W. Mays - pg 4.50 - Figure 4-85 - Case 3"
            dblOutputHW = dblInputho + dblInputH - (dblInputL * dblInputSo)
            ' Rounds to three decimals. For example, ho = 2, H = 1.5, L = 100 and So = 0.01 give 2
            ' + 1.5 - 1 = "2.500".
            lblOutputHW.Text = FormatNumber(dblOutputHW.ToString, 3)
        End If
    End Sub

    'Menu Item - Exit Form
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    'Menu Item - Print
    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints the form's client area only, without the title bar or border.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    'Menu Item - Save Fie
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim FileWriter As System.IO.StreamWriter
        Dim result As DialogResult = Me.dlgSave.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The write order must match the read order in
            ' Open.
            FileWriter = New System.IO.StreamWriter(Me.dlgSave.FileName, False)
            FileWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                FileWriter.WriteLine("Metric")
            Else
                FileWriter.WriteLine("English")
            End If
            FileWriter.WriteLine(txtbxho.Text)
            FileWriter.WriteLine(txtbxH.Text)
            FileWriter.WriteLine(txtbxL.Text)
            FileWriter.WriteLine(txtbxSo.Text)
            FileWriter.WriteLine(lblOutputHW.Text)
            FileWriter.Close()
        End If
    End Sub

    'Menu Item - Open Fie
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim FileReader As System.IO.StreamReader
        Dim result As DialogResult = Me.dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            FileReader = New System.IO.StreamReader(Me.dlgOpen.FileName)
            txtbxTitle.Text = FileReader.ReadLine()
            strMetric = FileReader.ReadLine()
            ' Any other line, including a missing one, loads as English units. The checkbox never
            ' enters the formula, so all inputs must use one unit system.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' If the file is short, ReadLine returns Nothing and the remaining boxes come out
            ' empty.
            txtbxho.Text = FileReader.ReadLine()
            txtbxH.Text = FileReader.ReadLine()
            txtbxL.Text = FileReader.ReadLine()
            txtbxSo.Text = FileReader.ReadLine()
            ' The saved result is shown as stored, not recalculated.
            lblOutputHW.Text = FileReader.ReadLine()
            FileReader.Close()
        End If
    End Sub

    'Menu Item - References
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim new_form As New frmReferences()
        new_form.Show(Me)
    End Sub

    'Menu Item - Conversions
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim new_form As New frmUnitConversion()
        new_form.Show(Me)
    End Sub

    'Menu Item - Calculator
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    'Clear Text Fields and Variables
    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes each parse fail, which resets the flags.
        txtbxTitle.Text = ""
        txtbxho.Text = ""
        txtbxH.Text = ""
        txtbxL.Text = ""
        txtbxSo.Text = ""
        lblOutputHW.Text = ""
    End Sub
End Class
