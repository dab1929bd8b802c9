''' <summary>
''' A form that computes the mean flow velocity in a trapezoidal open channel using Manning's
''' equation, along with the top width, area, wetted perimeter and hydraulic radius. Each of the six
''' input text boxes has a TextChanged handler that parses its text into a shared field and sets a
''' matching validity flag. The Calculate button proceeds only when all six flags are True, and it
''' displays results to three decimals. Save and Open write and read the same thirteen lines in a
''' fixed order. The Clear button and loading a file both set the text boxes, which re-runs the
''' parse handlers.
''' </summary>
Public Class frmChannelVTrapezoid

    ''' <summary>
    ''' Each input has three fields: the raw text, whether it parsed, and the parsed value. Only the
    ''' TextChanged handlers set them.
    ''' </summary>
    Dim strInputd As String 'depth of flow in channel
    Dim blnInputd As Boolean
    Dim dblInputd As Double

    Dim strInputS As String 'channel slope
    Dim blnInputS As Boolean
    Dim dblInputS As Double

    Dim strInputn As String 'Manning's roughness coefficient (n)
    Dim blnInputn As Boolean
    Dim dblInputn As Double

    Dim strInputw As String 'bottom width of trapezoid cross section
    Dim blnInputw As Boolean
    Dim dblInputw As Double

    Dim strInputs1 As String 'side slope 1
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double

    Dim strInputs2 As String 'side slope 2
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double

    ''' <summary>
    ''' These hold the horizontal run of each sloped side: depth divided by side slope, or 0 for a
    ''' vertical side.
    ''' </summary>
    Dim dblInputw1 As Double
    Dim dblInputw2 As Double

    'output parameters
    Dim dblInputTW As Double
    ''' <summary>
    ''' These stay in English units through the calculation and are converted to metric only just
    ''' before display.
    ''' </summary>
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputV As Double

    Dim strMetric As String

    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged


        strInputd = txtbxd.Text
        ' If the text does not parse, TryParse sets the value to 0 and the flag to False, so
        ' Calculate does nothing.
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

    ''' <summary>
    ''' The input depth and width are converted to feet, the geometry and velocity are computed in
    ''' English units, and the results are converted back to metric if that option is checked.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Note: eliminate possibility of divide by 0 value for side slope s1 and s2
        'check for valid input, convert to english units

        If (blnInputw And blnInputs1 And blnInputs2 And blnInputd And blnInputn And blnInputS) Then

            ' The width and depth are parsed again from their text because the metric conversion
            ' multiplies them in place. Without this, a second click would convert twice. For
            ' example, 1 m would become 3.281 ft and then 10.76.
            Double.TryParse(strInputw, dblInputw)
            Double.TryParse(strInputd, dblInputd)

            If cbxMetric.Checked = True Then
                ' This is feet per metre. The side slopes, the channel slope S and n are ratios or
                ' coefficients, so they are not converted.
                dblInputw *= 3.280839895
                dblInputd *= 3.280839895

            End If


            ' When both sides are vertical, the channel is computed as a rectangle.
            If dblInputs1 >= 0 Or dblInputs2 >= 0 Then

                'Opposite Leg / Adjacent Leg = Tan(x)
                If dblInputs1 > 0 Then
                    ' The side slope is treated as rise over run, so the run is d / s. For
                    ' example, with d = 2 and s1 = 0.5, w1 = 4.
                    dblInputw1 = dblInputd / dblInputs1
                Else
                    ' A zero or negative slope gives no horizontal run and is treated as a
                    ' vertical wall.
                    dblInputw1 = 0
                End If

                If dblInputs2 > 0 Then
                    dblInputw2 = dblInputd / dblInputs2
                Else
                    dblInputw2 = 0
                End If

                'Calculate water surface width
                dblInputTW = dblInputw1 + dblInputw2 + dblInputw

                'Calculate cross sectional area
                dblInputA = (dblInputd * dblInputw1) / 2 + (dblInputd * dblInputw2) / 2 + (dblInputd * dblInputw)

                'Calculate wet perimeter
                dblInputWp = (dblInputd ^ 2 + dblInputw1 ^ 2) ^ 0.5 + ((dblInputd ^ 2 + dblInputw2 ^ 2) ^ 0.5) + dblInputw

                'Calculate hydraulic radius
                dblInputR = dblInputA / dblInputWp

                ' This is Manning's equation with the English-unit constant 1.486. Example: w=4,
                ' d=2, s1=s2=0.5 gives TW=12, A=16, Wp=2·√20+4≈12.944 and R≈1.236. With n=0.013
                ' and S=0.001, V≈114.31·1.152·0.0316≈4.16 ft/s.
                dblOutputV = (1.486 / dblInputn) * (dblInputR ^ (2 / 3)) * dblInputS ^ 0.5

                ' Lengths are multiplied by 0.3048 m per foot, and area by 0.3048² = 0.09290304.
                If cbxMetric.Checked = True Then
                    dblInputTW *= 0.3048
                    dblInputA *= 0.09290304
                    dblInputWp *= 0.3048
                    dblInputR *= 0.3048

                    'additional output in Metric units
                    dblOutputV *= 0.3048

                End If


                ' Each double is turned into a string and then reformatted by FormatNumber with
                ' three decimal places, using the current culture.
                lblOutputTW.Text = FormatNumber(dblInputTW.ToString, 3)
                lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)
                lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)
                lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)
                lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)

            End If

        End If

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged


        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)

    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' This prints the form's client area through the PowerPacks PrintForm component.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim fileToSave As System.IO.StreamWriter

        Dim dlgCheck As DialogResult
        dlgCheck = dlgSave.ShowDialog()

        If dlgCheck = Windows.Forms.DialogResult.OK Then
            ' The file is overwritten (append is False). Line order: title, unit word, s1, s2, w,
            ' d, S, n, then TW, A, Wp, R and V. Opening a file reads the same order.
            fileToSave = New System.IO.StreamWriter(dlgSave.FileName, False)
            fileToSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                fileToSave.WriteLine("Metric")
            Else
                fileToSave.WriteLine("English")
            End If
            fileToSave.WriteLine(txtbxs1.Text)
            fileToSave.WriteLine(txtbxs2.Text)
            fileToSave.WriteLine(txtbxw.Text)
            fileToSave.WriteLine(txtbxd.Text)
            fileToSave.WriteLine(txtbxS.Text)
            fileToSave.WriteLine(txtbxn.Text)

            fileToSave.WriteLine(lblOutputTW.Text)
            fileToSave.WriteLine(lblOutputA.Text)
            fileToSave.WriteLine(lblOutputWp.Text)
            fileToSave.WriteLine(lblOutputR.Text)
            fileToSave.WriteLine(lblOutput.Text)

            fileToSave.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim fileToOpen As System.IO.StreamReader

        Dim dlgCheck As DialogResult
        dlgCheck = dlgOpen.ShowDialog()

        If dlgCheck = Windows.Forms.DialogResult.OK Then
            ' Setting each text box fires its TextChanged handler, so the loaded inputs are parsed
            ' and ready for Calculate. Any unit line other than "Metric" selects English units.
            fileToOpen = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = fileToOpen.ReadLine()
            strMetric = fileToOpen.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxs1.Text = fileToOpen.ReadLine()
            txtbxs2.Text = fileToOpen.ReadLine()
            txtbxw.Text = fileToOpen.ReadLine()
            txtbxd.Text = fileToOpen.ReadLine()
            txtbxS.Text = fileToOpen.ReadLine()
            txtbxn.Text = fileToOpen.ReadLine()

            lblOutputTW.Text = fileToOpen.ReadLine()
            lblOutputA.Text = fileToOpen.ReadLine()
            lblOutputWp.Text = fileToOpen.ReadLine()
            lblOutputR.Text = fileToOpen.ReadLine()
            lblOutput.Text = fileToOpen.ReadLine()

            fileToOpen.Close()
        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' The references form is shown modelessly with this form as its owner.
        Dim myReferences As New frmReferences
        myReferences.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim myConversion As New frmUnitConversion
        myConversion.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' This launches an external program by a fixed path.
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the inputs makes their TextChanged handlers clear the validity flags. The
        ' side-slope flags are the exception, so Calculate stays inactive until the other inputs
        ' are filled again.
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
        ' Failed parsing leaves 0, so a blank or unreadable side slope is accepted as 0, which
        ' means a vertical side. Example: an empty box gives blnInputs1 True, dblInputs1 0 and w1
        ' 0.
        If dblInputs1 = 0 Then blnInputs1 = True

    End Sub

    Private Sub txtbxs2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged

        strInputs2 = txtbxs2.Text
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2)
        ' Same rule as side slope 1: an empty or unparseable entry counts as a valid vertical
        ' side.
        If dblInputs2 = 0 Then blnInputs2 = True

    End Sub

End Class
