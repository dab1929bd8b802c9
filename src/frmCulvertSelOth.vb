''' <summary>
''' Works out a culvert barrel count from four typed inputs. Each text box's TextChanged handler
''' reparses its text into a Double and a success flag, and the Calc button computes only when all
''' four flags are true. The calculation derives a head value, a required area, a whole barrel count
''' and the flow per barrel, and writes each to its own label. Save and Open write and read the same
''' ten lines in a fixed order: title, unit word, four inputs and four results, so the two handlers
''' must change together.
''' </summary>
Public Class frmCulvertSelOth
    ''' <summary>
    ''' Each input keeps its last text, whether that text parsed, and the parsed value. The value
    ''' counts only while the flag is true.
    ''' </summary>
    Private strInputHWmax As String
    Private blnInputHWmax As Boolean
    Private dblInputHWmax As Double
    Private strInputDmax As String
    Private blnInputDmax As Boolean
    Private dblInputDmax As Double
    Private strInputQ As String
    Private blnInputQ As Boolean
    Private dblInputQ As Double
    Private strInputA As String
    Private blnInputA As Boolean
    Private dblInputA As Double
    Private dblOutputHal As Double
    Private dblOutputAR As Double
    Private dblOutputN As Double
    Private dblOutputNrem As Double
    Private dblOutputQN As Double
    Private dblOutputRnd As Double
    Private strMetric As String
    Private Sub txtbxHWmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHWmax.TextChanged
        strInputHWmax = txtbxHWmax.Text
        ' On failure TryParse leaves the value at 0 and the flag false, and the flag is what
        ' blocks Calc.
        blnInputHWmax = Double.TryParse(strInputHWmax, dblInputHWmax)
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' If any box holds unparsable text, the click does nothing and the labels keep their
        ' earlier results.
        If blnInputHWmax And blnInputDmax And blnInputQ And blnInputA Then
            ' For example, HWmax 10 and Dmax 4 give 10 - 2 = 8.
            dblOutputHal = dblInputHWmax - dblInputDmax / 2
            lblOutputHal.Text = FormatNumber(dblOutputHal.ToString, 3)
            ' With Q 100 and Hal 8 this gives 45 / 2.828, about 15.910. A Hal of 0 divides by
            ' zero.
            dblOutputAR = 0.45 * dblInputQ / dblOutputHal ^ (1 / 2)
            lblOutputAR.Text = FormatNumber(dblOutputAR.ToString, 3)
            ' With AR 15.910 and A 5, N is about 3.182. Int then gives 3 and a fraction of 0.182,
            ' so the Else branch keeps 3.
            dblOutputN = dblOutputAR / dblInputA
            ' VB's Int rounds down toward negative infinity, so for positive N the fraction below
            ' lies in [0, 1).
            dblOutputNrem = Int(dblOutputN)
            dblOutputRnd = dblOutputN - dblOutputNrem
            ' Rounds half up to a whole barrel count: N of 2.5 gives 3 and 2.25 gives 2. An N
            ' above 0 and below 0.5 still gives 1 barrel.
            If dblOutputRnd >= 0.5 Then
                dblOutputN = dblOutputNrem + 1
            ElseIf dblOutputNrem = 0 And dblOutputN > 0 Then
                dblOutputN = 1
            Else : dblOutputN = dblOutputNrem
            End If
            ' The count is a whole number but is shown with two decimals, for example "3.00".
            lblOutputN.Text = FormatNumber(dblOutputN.ToString, 2)
            ' Q is split over the rounded count, not the raw N: 100 / 3 is about 33.333.
            dblOutputQN = dblInputQ / dblOutputN
            lblOutputQN.Text = FormatNumber(dblOutputQN.ToString, 3)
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
    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the form's client area, without its title bar and borders.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult = dlgSave.ShowDialog
        If dlgResult = DialogResult.OK Then
            ' Passing False overwrites any existing file rather than appending to it.
            Dim fSave As New System.IO.StreamWriter(dlgSave.FileName, False)
            fSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                fSave.WriteLine("Metric")
            Else : fSave.WriteLine("English")
            End If
            fSave.WriteLine(txtbxHWmax.Text)
            fSave.WriteLine(txtbxDmax.Text)
            fSave.WriteLine(txtbxQ.Text)
            fSave.WriteLine(txtbxA.Text)
            fSave.WriteLine(lblOutputHal.Text)
            fSave.WriteLine(lblOutputAR.Text)
            fSave.WriteLine(lblOutputN.Text)
            fSave.WriteLine(lblOutputQN.Text)
            fSave.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog
        If dlgResult = DialogResult.OK Then
            ' Reads lines in exactly the order the save handler writes them. The checkbox is set
            ' only when the unit line is exactly "Metric".
            Dim fOpen As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = fOpen.ReadLine()
            strMetric = fOpen.ReadLine()
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else : cbxMetric.Checked = False
            End If
            ' Setting each box fires its TextChanged handler, so the parsed inputs refresh. The
            ' four result labels are restored as text and are not recomputed.
            txtbxHWmax.Text = fOpen.ReadLine()
            txtbxDmax.Text = fOpen.ReadLine()
            txtbxQ.Text = fOpen.ReadLine()
            txtbxA.Text = fOpen.ReadLine()
            lblOutputHal.Text = fOpen.ReadLine()
            lblOutputAR.Text = fOpen.ReadLine()
            lblOutputN.Text = fOpen.ReadLine()
            lblOutputQN.Text = fOpen.ReadLine()
            fOpen.Close()
        End If
    End Sub
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmChild As New frmReferences
        frmChild.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmChild As New frmUnitConversion
        frmChild.Show(Me)
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed Windows system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fires their TextChanged handlers, which sets the flags false, so Calc
        ' stays inactive until all four boxes are refilled.
        txtbxHWmax.Text = ""
        txtbxDmax.Text = ""
        txtbxQ.Text = ""
        txtbxA.Text = ""
        lblOutputHal.Text = ""
        lblOutputAR.Text = ""
        lblOutputN.Text = ""
        lblOutputQN.Text = ""
    End Sub
End Class
