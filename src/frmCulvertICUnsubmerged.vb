''' <summary>
''' Works out a culvert's headwater depth from six numeric inputs typed into text boxes, and saves,
''' loads, clears and prints those inputs. Each box's TextChanged handler keeps a matching raw-text,
''' parse-flag and parsed-value field up to date, so the Calc button works only from those cached
''' values. Loading a file writes into the same boxes, which fires the handlers and refreshes the
''' cached values before the next calculation. The metric checkbox controls both the unit conversion
''' during calculation and the unit word written to a saved file.
''' </summary>
Public Class frmCulvertICUnsubmerged
    Private strInputA As String
    Private blnInputA As Boolean
    Private dblInputA As Double
    Private strInputQ As String
    Private blnInputQ As Boolean
    Private dblInputQ As Double
    Private strInputS As String
    Private blnInputS As Boolean
    Private dblInputS As Double
    Private strInputD As String
    Private blnInputD As Boolean
    Private dblInputD As Double
    Private strInputK As String
    Private blnInputK As Boolean
    Private dblInputK As Double
    Private strInputM As String
    Private blnInputM As Boolean
    Private dblInputM As Double
    Private dblOutputHW As Double
    Private strMetric As String

    ''' <summary>
    ''' Double.TryParse leaves the value at zero and the flag False for empty or non-numeric text.
    ''' Each flag starts False, so a box that has never held a number blocks the calculation.
    ''' </summary>
    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub

    Private Sub txtbxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub txtbxM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxM.TextChanged
        strInputM = txtbxM.Text
        blnInputM = Double.TryParse(strInputM, dblInputM)
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' If any input fails to parse, nothing is computed and the label keeps its previous
        ' result.
        If blnInputA And blnInputQ And blnInputS And blnInputD And blnInputK And blnInputM Then
            Dim dblA As Double = dblInputA
            Dim dblQ As Double = dblInputQ
            Dim dblD As Double = dblInputD

            ' Metric inputs are changed to feet-based units (square metres to square feet, cubic
            ' metres to cubic feet, metres to feet) before the formula runs. K and M are used
            ' without conversion in both unit systems.
            If cbxMetric.Checked = True Then
                dblA = dblA * 10.763910417
                dblQ = dblQ * 35.314666213
                dblD = dblD * 3.280839895
            End If

            ' HW = D·K·(Q/(A·√D))^M. For example, with D = 4, K = 0.5, Q = 100, A = 12.5 and M =
            ' 2: √4 = 2, 12.5·2 = 25, 100/25 = 4, 4² = 16, and 4·0.5·16 = 32. The S input is not
            ' part of this expression.
            dblOutputHW = dblD * dblInputK * ((dblQ / (dblA * dblD ^ 0.5)) ^ dblInputM)

            If cbxMetric.Checked = True Then
                ' Turns the result from feet back into metres, so metric users get their answer in
                ' the units they entered.
                dblOutputHW = dblOutputHW * 0.3048
            End If

            lblOutputHW.Text = FormatNumber(dblOutputHW.ToString, 3)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Writes nine lines in a fixed order: title, the unit word, A, Q, S, D, K, M, then the
        ' displayed result. The load handler depends on exactly this order.
        Dim intResult As DialogResult = dlgSave.ShowDialog
        Dim strmWrite As System.IO.StreamWriter

        If intResult = Windows.Forms.DialogResult.OK Then
            ' Passing False to the StreamWriter overwrites any existing file instead of appending
            ' to it.
            strmWrite = New System.IO.StreamWriter(dlgSave.FileName, False)

            strmWrite.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                strmWrite.WriteLine("Metric")
            Else
                strmWrite.WriteLine("English")
            End If

            strmWrite.WriteLine(txtbxA.Text)
            strmWrite.WriteLine(txtbxQ.Text)
            strmWrite.WriteLine(txtbxS.Text)
            strmWrite.WriteLine(txtbxD.Text)
            strmWrite.WriteLine(txtbxK.Text)
            strmWrite.WriteLine(txtbxM.Text)
            strmWrite.WriteLine(lblOutputHW.Text)

            strmWrite.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim intResult As DialogResult = dlgOpen.ShowDialog
        Dim strmRead As System.IO.StreamReader

        If intResult = Windows.Forms.DialogResult.OK Then
            strmRead = New System.IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strmRead.ReadLine
            ' Only the exact text "Metric" turns the checkbox on. Any other second line is read as
            ' English units.
            strMetric = strmRead.ReadLine

            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Assigning each box's text raises its TextChanged handler, which reparses the value,
            ' so a loaded file can be calculated straight away. The result line is restored as
            ' text and is not recalculated.
            txtbxA.Text = strmRead.ReadLine
            txtbxQ.Text = strmRead.ReadLine
            txtbxS.Text = strmRead.ReadLine
            txtbxD.Text = strmRead.ReadLine
            txtbxK.Text = strmRead.ReadLine
            txtbxM.Text = strmRead.ReadLine
            lblOutputHW.Text = strmRead.ReadLine

            strmRead.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim RefForm As New frmReferences
        RefForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim ConvForm As New frmUnitConversion
        ConvForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the input boxes makes every parse flag False, so Calc does nothing until new
        ' values are entered. The metric checkbox keeps its current state.
        txtbxTitle.Text = ""
        txtbxA.Text = ""
        txtbxQ.Text = ""
        txtbxS.Text = ""
        txtbxD.Text = ""
        txtbxK.Text = ""
        txtbxM.Text = ""
        lblOutputHW.Text = ""
    End Sub
End Class
