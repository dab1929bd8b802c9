''' <summary>
''' Computes flow through a trapezoidal open channel with Manning's equation in English units, from
''' depth, slope, roughness, bottom width and two side slopes typed into text boxes. Each
''' TextChanged handler parses its box into a field and sets a success flag. The Calculate button
''' reads those fields, turns metric inputs into feet, works out top width, area, wetted perimeter,
''' hydraulic radius and discharge, converts them back when Metric is checked, and shows them in
''' labels. Save and Open write and read the same thirteen-line text layout, so the order of lines
''' in both must stay matched.
''' </summary>
Public Class frmChannelQTrapezoid
    'associated with d
    Dim strInputd As String
    Dim blnInputd As Boolean
    Dim dblInputd As Double

    'associated with S
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    'Associated with n
    Dim strInputn As String
    Dim blnInputn As Boolean
    Dim dblInputn As Double

    'Associated with w
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double

    'Associated with s1
    Dim strInputs1 As String
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double

    'Associated with s2
    Dim strInputs2 As String
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double

    'Associated with Calculations
    Dim dblInputw1 As Double
    Dim dblInputw2 As Double
    Dim dblInputTW As Double
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double

    'Associated with output
    Dim dblOutputQ As Double


    'Associated with saved files
    Dim strMetric As String

    'associated with d
    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        blnInputd = Double.TryParse(strInputd, dblInputd)
    End Sub

    'associated with S
    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    'associated with n
    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' All six parse flags must be True. The final "= True" applies only to blnInputS, and the
        ' others are combined as Booleans.
        If blnInputw And blnInputs1 And blnInputs2 And blnInputd And blnInputn And blnInputS = True Then
            ' Converting to feet overwrites the shared fields. Restoring them after the
            ' calculation keeps repeated clicks from scaling the values again, because TextChanged
            ' does not fire to re-parse them.
            Dim dblSavedw As Double = dblInputw
            Dim dblSavedd As Double = dblInputd
            If cbxMetric.Checked = True Then
                ' Metres to feet, so the formulas below can work in feet and use the 1.486
                ' coefficient.
                dblInputw = dblInputw * 3.28083989
                dblInputd = dblInputd * 3.280839895
            End If
            ' When both side slopes are negative nothing is computed, and the outputs keep their
            ' previous values. When both are zero, the channel is computed as a rectangle.
            If dblInputs1 >= 0 Or dblInputs2 >= 0 Then

                ' The side's horizontal offset is depth divided by slope. A zero or negative slope
                ' on one side, when the other side is not negative, gives a vertical wall there.
                If dblInputs1 > 0 Then
                    dblInputw1 = dblInputd / dblInputs1
                Else
                    dblInputw1 = 0
                End If
                If dblInputs2 > 0 Then
                    dblInputw2 = dblInputd / dblInputs2
                Else
                    dblInputw2 = 0
                End If
                ' Example: with d = 2, w = 3 and s1 = s2 = 0.5, w1 = w2 = 4, so the top width is
                ' 11.
                dblInputTW = dblInputw1 + dblInputw2 + dblInputw
                ' Two triangles plus the centre rectangle. For the same example this is 4 + 4 + 6
                ' = 14.
                dblInputA = (dblInputd * dblInputw1 / 2) + (dblInputd * dblInputw2 / 2) + (dblInputd * dblInputw)
                ' Each sloped side is the hypotenuse of depth and offset. For the example this is
                ' 2·√20 + 3 ≈ 11.944, so R ≈ 1.172.
                dblInputWp = ((dblInputd ^ 2 + dblInputw1 ^ 2) ^ 0.5) + ((dblInputd ^ 2 + dblInputw2 ^ 2) ^ 0.5) + dblInputw
                dblInputR = dblInputA / dblInputWp
                ' Q = 1.486·A/n·R^(2/3)·S^(1/2). An n of 0 makes the Double division infinite
                ' rather than raising an error.
                dblOutputQ = 1.486 * dblInputA / dblInputn * (dblInputR ^ (2 / 3)) * (dblInputS ^ 0.5)
                ' Converts the results back: feet to metres, square feet to square metres, and
                ' cubic feet per second to cubic metres per second.
                If cbxMetric.Checked = True Then
                    dblInputTW = dblInputTW * 0.3048
                    dblInputA = dblInputA * 0.09290304
                    dblInputWp = dblInputWp * 0.3048
                    dblInputR = dblInputR * 0.3048
                    dblOutputQ = dblOutputQ * 0.028316847
                End If
                ' Values are shown rounded to three decimals. Save writes these rounded label
                ' texts, not the full doubles.
                lblOutputTW.Text = FormatNumber((dblInputTW.ToString), 3)
                lblOutputA.Text = FormatNumber((dblInputA.ToString), 3)
                lblOutputWp.Text = FormatNumber((dblInputWp.ToString), 3)
                lblOutputR.Text = FormatNumber((dblInputR.ToString), 3)
                lblOutput.Text = FormatNumber((dblOutputQ.ToString), 3)


            End If
            dblInputw = dblSavedw
            dblInputd = dblSavedd

        End If

    End Sub

    'associated with w
    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints a screen shot of the form without the frame. 
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim strmout As System.IO.StreamWriter
        Dim result As DialogResult

        ' Lines are written in this order: title, unit system, s1, s2, w, d, S, n, then the five
        ' outputs. Open reads them back in the same order.
        result = dlgSave.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then

            ' open file
            strmout = New System.IO.StreamWriter(dlgSave.FileName, False)
            'Note: the false parameter when creating strmOut will overwrite any file of the same name

            ' write the header information
            strmout.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmout.WriteLine("Metric")
            Else
                strmout.WriteLine("English")
            End If
            strmout.WriteLine(txtbxs1.Text)
            strmout.WriteLine(txtbxs2.Text)
            strmout.WriteLine(txtbxw.Text)
            strmout.WriteLine(txtbxd.Text)
            strmout.WriteLine(txtbxS.Text)
            strmout.WriteLine(txtbxn.Text)
            strmout.WriteLine(lblOutputTW.Text)
            strmout.WriteLine(lblOutputA.Text)
            strmout.WriteLine(lblOutputWp.Text)
            strmout.WriteLine(lblOutputR.Text)
            strmout.WriteLine(lblOutput.Text)

            ' Closing flushes the buffered text to disk.
            strmout.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult
        Dim strmin As System.IO.StreamReader

        ' Open file
        result = dlgOpen.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then


            ' Assigning each text box fires its TextChanged handler, so the input fields are
            ' parsed again. The output labels are filled straight from the file without
            ' recalculating.
            strmin = New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strmin.ReadLine()

            strMetric = strmin.ReadLine

            ' Any second line other than exactly "Metric" loads as English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Inputs must be read before outputs, matching the order Save writes them.
            txtbxs1.Text = strmin.ReadLine()
            txtbxs2.Text = strmin.ReadLine()
            txtbxw.Text = strmin.ReadLine()
            txtbxd.Text = strmin.ReadLine()
            txtbxS.Text = strmin.ReadLine()
            txtbxn.Text = strmin.ReadLine()

            lblOutputTW.Text = strmin.ReadLine()
            lblOutputA.Text = strmin.ReadLine()
            lblOutputWp.Text = strmin.ReadLine()
            lblOutputR.Text = strmin.ReadLine()
            lblOutput.Text = strmin.ReadLine()

            strmin.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' Opens a new owned, modeless window on each click.
        Dim frmReferences As New frmReferences

        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUC As New frmUnitConversion

        frmUC.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts an external program at a fixed path. Process.Start throws if the file is not
        ' there.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Opens the document with whatever program the system associates with its file type.
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    ''' <summary>
    ''' Each cleared box fires its TextChanged handler. That resets the d, S, n and w flags to
    ''' False, so Calculate does nothing until they are re-entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxs1.Text = ""
        txtbxs2.Text = ""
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

    Private Sub txtbxs1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs1.TextChanged
        strInputs1 = txtbxs1.Text
        blnInputs1 = Double.TryParse(strInputs1, dblInputs1)
        ' TryParse leaves 0 when the text is blank or cannot be parsed, so this also marks those
        ' cases valid. An empty side slope is therefore treated as a vertical wall, and after
        ' Clear this flag stays True.
        If dblInputs1 = 0 Then
            blnInputs1 = True
        End If

    End Sub


    Private Sub txtbxs2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged
        strInputs2 = txtbxs2.Text
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2)
        ' Same rule as the s1 handler: a blank, unparsable or zero second slope counts as valid
        ' and acts as a vertical side.
        If dblInputs2 = 0 Then
            blnInputs2 = True
        End If
    End Sub
End Class
