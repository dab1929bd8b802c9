''' <summary>
''' Divides a flow value by an area to give a velocity, and can save, reload, print and clear those
''' inputs. Each input box turns its text into a cached number and success flag whenever the text
''' changes, and Calculate reads only those cached values. Save and Open share one five-line text
''' layout. Loading and clearing set the boxes' text, so their change handlers refresh the cached
''' values before the next calculation.
''' </summary>
Public Class frmCulvertVout

    ''' <summary>
    ''' Raw text, parse-success flag and parsed value for flow. The area fields below follow the
    ''' same pattern.
    ''' </summary>
    Dim strInputQ As String
    Dim blnInputQ As Boolean
    Dim dblInputQ As Double

    Dim strInputAo As String
    Dim blnInputAo As Boolean
    Dim dblInputAo As Double

    Dim dblOutputV As Double

    Dim strMetric As String

    Private Sub txtbxQ_TextChanged(sender As Object, e As EventArgs) Handles txtbxQ.TextChanged
        strInputQ = txtbxQ.Text
        blnInputQ = Double.TryParse(strInputQ, dblInputQ) 'Parse the string input into dbl
    End Sub

    Private Sub txtbxAo_TextChanged(sender As Object, e As EventArgs) Handles txtbxAo.TextChanged
        strInputAo = txtbxAo.Text
        blnInputAo = Double.TryParse(strInputAo, dblInputAo) 'Parse the string input into dbl
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' When either box is empty or not numeric, the previous result stays on screen unchanged.
        If blnInputAo And blnInputQ Then 'Only proceed if the input is a number

            ' For example, Q = 10 and Ao = 4 give 2.5, shown as 2.500. An area of zero gives
            ' Infinity from Double division, not an exception.
            dblOutputV = dblInputQ / dblInputAo

            lblOutput.Text = FormatNumber(dblOutputV.ToString, 3) 'Display output according to formatting
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If dlgSave.ShowDialog = DialogResult.OK Then
            Dim sw As IO.StreamWriter

            ' False overwrites any existing file. The lines are written in the order the Open
            ' handler reads them back.
            sw = New IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxQ.Text)
            sw.WriteLine(txtbxAo.Text)
            sw.WriteLine(lblOutput.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If dlgOpen.ShowDialog = DialogResult.OK Then
            Dim sr As IO.StreamReader

            sr = New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = sr.ReadLine
            strMetric = sr.ReadLine
            ' Any second line other than exactly "Metric" unchecks the box. The checkbox is only
            ' saved and restored and never affects the calculation.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxQ.Text = sr.ReadLine
            txtbxAo.Text = sr.ReadLine
            lblOutput.Text = sr.ReadLine
            sr.Close()
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConvert As New frmUnitConversion
        frmConvert.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Emptying the input boxes makes their handlers set both parse flags to false, so
        ' Calculate does nothing until new numbers are typed. The metric checkbox is left as it
        ' is.
        txtbxTitle.Text = ""
        txtbxQ.Text = ""
        txtbxAo.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
