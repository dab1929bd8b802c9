''' <summary>
''' Computes a load per unit length as H × w × (Bc / 12) from three text boxes, optionally taking
''' metric inputs and returning a metric result. Each text box's change handler parses its text into
''' shared fields and sets a validity flag, and the calculate button reads those fields only when
''' all three flags are set. The menu handlers save and reload the title, the unit mode, the three
''' inputs and the shown result as six lines of a plain text file in a fixed order. They also print
''' the form's client area and open the reference, conversion and calculator windows.
''' </summary>
Public Class frmTrenchLDFlexPipe

    ''' <summary>
    ''' Each input keeps its raw text, a flag for whether it parsed, and the parsed value; the flag
    ''' is what the calculate button checks.
    ''' </summary>
    Dim strInputH As String, blnInputH As Boolean, dblInputH As Double
    Dim strInputw As String, blnInputw As Boolean, dblInputw As Double
    Dim strInputBc As String, blnInputBc As Boolean, dblInputBc As Double

    Dim dblOutputW As Double

    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        ' If any box is empty or holds text that does not parse, nothing happens and the label
        ' keeps its previous result.
        If blnInputH = True And blnInputw = True And blnInputBc = True Then

            Dim dblH As Double = dblInputH
            Dim dblW As Double = dblInputw
            Dim dblBc As Double = dblInputBc

            If cbxMetric.Checked = True Then '200902 added
                ' Metric inputs are converted to feet, pounds per cubic foot and inches so that
                ' the single English formula below serves both modes.
                dblH = dblH * (3.280839895) ' m to feet
                dblW = dblW * (0.06242796) ' kg/m3 to pcf
                dblBc = dblBc * (0.03937007874) ' millimeters to inches
            End If

            ' Bc is divided by 12 to change inches to feet; for example, H = 10, w = 120 and Bc =
            ' 24 give 10 × 120 × 2 = 2400, shown as 2,400.00.
            dblOutputW = dblH * dblW * (dblBc / 12)

            If cbxMetric.Checked = True Then '200902 added
                ' Only the result is converted back, so in metric mode the inputs and output are
                ' metric while the arithmetic stays English.
                dblOutputW = dblOutputW * (14.59390289) ' plf to Newtons per linear meter (Nlm)
            End If


            lblOutput.Text = FormatNumber(dblOutputW.ToString, 2)


        End If
    End Sub

    Private Sub txtbxH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxH.TextChanged

        strInputH = txtbxH.Text
        ' When parsing fails, TryParse sets the value to 0 and the flag to False, which blocks
        ' calculation.
        blnInputH = Double.TryParse(strInputH, dblInputH)

    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged

        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)

    End Sub

    Private Sub txtbxBc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxBc.TextChanged

        strInputBc = txtbxBc.Text
        blnInputBc = Double.TryParse(strInputBc, dblInputBc)

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click 'Print

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click 'Open

        Dim result As DialogResult = dlgOpen.ShowDialog()
        If result = DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)


            txtbxTitle.Text = sr.ReadLine()

            strMetric = sr.ReadLine


            ' Any second line other than exactly "Metric", including a missing one, selects
            ' English mode.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If


            ' Setting these texts raises their TextChanged handlers, so the loaded values are
            ' parsed into the fields. The output is restored as saved text rather than
            ' recalculated.
            txtbxH.Text = sr.ReadLine()
            txtbxw.Text = sr.ReadLine()
            txtbxBc.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine()

            sr.Close()


        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click 'Save

        Dim result As DialogResult = dlgSave.ShowDialog()
        If result = DialogResult.OK Then
            ' The False argument overwrites any existing file. The line order written here must
            ' match the order that Open reads.
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)

            sw.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If

            sw.WriteLine(txtbxH.Text)
            sw.WriteLine(txtbxw.Text)
            sw.WriteLine(txtbxBc.Text)
            sw.WriteLine(lblOutput.Text)
            sw.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click 'Close

        Me.Close()

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Clear all output and text boxes 

        txtbxTitle.Text = ""
        ' Clearing the boxes fires their handlers, which reset the flags to False, so Calculate
        ' does nothing until new values are entered.
        txtbxH.Text = ""
        txtbxw.Text = ""
        txtbxBc.Text = ""


        lblOutput.Text = ""


    End Sub
End Class
