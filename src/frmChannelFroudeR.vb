Public Class frmChannelFroudeR

    'Dimension section variables.
    Dim strInputD As String				'D is depth of flow (ft or m)
    Dim blnInputD As Boolean            'True false value of txtbxD entry
    Dim dblInputD As Double             'Numerical value of txtbxD entry
    Dim strInputV As String				'V is Velocity (fps or mps)
    Dim blnInputV As Boolean
    Dim dblInputV As Double
    Dim dblOutputFr As Double
    Dim strMetric As String

    'Visual Basic calculates the value as is entered.
    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged

        'If value is numeric, Then convert to double.
        strInputD = txtbxD.Text
        ' A failed parse sets dblInputD to 0 and blnInputD to False, which blocks Calculate.
        ' Parsing follows the current culture.
        blnInputD = Double.TryParse(strInputD, dblInputD)

    End Sub
    'Once all inputs are valid calculate Froude number.  Value is displayed in lblOutput.
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'If all inputs are valid then, calculate.
        If blnInputV = True And blnInputD = True Then

            ' Local copies keep the parsed inputs in the entered units, so repeated clicks never
            ' convert twice.
            Dim dblV As Double = dblInputV
            Dim dblD As Double = dblInputD

            'Unit conversion check.

            If cbxMetric.Checked = True Then
                ' Both values are scaled by the same feet-per-metre factor, so the ft/s² value of
                ' g still applies. Example: 1 m/s becomes 3.28 ft/s.
                dblV *= 3.280839895        'm/s to ft/s
                dblD *= 3.280839895        'm to ft
            End If

            ' Fr = V/SQRT(gD) with g = 32.2 ft/s², so V and D must be in feet here. Example: V =
            ' 10 fps, D = 2 ft gives 10/SQRT(64.4) = 10/8.025, about 1.25, which is supercritical.
            ' D = 0 gives Infinity and a negative D gives NaN.
            dblOutputFr = dblV / ((32.2 * dblD) ^ 0.5)		'Fr = V/SQRT(g(D)) g = 32.2

            lblOutput.Text = (FormatNumber((dblOutputFr.ToString), 2))

        End If

    End Sub

    Private Sub txtbxV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV.TextChanged

        'If value is numeric, Then convert to double.
        strInputV = txtbxV.Text
        blnInputV = Double.TryParse(strInputV, dblInputV)

    End Sub
    'Closes this window.
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Me.Close()

    End Sub
    'Sends this window to the printer.
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub
    'Saves inputs and output to text file.
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim strFileName As String
        Dim dlgResult As DialogResult
        Dim MyFile As IO.StreamWriter

        dlgResult = dlgSave.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            strFileName = dlgSave.FileName()
            ' False overwrites an existing file.
            MyFile = New IO.StreamWriter(strFileName, False)
            ' The line order is title, units, V, D, output. The Open handler reads the same order,
            ' so change both together.
            MyFile.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                MyFile.WriteLine("Metric")
            Else : MyFile.WriteLine("English")
            End If
            MyFile.WriteLine(txtbxV.Text)
            MyFile.WriteLine(txtbxD.Text)
            MyFile.WriteLine(lblOutput.Text)
            MyFile.Close()
        End If

    End Sub
    'Opens a previously saved file with inputs and output.
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResult As DialogResult
        Dim strFileName As String
        Dim MyFile As IO.StreamReader

        dlgResult = dlgOpen.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            strFileName = dlgOpen.FileName()
            MyFile = New IO.StreamReader(strFileName)
            txtbxTitle.Text = MyFile.ReadLine
            strMetric = MyFile.ReadLine
            ' Any line other than exactly "Metric", including a missing line, loads as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting Text raises TextChanged, which re-parses the value. The saved output is
            ' shown as stored, not recalculated.
            txtbxV.Text = MyFile.ReadLine
            txtbxD.Text = MyFile.ReadLine
            lblOutput.Text = MyFile.ReadLine
            MyFile.Close()
        End If

    End Sub
    'Brings up the terms and references used for Open Channel calculations and design.
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        Dim references As New frmReferences()
        references.Show(Me)

    End Sub
    'Brings up a length, area, and volume unit conversion calculator.
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim unitconversion As New frmUnitConversion
        unitconversion.Show(Me)

    End Sub
    'Brings up the windows calculator.
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub
    'Clears inputs and output from screen.
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        txtbxTitle.Text = ""
        ' Clearing makes the parse fail, so Calculate does nothing until new values are entered.
        ' The Metric box is left as it is.
        txtbxV.Text = ""
        txtbxD.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
