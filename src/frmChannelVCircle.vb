''' <summary>
''' Computes the mean flow velocity in a partly full circular channel with Manning's equation,
''' taking diameter, depth, slope and roughness from four text boxes. Each text box handler parses
''' its text into a value field and a success flag as the user types. The Calculate handler reads
''' only those cached fields, so they are the state shared between typing and calculation. When the
''' Metric box is checked, lengths are converted to feet for the US-unit equation and the results
''' are converted back to SI. The save and open menu items write and read the same eleven-line text
''' layout, so their line order must stay in step.
''' </summary>
Public Class frmChannelVCircle

    'Declare string and double variables to allow for text and decimal number values of user textbox inputs
    Dim strInputd As String
    ''' <summary>
    ''' Each flag is true only while its box holds parseable text, and Calculate checks all four
    ''' flags.
    ''' </summary>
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

    'Declare double variables for equation inputs that are not a part of the external text files
    Dim dblInputA As Double
    ''' <summary>
    ''' Calculate fills these: A is the flow area, Wp the wetted perimeter, and R = A / Wp the
    ''' hydraulic radius.
    ''' </summary>
    Dim dblInputWp As Double
    Dim dblInputR As Double

    'Declare double variables for outputs
    Dim dblOutputV As Double

    'Declare double variables for calculations within general code that are not part of equations or outputs
    Dim dblInputI As Double
    Dim dblInputIdeg As Double
    Dim dblInputC As Double

    'Declare string variable for reading English/Metric input from files
    Dim strMetric As String

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        ' TryParse leaves the value at zero when it fails, so the flag, not the value, says
        ' whether the input is usable.
        blnInputd = Double.TryParse(strInputd, dblInputd)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input failed to parse, nothing is recalculated and the labels keep their previous
        ' results.
        If blnInputw And blnInputd And blnInputn And blnInputS Then
            If cbxMetric.Checked Then
                ' Converts metres to feet because the 1.486 factor below is for US units; this
                ' overwrites the cached fields in place.
                dblInputw = dblInputw * 3.280839895
                dblInputd = dblInputd * 3.280839895
            End If
            ' With r = w / 2, cos(I / 2) = (r - d) / r. For example, w = 2 and d = 1 give (1 - 1)
            ' / 1 = 0, Acos gives pi/2, and I = pi, which is half full. d = w gives I = 2 pi. A d
            ' above w or below zero puts the argument outside [-1, 1], and Acos returns NaN.
            dblInputI = 2 * Math.Acos((dblInputw / 2 - dblInputd) / (dblInputw / 2))
            dblInputIdeg = dblInputI * 57.295779513
            ' The chord is 2 r sin(I / 2). For w = 2 and d = 1 it is 2 * 1 * 1 = 2, the full
            ' diameter. It falls to 0 when the pipe is full.
            dblInputC = 2 * (dblInputw / 2) * Math.Sin(dblInputI / 2)

            dblInputA = ((dblInputw ^ 2) / 8) * (3.1416 * dblInputIdeg / 180 - Math.Sin(dblInputI))

            ' Arc length r * I; for w = 2, d = 1 it is 3.1416.
            dblInputWp = 3.1416 * dblInputw * dblInputIdeg / 360

            ' In the example R = 1.5708 / 3.1416 = 0.5. With d = 0, both A and Wp are 0 and R
            ' becomes NaN.
            dblInputR = dblInputA / dblInputWp

            ' With the example R and n = 0.013, S = 0.001, this is 114.31 * 0.630 * 0.0316, about
            ' 2.28 ft/s.
            dblOutputV = (1.486 / (dblInputn)) * (dblInputR ^ (2 / 3)) * (dblInputS ^ (1 / 2))

            If cbxMetric.Checked Then
                ' Feet become metres (0.3048) and square feet become square metres (0.09290304),
                ' so the shown results match the metric inputs.
                dblInputC = dblInputC * 0.3048
                dblInputA = dblInputA * 0.09290304
                dblInputWp = dblInputWp * 0.3048
                dblInputR = dblInputR * 0.3048

                dblOutputV = dblOutputV * 0.3048

                'Restore the metric inputs so that a repeated calculation starts from the entered values
                dblInputw = dblInputw * 0.3048
                dblInputd = dblInputd * 0.3048
            End If


            ' Each value goes to a string and back through FormatNumber to show three decimals.
            lblOutputTW.Text = FormatNumber(dblInputC.ToString, 3)
            lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)
            lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)
            lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)

            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)

        End If
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly leaves out the title bar and borders.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save Dialog Code
        Dim tmpResult As DialogResult = dlgSave.ShowDialog
        Dim writer As IO.StreamWriter

        'Make sure the user clicked OK
        If tmpResult = Windows.Forms.DialogResult.OK Then

            'Try to open the file
            writer = New IO.StreamWriter(dlgSave.FileName, False)

            'Save values and close writer 
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxw.Text)
            writer.WriteLine(txtbxd.Text)
            writer.WriteLine(txtbxS.Text)
            writer.WriteLine(txtbxn.Text)
            ' Results are stored as the formatted label text, so Open restores them without
            ' recalculating.
            writer.WriteLine(lblOutputTW.Text)
            writer.WriteLine(lblOutputA.Text)
            writer.WriteLine(lblOutputWp.Text)
            writer.WriteLine(lblOutputR.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim tmpResult As DialogResult = dlgOpen.ShowDialog
        Dim reader As IO.StreamReader

        'Make sure the user clicked OK
        If tmpResult = Windows.Forms.DialogResult.OK Then
            'Try to open the file
            reader = New IO.StreamReader(dlgOpen.FileName)

            'Read values and close reader
            txtbxTitle.Text = reader.ReadLine()
            strMetric = reader.ReadLine()
            ' Any second line other than exactly Metric is treated as English.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Assigning new text raises each box's TextChanged handler, which reparses the cached
            ' value and flag, so Calculate can run straight after loading.
            txtbxw.Text = reader.ReadLine()
            txtbxd.Text = reader.ReadLine()
            txtbxS.Text = reader.ReadLine()
            txtbxn.Text = reader.ReadLine()
            lblOutputTW.Text = reader.ReadLine()
            lblOutputA.Text = reader.ReadLine()
            lblOutputWp.Text = reader.ReadLine()
            lblOutputR.Text = reader.ReadLine()
            lblOutput.Text = reader.ReadLine()

            reader.Close()
        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim frmReferencesN As New frmReferences
        ' Passing Me makes this form the owner of the modeless window.
        frmReferencesN.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversionN As New frmUnitConversion
        frmUnitConversionN.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""

        ' Emptying these boxes makes their TextChanged parses fail, so Calculate does nothing
        ' until new values are entered.
        txtbxw.Text = ""
        txtbxd.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""

        lblOutputTW.Text = ""
        lblOutputA.Text = ""
        lblOutputWp.Text = ""
        lblOutputR.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
