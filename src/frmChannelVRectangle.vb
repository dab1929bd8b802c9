''' <summary>
''' Computes the flow velocity of a rectangular open channel with Manning's equation, from width,
''' depth, slope and roughness typed into text boxes. Each TextChanged handler parses its box into
''' shared fields, and Calculate uses those fields only when all four have parsed. Metric inputs are
''' converted to feet, computed with the English-unit 1.486 constant, and the results converted
''' back. Save and Open write and read the title, unit system, inputs and shown outputs as ten lines
''' in one fixed order.
''' </summary>
Public Class frmChannelVRectangle

    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed value. The flags start
    ''' False, so Calculate does nothing until every box has been edited into a valid number.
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
    ''' <summary>
    ''' Area, wetted perimeter, hydraulic radius and velocity, held in the units shown once
    ''' Calculate finishes.
    ''' </summary>
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputV As Double
    Dim strMetric As String

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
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

        ' Comparison binds tighter than And, so this needs all four flags True. Otherwise the
        ' click leaves the outputs unchanged.
        If blnInputw And blnInputd And blnInputn And blnInputS = True Then
            Dim dblw As Double = dblInputw
            Dim dbld As Double = dblInputd
            If cbxMetric.Checked = True Then
                ' Only the lengths are converted; slope is a ratio and n is used as entered, so
                ' the 1.486 factor applies to feet.
                dblw = dblw * 3.280839895 '1m = 3.280839895ft
                dbld = dbld * 3.280839895
            End If
            dblInputA = dbld * dblw
            ' Two walls plus the bed, with the open top left out. Example: w=10, d=2 gives A=20,
            ' Wp=14, R≈1.429.
            dblInputWp = (2 * dbld) + dblw
            dblInputR = dblInputA / dblInputWp
            ' Continuing the example with n=0.013 and S=0.001: 114.31 × 1.2685 × 0.03162 ≈ 4.585
            ' ft/s.
            dblOutputV = (1.486 / dblInputn) * dblInputR ^ (2 / 3) * dblInputS ^ (1 / 2)

            If cbxMetric.Checked = True Then
                ' Area is converted with the square-foot factor and the lengths with the foot
                ' factor, so metric users see m², m and m/s.
                dblInputA = dblInputA * 0.09290304 '1 sf = 0.09290304 sm
                dblInputWp = dblInputWp * 0.3048 '1 ft = 0.3048 m
                dblInputR = dblInputR * 0.3048
                dblOutputV = dblOutputV * 0.3048
            End If
            ' Shown rounded to three decimals. Save writes these rounded strings and not the full
            ' values.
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
        'File - Close
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'File - Print
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'File - Save
        Dim dlgResult As DialogResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            Dim save As IO.StreamWriter = New IO.StreamWriter(dlgSave.FileName, False)

            ' The line order here must match the reads in the Open handler.
            save.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                save.WriteLine("Metric")
            Else
                save.WriteLine("English")
            End If
            save.WriteLine(txtbxw.Text)
            save.WriteLine(txtbxd.Text)
            save.WriteLine(txtbxS.Text)
            save.WriteLine(txtbxn.Text)
            save.WriteLine(lblOutputA.Text)
            save.WriteLine(lblOutputWp.Text)
            save.WriteLine(lblOutputR.Text)
            save.WriteLine(lblOutput.Text)

            save.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'File - Open
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim open As IO.StreamReader = New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = open.ReadLine
            ' Any text other than exactly "Metric", including a missing line, selects English
            ' units.
            strMetric = open.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting each box's text fires its TextChanged handler, so the parse flags and values
            ' follow the loaded file and Calculate can run at once.
            txtbxw.Text = open.ReadLine
            txtbxd.Text = open.ReadLine
            txtbxS.Text = open.ReadLine
            txtbxn.Text = open.ReadLine
            lblOutputA.Text = open.ReadLine
            lblOutputWp.Text = open.ReadLine
            lblOutputR.Text = open.ReadLine
            lblOutput.Text = open.ReadLine
            open.Close()
        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim References As New frmReferences
        References.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim Conversions As New frmUnitConversion
        Conversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Relies on the system's file association to open the document.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fires TextChanged; an empty string fails TryParse, so the flags go
        ' False until new values are typed.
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
