' Computes flow through a partly filled circular channel with Manning's equation and shows top
' width, area, wetted perimeter, hydraulic radius and discharge. Each text box handler re-parses
' its entry into a string, a success flag and a value held in form fields, and Calculate runs only
' when all four flags are set. The calculation works in feet, converting metric inputs in and
' results back out when the Metric box is checked. Save and Open write and read the same fixed
' line order, so both must change together.
Option Strict On
Option Explicit On
Imports System.Math
Imports System.IO
Public Class frmChannelQCircle
    ''' <summary>
    ''' Each input keeps its raw text, a parse-success flag and the parsed value, and only the
    ''' matching TextChanged handler updates them, so the flags follow the current box contents.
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
    ''' Intermediate geometry used within btnCalculate_Click; lengths stay in feet until the metric
    ''' conversion at the end.
    ''' </summary>
    Dim dblInputA As Double
    Dim dblInputWp As Double
    Dim dblInputR As Double
    Dim dblOutputQ As Double
    Dim dblInputI As Double
    Dim dblInputIdeg As Double
    Dim dblInputC As Double
    ''' <summary>
    ''' Holds the unit line read back by Open; anything but the exact word "Metric" is taken as
    ''' English.
    ''' </summary>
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
        ' If any of the four boxes fails to parse, nothing is computed and earlier results stay on
        ' screen.
        If blnInputw And blnInputd And blnInputn And blnInputS Then
            'Start from the width and depth as entered
            Double.TryParse(strInputw, dblInputw)
            Double.TryParse(strInputd, dblInputd)
            If cbxMetric.Checked = True Then
                ' Metres to feet, so the English-unit constant 1.486 below applies; w is used as
                ' the pipe diameter and d as the flow depth.
                dblInputw = dblInputw * 3.28083989
                dblInputd = dblInputd * 3.280839895
            End If
            'Calculate the Area of the Half Circle Channel Opening
            dblInputI = 2.0 * Acos(((dblInputw / 2) - dblInputd) / (dblInputw / 2))
            ' Radians to degrees; the area and perimeter lines use this degree value.
            dblInputIdeg = dblInputI * 57.295779513
            ' Chord across the water surface, i.e. the top width; for w = 2, d = 1 it is
            ' 2·1·sin(π/2) = 2.
            dblInputC = 2 * (dblInputw / 2) * Sin(dblInputI / 2)
            ' Circular segment area (D²/8)(θ − sin θ) with θ rebuilt from degrees; the half-full
            ' example gives 0.5 × 3.1416 ≈ 1.571.
            dblInputA = ((dblInputw ^ 2) / 8) * ((3.1416 * dblInputIdeg / 180) - Sin(dblInputI))
            'Caculate the wetted perimeter of the Half Circle Channel Opening and the Radilus
            dblInputWp = 3.1416 * dblInputw * dblInputIdeg / 360
            dblInputR = dblInputA / dblInputWp
            'Determine the volume of flow in the Half Circle Channel Opening
            dblOutputQ = 1.486 * dblInputA / dblInputn * dblInputR ^ (2 / 3) * dblInputS ^ (1 / 2)
            'Convert output from English to Metric Units if Metric is selected
            If cbxMetric.Checked = True Then
                ' Feet to metres, square feet to square metres, and cubic feet to cubic metres for
                ' the discharge.
                dblInputC = dblInputC * 0.3048
                dblInputA = dblInputA * 0.09290304
                dblInputWp = dblInputWp * 0.3048
                dblInputR = dblInputR * 0.3048
                dblOutputQ = dblOutputQ * 0.028316847
            End If
            'Display the results
            lblOutputTW.Text = FormatNumber(dblInputC.ToString, 3)
            lblOutputA.Text = FormatNumber(dblInputA.ToString, 3)
            lblOutputWp.Text = FormatNumber(dblInputWp.ToString, 3)
            lblOutputR.Text = FormatNumber(dblInputR.ToString, 3)
            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3)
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
        ' Prints only the form's client area, without title bar and borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            'FileStream
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            'Write data to file
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxw.Text)
            objWriter.WriteLine(txtbxd.Text)
            objWriter.WriteLine(txtbxS.Text)
            objWriter.WriteLine(txtbxn.Text)
            objWriter.WriteLine(lblOutputTW.Text)
            objWriter.WriteLine(lblOutputA.Text)
            objWriter.WriteLine(lblOutputWp.Text)
            objWriter.WriteLine(lblOutputR.Text)
            objWriter.WriteLine(lblOutput.Text)
            'Close the StreamWriter
            objWriter.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            'FileStream
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            'Read data from file
            txtbxTitle.Text = objReader.ReadLine
            strMetric = objReader.ReadLine
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            ' Setting the input boxes raises their TextChanged handlers, so the parsed fields and
            ' flags update as if typed.
            txtbxw.Text = objReader.ReadLine
            txtbxd.Text = objReader.ReadLine
            txtbxS.Text = objReader.ReadLine
            txtbxn.Text = objReader.ReadLine
            ' Results are restored as stored text, not recomputed from the inputs.
            lblOutputTW.Text = objReader.ReadLine
            lblOutputA.Text = objReader.ReadLine
            lblOutputWp.Text = objReader.ReadLine
            lblOutputR.Text = objReader.ReadLine
            lblOutput.Text = objReader.ReadLine
            'Close the StreamReader
            objReader.Close()
        End If
    End Sub
    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim HydraulicsReferences As New frmReferences
        ' Shown non-modally with this form as owner.
        HydraulicsReferences.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim HydraulicsConversions As New frmUnitConversion
        HydraulicsConversions.Show(Me)
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        ' Process.Start opens the document with the program associated with PDF files.
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the four input boxes fires their TextChanged handlers and clears the parse
        ' flags, so Calculate does nothing until new values are entered.
        txtbxTitle.Text = ""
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
