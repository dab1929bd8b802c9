' Computes open-channel flow for a V-shaped ditch with Manning's equation, using flow depth,
' longitudinal slope, roughness and two side slopes. Each input box's TextChanged handler parses
' its text into a field and a success flag. The Calculate button reads only those fields, works in
' feet, and writes top width, area, wetted perimeter, hydraulic radius and velocity to labels,
' converting them to metric when the checkbox is set. Save and open write and read the same twelve
' lines in a fixed order, and loading sets the text boxes so that their handlers parse the values
' again.
Imports System.Math
Imports System.Console
Imports System.IO

Public Class frmChannelVVditch
    ''' <summary>
    ''' Each input has a text, a parse-success flag and a parsed value, kept current by that box's
    ''' TextChanged handler; Calculate relies on these fields rather than reading the boxes.
    ''' </summary>
    Dim strInputd As String  'Flow Depth
    Dim blnInputd As Boolean
    Dim dblInputd As Double
    Dim strInputS As String  'Channel Longitudinal Slope
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim strInputn As String  'Roughness Coefficient
    Dim blnInputn As Boolean
    Dim dblInputn As Double
    Dim strInputs1 As String  'first side slope
    Dim blnInputs1 As Boolean
    Dim dblInputs1 As Double
    Dim strInputs2 As String  'second side slope
    Dim blnInputs2 As Boolean
    Dim dblInputs2 As Double
    ''' <summary>
    ''' Derived geometry, recomputed in feet on each Calculate and converted to metric only just
    ''' before display.
    ''' </summary>
    Dim dblInputw1 As Double  'flow width side 1
    Dim dblInputw2 As Double  'flow width side 2
    Dim dblInputTopW As Double  'width of top of water surface
    Dim dblInputA As Double  'cross sectional area
    Dim dblInputWp As Double  'wet perimeter
    Dim dblInputR As Double  'hydraulic radius
    Dim dblOutputV As Double  'velocity
    Dim strMetric As String
   
    Private Sub txtbxd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxd.TextChanged
        strInputd = txtbxd.Text
        ' A failed parse leaves dblInputd at 0 and the flag False, which keeps Calculate from
        ' running.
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


        ' In VB, = binds tighter than And, so all five flags must be True; And evaluates every
        ' operand.
        If blnInputs1 And blnInputs2 And blnInputd And blnInputn And blnInputS = True Then

            If cbxMetric.Checked = True Then
                ' Depth is converted in place to feet because the 1.486 coefficient below is for
                ' English units; the slopes and n are unitless and stay as entered.
                dblInputd = dblInputd * 3.280839895   'convert to english units
            End If


            'convert d to width of top of water, w, and length of slope for area calc
            If dblInputs1 > 0 Or dblInputs2 > 0 Then
                ' Side slope is vertical over horizontal, so width = d / s, and a slope of 0 gives
                ' zero width: a vertical wall that adds d to the perimeter and no area. Example: d
                ' = 2 and s1 = s2 = 0.5 give w1 = w2 = 4, top width 8, area 8, perimeter 2·√20 ≈
                ' 8.944 and R ≈ 0.894.
                If dblInputs1 > 0 Then
                    dblInputw1 = dblInputd / dblInputs1
                Else : dblInputw1 = 0
                End If

                If dblInputs2 > 0 Then
                    dblInputw2 = dblInputd / dblInputs2
                Else : dblInputw2 = 0
                End If

                dblInputTopW = dblInputw1 + dblInputw2
                dblInputA = (dblInputd * dblInputw1) / 2 + (dblInputd * dblInputw2) / 2
                dblInputWp = ((dblInputd ^ 2 + dblInputw1 ^ 2) ^ 0.5) + ((dblInputd ^ 2 + dblInputw2 ^ 2) ^ 0.5)
                dblInputR = dblInputA / dblInputWp
                ' Manning's equation in English units: V = (1.486 / n) · R^(2/3) · S^(1/2), in
                ' ft/s.
                dblOutputV = (1.486 / dblInputn) * (dblInputR ^ (2 / 3)) * (dblInputS ^ 0.5)

                If cbxMetric.Checked = True Then
                    ' 0.3048 converts feet to metres, and 0.09290304 (0.3048 squared) converts
                    ' square feet to square metres.
                    dblInputTopW = dblInputTopW * 0.3048
                    dblInputA = dblInputA * 0.09290304
                    dblInputWp = dblInputWp * 0.3048
                    dblInputR = dblInputR * 0.3048
                    dblOutputV = dblOutputV * 0.3048
                End If

                lblOutputTW.Text = FormatNumber(dblInputTopW.ToString, 3)
                lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)
                lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)
                lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)
                lblOutput.Text = FormatNumber(dblOutputV.ToString, 3)
            End If

            ' Restores the field to the metric value the user entered, since TextChanged will not
            ' parse it again before the next click; otherwise repeated clicks would convert it
            ' again. This also runs when both side slopes are 0 and the labels are left unchanged.
            If cbxMetric.Checked = True Then
                dblInputd = dblInputd / 3.280839895   'back to metric units
            End If
        End If

    End Sub
 
    Private Sub txtbxs1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs1.TextChanged
        strInputs1 = txtbxs1.Text
        blnInputs1 = Double.TryParse(strInputs1, dblInputs1)
        ' A failed parse also leaves 0, so blank or non-numeric side slope text is accepted as 0.
        If dblInputs1 = 0 Then
            blnInputs1 = True
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult1 As DialogResult
        dlgResult1 = dlgSave.ShowDialog
        If dlgResult1 = DialogResult.OK Then

            ' Overwrites the file (append False) with twelve lines: the title, the unit name, the
            ' five inputs in the order s1, s2, d, S, n, then the five outputs; the open handler
            ' reads them back in this same order.
            Dim objSW1 As New StreamWriter(dlgSave.FileName, False)
            objSW1.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then objSW1.WriteLine("Metric") Else objSW1.WriteLine("English")
            objSW1.WriteLine(txtbxs1.Text)
            objSW1.WriteLine(txtbxs2.Text)
            objSW1.WriteLine(txtbxd.Text)
            objSW1.WriteLine(txtbxS.Text)
            objSW1.WriteLine(txtbxn.Text)
            objSW1.WriteLine(lblOutputTW.Text)
            objSW1.WriteLine(lblOutputA.Text)
            objSW1.WriteLine(lblOutputWp.Text)
            objSW1.WriteLine(lblOutputR.Text)
            objSW1.WriteLine(lblOutput.Text)

            objSW1.Close()
        End If

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResult As DialogResult

        dlgResult = dlgOpen.ShowDialog
        If dlgResult = DialogResult.OK Then
            Dim objSR1 As New StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objSR1.ReadLine
            strMetric = objSR1.ReadLine

            ' Any unit line other than exactly "Metric", including a missing one, selects English.
            If strMetric = "Metric" Then cbxMetric.Checked = True Else cbxMetric.Checked = False

            ' Assigning each Text property fires that box's TextChanged handler, so the fields and
            ' flags are refreshed from the file.
            txtbxs1.Text = objSR1.ReadLine()
            txtbxs2.Text = objSR1.ReadLine()
            txtbxd.Text = objSR1.ReadLine()
            txtbxS.Text = objSR1.ReadLine()
            txtbxn.Text = objSR1.ReadLine()
            lblOutputTW.Text = objSR1.ReadLine
            lblOutputA.Text = objSR1.ReadLine
            lblOutputWp.Text = objSR1.ReadLine
            lblOutputR.Text = objSR1.ReadLine
            lblOutput.Text = objSR1.ReadLine
            objSR1.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        'Open References Form
        Dim objReferences As New frmReferences
        ' Shown modelessly, with this form as owner.
        objReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Open Unit Conversions Form
        Dim objUnitConversion As New frmUnitConversion
        objUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Open Window's Calculator
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        'Open Design Coefficient Tables
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    ''' <summary>
    ''' Clearing the boxes fires their handlers: the d, S and n flags become False, so Calculate
    ''' does nothing, while the side slopes read as 0. The metric checkbox keeps its state.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxs1.Text = ""
        txtbxs2.Text = ""
        txtbxd.Text = ""
        txtbxS.Text = ""
        txtbxn.Text = ""
        lblOutputTW.Text = ""
        lblOutputA.Text = ""
        lblOutputWp.Text = ""
        lblOutputR.Text = ""
        lblOutput.Text = ""
    End Sub


    ''' <summary>
    ''' Same rule as the first side slope: blank or invalid text counts as 0.
    ''' </summary>
    Private Sub txtbxs2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs2.TextChanged
        strInputs2 = txtbxs2.Text
        blnInputs2 = Double.TryParse(strInputs2, dblInputs2)
        If dblInputs2 = 0 Then
            blnInputs2 = True
        End If
    End Sub
End Class
