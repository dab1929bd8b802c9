''' <summary>
''' Sizes a multi-barrel box culvert from headwater, depth and discharge inputs. Each input text box
''' re-parses on every change into a shared string, flag and value, so the fields always mirror the
''' boxes. btnCalc derives the head, the required area and the total width. btnCalc2 then splits
''' that width into whole barrels of span S and spreads the discharge across them, so it relies on
''' the width stored by the last btnCalc run. Save and Open write and read the same fixed
''' eleven-line text layout.
''' </summary>
Public Class frmCulvertSelBox

    'Variables
    Dim strInputHWmax As String
    ''' <summary>
    ''' Each input keeps its raw text, a flag saying whether it parsed as a Double, and the parsed
    ''' value; the flags gate the calculate buttons.
    ''' </summary>
    Dim blnInputHWmax As Boolean
    Dim dblInputHWmax As Double
    Dim strInputDmax As String
    Dim blnInputDmax As Boolean
    Dim dblInputDmax As Double
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double
    Dim strInputS As String             'Input Largest pipe span
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    ''' <summary>
    ''' The outputs are shared between the two calculate handlers, and dblOutputW is the link from
    ''' the first step to the second.
    ''' </summary>
    Dim dblOutputHal As Double
    Dim dblOutputAR As Double
    Dim dblOutputW As Double
    Dim dblOutputN As Double
    Dim dblOutputQN As Double
    Dim dblOutputRnd As Double
    Dim strMetric As String

    ''' <summary>
    ''' TextChanged also fires when code sets the text, as Open and Clear do, so the parsed fields
    ''' stay in step with the box.
    ''' </summary>
    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged

        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)

    End Sub

    Private Sub txtbxHWmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHWmax.TextChanged

        strInputHWmax = txtbxHWmax.Text
        blnInputHWmax = Double.TryParse(strInputHWmax, dblInputHWmax)

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        ' All three inputs must have parsed; otherwise the labels keep their previous values.
        If blnInputHWmax And blnInputDmax And blnInputQ = True Then

            ' The available head is the headwater limit less half the depth, e.g. HWmax 3 and Dmax
            ' 2 give 2.
            dblOutputHal = dblInputHWmax - (dblInputDmax / 2)

            lblOutputHal.Text = FormatNumber(dblOutputHal.ToString, 3)

            ' The area scales with Q over the square root of the head, e.g. Q 10 and head 4 give
            ' 0.45 * 10 / 2 = 2.25.
            dblOutputAR = 0.45 * dblInputQ / (dblOutputHal ^ 0.5)       'Required Cross Section Area of Culvert

            lblOutputAR.Text = FormatNumber(dblOutputAR.ToString, 3)

            ' The width is the area spread over the full depth, e.g. 2.25 / 1.5 = 1.5.
            dblOutputW = dblOutputAR / dblInputDmax            'Total Width of Culvert Cross Section = AR/Dmax

            lblOutputW.Text = FormatNumber(dblOutputW.ToString, 3)
        End If

    End Sub

    Private Sub txtbxDmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxDmax.TextChanged

        strInputDmax = txtbxDmax.Text
        blnInputDmax = Double.TryParse(strInputDmax, dblInputDmax)

    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged

        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)

    End Sub

    Private Sub btnCalc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc2.Click

        If blnInputS = True Then

            ' The whole-barrel count comes first, e.g. W 8 and S 3 give Int(2.667) = 2, leaving a
            ' remainder of 2.
            dblOutputN = Int(dblOutputW / dblInputS)                    'Number of box sections needed
            dblOutputRnd = dblOutputW Mod dblInputS                                    'Modulus Returns the remainder after number is divided by divisor.
            ' The leftover fraction 2 / 3 = 0.667 reaches 0.5, so the count becomes 3; with W 7
            ' the fraction is 1 / 3, so it stays at 2.
            If (dblOutputRnd / dblInputS) >= 0.5 Then dblOutputN = 1 + dblOutputN      'If the remainder is 0.5 of more of "S", add 1 to N. Number of barrels is always an integer, round up.
            ' For W 1 and S 3 the count and the rounding both give 0, so it is forced up to 1.
            If dblOutputN = 0 And dblOutputW > 0 Then dblOutputN = 1                   'A width below half of S still needs one barrel.
            lblOutputN.Text = dblOutputN.ToString                                      'Number of Rectangular Box Sections Needed

            ' Q comes from the last parse of txtbxQ, so a change to Q after btnCalc still changes
            ' this result.
            dblOutputQN = dblInputQ / dblOutputN                                'Design Discharge per barrel =Q/N                       
            'If box number is large (N>20), then Headwater elevation is not sensitive to whether flows in barrels are balanced or not.

            lblOutputQN.Text = FormatNumber(dblOutputQN.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints the whole window, including its borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow) 'or ClientAreaOnly
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' The line order written here must match the order read back in the Open handler.
        Dim SaveData As System.Windows.Forms.DialogResult = dlgSave.ShowDialog()
        Dim objWriter As System.IO.StreamWriter
        If SaveData = System.Windows.Forms.DialogResult.OK Then

            objWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxHWmax.Text)
            objWriter.WriteLine(txtbxDmax.Text)
            objWriter.WriteLine(txtbxQ.Text)
            objWriter.WriteLine(lblOutputHal.Text)
            objWriter.WriteLine(lblOutputAR.Text)
            objWriter.WriteLine(lblOutputW.Text)
            objWriter.WriteLine(txtbxS.Text)
            objWriter.WriteLine(lblOutputN.Text)
            objWriter.WriteLine(lblOutputQN.Text)

            objWriter.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim OpenData As System.Windows.Forms.DialogResult = dlgOpen.ShowDialog()
        Dim objReader As System.IO.StreamReader

        If OpenData = System.Windows.Forms.DialogResult.OK Then

            ' Loading the text boxes fires their TextChanged handlers and re-parses the inputs.
            ' The output labels are restored as text only, so dblOutputW keeps its current value
            ' until btnCalc runs again.
            objReader = New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine()
            strMetric = objReader.ReadLine()
            ' Any line other than exactly "Metric", including a missing one, clears the checkbox.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxHWmax.Text = objReader.ReadLine()
            txtbxDmax.Text = objReader.ReadLine()
            txtbxQ.Text = objReader.ReadLine()
            lblOutputHal.Text = objReader.ReadLine()
            lblOutputAR.Text = objReader.ReadLine()
            lblOutputW.Text = objReader.ReadLine()
            txtbxS.Text = objReader.ReadLine()
            lblOutputN.Text = objReader.ReadLine()
            lblOutputQN.Text = objReader.ReadLine()

            objReader.Close()

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Opens the form without blocking, with this form as its owner.
        Dim myForm = New frmReferences()
        myForm.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim myForm = New frmUnitConversion()
        myForm.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Emptying the text boxes makes every TryParse fail, so both calculate buttons do nothing
        ' until new values are typed. The metric checkbox is left unchanged.
        txtbxTitle.Text = ""
        txtbxHWmax.Text = ""
        txtbxDmax.Text = ""
        txtbxQ.Text = ""
        lblOutputHal.Text = ""
        lblOutputAR.Text = ""
        lblOutputW.Text = ""
        txtbxS.Text = ""
        lblOutputN.Text = ""
        lblOutputQN.Text = ""

    End Sub

End Class
