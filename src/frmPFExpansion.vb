Public Class frmPFExpansion

    'Define inputs
    Dim strInputV1 As String
    Dim blnInputV1 As Boolean
    Dim dblInputV1 As Double
    Dim strInputV2 As String
    Dim blnInputV2 As Boolean
    Dim dblInputV2 As Double

    'Define outputs
    Dim dblOutputH As Double
    Dim strMetric As String



    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged

        'Parse out text entries into inputs
        strInputV1 = txtbxV1.Text
        ' Each flag records whether its box holds a parseable number; Calculate does nothing
        ' unless both are True, so an empty or non-numeric box blocks it.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1)

    End Sub

    Private Sub txtbxV2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV2.TextChanged

        'Parse out text entries into inputs
        strInputV2 = txtbxV2.Text
        blnInputV2 = Double.TryParse(strInputV2, dblInputV2)

    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Check if inputs are valid.  If yes, calculate, otherwise don't calculate
        If (blnInputV1 And blnInputV2) Then
            'Work on copies so repeated calculations do not convert the inputs again
            Dim dblV1 As Double = dblInputV1
            Dim dblV2 As Double = dblInputV2

            'If metric then have to change to English at start of calculation, and back to 
            'Metric at end of calculation
            If (cbxMetric.Checked = True) Then
                ' Metric velocities in m/s become ft/s, so the 32.2 ft/s² gravity constant below
                ' stays valid; for example, 2 m/s becomes 6.56168 ft/s.
                dblV1 = (dblV1 * 3.28084)
                dblV2 = (dblV2 * 3.28084)
            End If


            'Calculations
            dblOutputH = (0.2 * (((dblV2 ^ 2) / (2 * 32.2)) - ((dblV1 ^ 2) / (2 * 32.2))))

            'Change outputs back to metric if in metric units
            If (cbxMetric.Checked = True) Then
                ' The head comes out in feet and is returned to meters. For V1 = 1 and V2 = 2 m/s
                ' this gives 0.1003 ft, which becomes 0.031 m. If V2 is less than V1 the result is
                ' negative.
                dblOutputH = (dblOutputH * 0.3048)
            End If


            'Boundary conditions and defaults
            'Assuming positive velocity values correspond to flow in the downstream direction - as stated in
            'HEC-22 reference
            'Also assuming 32.2 feet per second squared gravitational acceleration

            'Output to display
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        'This is the close menu button
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        'This is the option to print what is on the form - the client area only
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim dlgResult As DialogResult

        'Ask the user for the filename.
        dlgResult = dlgSave.ShowDialog

        Dim srSaver As System.IO.StreamWriter

        'Look at the dialog result to see if the user really wants to save
        'a new file or not
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file with that name.
            srSaver = New System.IO.StreamWriter(dlgSave.FileName, False)

            ' The line order written here (title, units, V1, V2, result) must match the order the
            ' Open handler reads back.
            srSaver.WriteLine(txtbxTitle.Text)

            If (cbxMetric.Checked = True) Then
                srSaver.WriteLine("Metric")
            Else
                srSaver.WriteLine("English")
            End If

            srSaver.WriteLine(txtbxV1.Text)
            srSaver.WriteLine(txtbxV2.Text)
            srSaver.WriteLine(lblOutput.Text)

            srSaver.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResult As DialogResult

        'Open the form to get the file name
        dlgResult = dlgOpen.ShowDialog

        Dim srLoader As System.IO.StreamReader

        'Look at the dialog result just to make sure that the user really wants
        'to open a file
        If dlgResult = Windows.Forms.DialogResult.OK Then
            srLoader = New System.IO.StreamReader(dlgOpen.FileName)

            'Read the contents of the file into the form
            'Each piece of info is on a different line.
            txtbxTitle.Text = srLoader.ReadLine 'Line 1
            strMetric = srLoader.ReadLine 'Line 2
            ' Anything other than exactly "Metric", including a missing line, loads as English
            ' units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting the text raises TextChanged, which re-parses the loaded velocities, so
            ' Calculate works without retyping them.
            txtbxV1.Text = srLoader.ReadLine 'Line 3
            txtbxV2.Text = srLoader.ReadLine 'Line 4
            ' The saved result is shown as stored and is not recalculated.
            lblOutput.Text = srLoader.ReadLine 'Line 5

            srLoader.Close()        'Remember to close the file.
        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click

        'Open the references form
        Dim frmReferencesWindow As New frmReferences
        frmReferencesWindow.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        'Open the unit conversion form
        Dim frmUnitConversionWindow As New frmUnitConversion
        frmUnitConversionWindow.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        'Open Calculator
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Clear fields on form
        txtbxTitle.Text = ""
        ' Clearing raises TextChanged, so both flags become False until new values are typed.
        txtbxV1.Text = ""
        txtbxV2.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
