Imports System.IO
Public Class frmStormWtrRatMet

    'Dimension all variables
    Dim strInputC As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double

    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double

    Dim strInputA As String
    Dim blnInputA As Boolean
    Dim dblInputA As Double

    Dim dblOutputQ As Double


    Dim strMetric As String


    'Calculate data input
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' The flags come from the TextChanged handlers. If any field is empty or unparsable, the
        ' previous output stays on screen unchanged.
        If blnInputC And blnInputI And blnInputA Then

            ' Converts local copies so repeated clicks never rescale the stored inputs.
            Dim dblI As Double = dblInputI
            Dim dblA As Double = dblInputA

            If cbxMetric.Checked = True Then

                ' Converts mm/hr to in/hr (1/25.4) so the formula always runs in US units. For
                ' example, C = 0.5, I = 50 mm/hr and A = 2 ha give 1.9685 in/hr × 4.942 ac × 0.5 =
                ' 4.864 cfs, then 0.1377 m³/s.
                dblI = dblI * 0.03937007874
                dblA = dblA * 2.471
            End If

            dblOutputQ = dblInputC * dblI * dblA

            If cbxMetric.Checked = True Then

                ' Converts the US result from cfs to m³/s, so metric output needs both the input
                ' and output conversions.
                dblOutputQ = dblOutputQ * 0.028316847
            End If


            lblOutput.Text = FormatNumber(dblOutputQ.ToString, 3, , , )
        End If
    End Sub


    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        ' Empty or non-numeric text sets the flag False and the value to 0. Parsing follows the
        ' current culture.
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub


    Private Sub txtbxI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxI.TextChanged
        strInputI = txtbxI.Text
        blnInputI = Double.TryParse(strInputI, dblInputI)
    End Sub


    Private Sub txtbxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA.TextChanged
        strInputA = txtbxA.Text
        blnInputA = Double.TryParse(strInputA, dblInputA)
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Call PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        'Save data in a text file
        Dim dlgResult As DialogResult = dlgSave.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then

            ' Writes six lines: title, unit system, C, I, A, Q. The open handler reads them back
            ' in this exact order.
            Dim s As New StreamWriter(dlgSave.FileName, False)

            'Write calculation title and metric to text file
            s.WriteLine(txtbxTitle.Text)
            'If metric is checked, write "Metric". If metric is not checked, write "English."
            If cbxMetric.Checked = True Then

                s.WriteLine("Metric")
            Else

                s.WriteLine("English")
            End If
            'Write runoff coefficient to text file
            s.WriteLine(txtbxC.Text)
            'Write rainfall intensity to text file
            s.WriteLine(txtbxI.Text)
            'Write drainage area to text file
            s.WriteLine(txtbxA.Text)
            'Write runoff discharge to text file
            s.WriteLine(lblOutput.Text)
            'Close text file
            s.Close()

        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        'Open data from a text file
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then

            Dim s As New StreamReader(dlgOpen.FileName)

            'Open calculation title and metric from text file
            txtbxTitle.Text = s.ReadLine()

            ' Loading Q from the file does not recalculate it. Changing the checkbox afterwards
            ' leaves it stale.
            strMetric = s.ReadLine()

            ' Any text other than exactly "Metric", including a missing line, loads as US units.
            If strMetric = "Metric" Then

                cbxMetric.Checked = True
            Else

                cbxMetric.Checked = False
            End If

            'Open runoff coefficient from text file
            txtbxC.Text = s.ReadLine()

            'Open rainfall intensity from text file
            txtbxI.Text = s.ReadLine()

            'Open drainage area from text file
            txtbxA.Text = s.ReadLine()

            'Open runoff discharge from text file
            lblOutput.Text = s.ReadLine()

            'Close text file
            s.Close()

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim objReferences As New frmReferences
        objReferences.Show(Me)
    End Sub

    'Menu link to Unit Conversion calculator
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objConversion As New frmUnitConversion
        objConversion.Show(Me)
    End Sub

    'Menu link to the Calculator
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Open Calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    'Menu link to Tables
    Private Sub TablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablesToolStripMenuItem.Click
        'Open specific table
        Process.Start("C:\Program Files\ZalviTor\Hydraulics\References\Design Coefficient Tables.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Clear all text boxes and the calculation title
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, so the input flags reset to False. The metric checkbox is
        ' not cleared.
        txtbxC.Text = ""
        txtbxI.Text = ""
        txtbxA.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
