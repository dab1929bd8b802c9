''' <summary>
''' Computes a junction head value from three flows, three areas, two depths and an angle, and lets
''' the user save, load, print and clear those inputs. Each TextChanged handler copies its box text
''' into a string field, records whether it parses as a Double, and stores the parsed value.
''' Calculate runs only when all nine flags are true. It re-parses the stored strings before any
''' metric conversion, so the double fields hold converted values only during a calculation. Save
''' and Open share a twelve-line text layout in a fixed order, and loading sets the text boxes,
''' which fires the TextChanged handlers and refreshes the parsed state.
''' </summary>
Public Class frmMHJunction

    'Declare Variables
    Dim strInputQ1 As String
    ''' <summary>
    ''' Each input keeps three fields: the box text, whether that text parsed as a Double, and the
    ''' parsed value, which Calculate may overwrite with English-unit values.
    ''' </summary>
    Dim blnInputQ1 As Boolean
    Dim dblInputQ1 As Double
    Dim strInputQ2 As String
    Dim blnInputQ2 As Boolean
    Dim dblInputQ2 As Double
    Dim strInputQ3 As String
    Dim blnInputQ3 As Boolean
    Dim dblInputQ3 As Double
    Dim strInputA1 As String
    Dim blnInputA1 As Boolean
    Dim dblInputA1 As Double
    Dim strInputA2 As String
    Dim blnInputA2 As Boolean
    Dim dblInputA2 As Double
    Dim strInputA3 As String
    Dim blnInputA3 As Boolean
    Dim dblInputA3 As Double
    Dim strInputD1 As String
    Dim blnInputD1 As Boolean
    Dim dblInputD1 As Double
    Dim strInputD2 As String
    Dim blnInputD2 As Boolean
    Dim dblInputD2 As Double
    Dim strInputAngle As String
    Dim blnInputAngle As Boolean
    Dim dblInputAngle As Double
    ''' <summary>
    ''' Holds the result in feet, or in meters once the metric branch has converted it back.
    ''' </summary>
    Dim dblOutputH As Double
    ''' <summary>
    ''' Holds the second line of an opened file, the unit system that was saved with it.
    ''' </summary>
    Dim strMetric As String

    ''' <summary>
    ''' Does nothing unless every input flag is set. The angle is the only input that is never
    ''' re-parsed here, because it is used in degrees in both unit systems and is never converted.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'check for input in all variable fields
        If blnInputQ1 = True And blnInputQ2 = True And blnInputQ3 = True And blnInputA1 = True And blnInputA2 = True And blnInputA3 = True And blnInputAngle = True And blnInputD2 = True And blnInputD1 = True Then
            'restore entered values so repeated calculations do not convert twice
            Double.TryParse(strInputQ1, dblInputQ1)
            Double.TryParse(strInputQ2, dblInputQ2)
            Double.TryParse(strInputQ3, dblInputQ3)
            Double.TryParse(strInputA1, dblInputA1)
            Double.TryParse(strInputA2, dblInputA2)
            Double.TryParse(strInputA3, dblInputA3)
            Double.TryParse(strInputD1, dblInputD1)
            Double.TryParse(strInputD2, dblInputD2)
            'if metric check box is marked, convert everything to English to perform calculation
            If cbxMetric.Checked = True Then
                ' Metric inputs are scaled to English units so one formula serves both systems;
                ' for example, 2 cms becomes about 70.63 cfs.
                dblInputQ1 = dblInputQ1 * 35.314666213 'cms to cfs
                dblInputQ2 = dblInputQ2 * 35.314666213 'cms to cfs
                dblInputQ3 = dblInputQ3 * 35.314666213 'cms to cfs
                dblInputA1 = dblInputA1 * 10.763910417 'sm to sf
                dblInputA2 = dblInputA2 * 10.763910417 'sm to sf
                dblInputA3 = dblInputA3 * 10.763910417 'sm to sf
                dblInputD1 = dblInputD1 * 3.280839895 'm to ft
                dblInputD2 = dblInputD2 * 3.280839895 'm to ft
            End If
            ' The inflow velocity-head terms (Q²/(32.2·A)) of 1 and 3 are subtracted from that of
            ' 2, with 3 weighted by the cosine of the angle, which is converted from degrees to
            ' radians. The sum is divided by the mean of A1 and A2, then D2 − D1 is added.
            ' Skipping the 3 term when Q3 is 0 keeps an A3 of 0 from giving 0/0. Example: Q1=10,
            ' A1=5, Q2=20, A2=10, Q3=0, D1=D2=0 gives (400/322 − 100/161)/7.5 ≈ 0.083.
            dblOutputH = ((((dblInputQ2 ^ 2) / (32.2 * dblInputA2)) - ((dblInputQ1 ^ 2) / (32.2 * dblInputA1)) - (If(dblInputQ3 = 0, 0.0, (dblInputQ3 ^ 2) / (32.2 * dblInputA3)) * Math.Cos(dblInputAngle * 0.01745329252))) / ((dblInputA1 + dblInputA2) / 2)) + dblInputD2 - dblInputD1
            If cbxMetric.Checked = True Then
                dblOutputH = dblOutputH * 0.3048 'ft to m
            End If
            ' The double is turned into a string and then formatted to three decimals, so 0.0828
            ' shows as 0.083.
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)
        End If
    End Sub

    ''' <summary>
    ''' A failed parse sets the value to 0 and the flag to False, which blocks Calculate until the
    ''' box holds a valid number again.
    ''' </summary>
    Private Sub txtbxQ1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ1.TextChanged
        strInputQ1 = txtbxQ1.Text
        blnInputQ1 = Double.TryParse(strInputQ1, dblInputQ1)
    End Sub

    Private Sub txtbxQ2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ2.TextChanged
        strInputQ2 = txtbxQ2.Text
        blnInputQ2 = Double.TryParse(strInputQ2, dblInputQ2)
    End Sub

    Private Sub txtbxQ3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxQ3.TextChanged
        strInputQ3 = txtbxQ3.Text
        blnInputQ3 = Double.TryParse(strInputQ3, dblInputQ3)
    End Sub

    Private Sub txtbxA1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA1.TextChanged
        strInputA1 = txtbxA1.Text
        blnInputA1 = Double.TryParse(strInputA1, dblInputA1)
    End Sub

    Private Sub txtbxA2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA2.TextChanged
        strInputA2 = txtbxA2.Text
        blnInputA2 = Double.TryParse(strInputA2, dblInputA2)
    End Sub

    Private Sub txtbxA3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxA3.TextChanged
        strInputA3 = txtbxA3.Text
        blnInputA3 = Double.TryParse(strInputA3, dblInputA3)
    End Sub

    Private Sub txtbxD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD1.TextChanged
        strInputD1 = txtbxD1.Text
        blnInputD1 = Double.TryParse(strInputD1, dblInputD1)
    End Sub

    Private Sub txtbxD2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD2.TextChanged
        strInputD2 = txtbxD2.Text
        blnInputD2 = Double.TryParse(strInputD2, dblInputD2)
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'closes the form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'allows printing of form
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save calculation data options
        Dim result As DialogResult = dlgSave.ShowDialog()
        If result = DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            ' The unit system is written so that Open can restore the check box state along with
            ' the values.
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxQ1.Text)
            objWriter.WriteLine(txtbxQ2.Text)
            objWriter.WriteLine(txtbxQ3.Text)
            objWriter.WriteLine(txtbxA1.Text)
            objWriter.WriteLine(txtbxA2.Text)
            objWriter.WriteLine(txtbxA3.Text)
            objWriter.WriteLine(txtbxD1.Text)
            objWriter.WriteLine(txtbxD2.Text)
            objWriter.WriteLine(txtbxAngle.Text)
            ' The displayed result is saved as text, so it reloads without needing a
            ' recalculation.
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open calculation data options
        Dim result As DialogResult = dlgOpen.ShowDialog()
        If result = DialogResult.OK Then
            ' Lines are read in the same order that Save writes them. Setting each text box fires
            ' its TextChanged handler, which refreshes the stored strings, values and flags.
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            txtbxTitle.Text = objReader.ReadLine()
            strMetric = objReader.ReadLine
            ' Any second line other than exactly "Metric" selects English units.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If
            txtbxQ1.Text = objReader.ReadLine()
            txtbxQ2.Text = objReader.ReadLine()
            txtbxQ3.Text = objReader.ReadLine()
            txtbxA1.Text = objReader.ReadLine()
            txtbxA2.Text = objReader.ReadLine()
            txtbxA3.Text = objReader.ReadLine()
            txtbxD1.Text = objReader.ReadLine()
            txtbxD2.Text = objReader.ReadLine()
            txtbxAngle.Text = objReader.ReadLine()
            ' The saved result is shown as stored. It is not recalculated from the loaded inputs.
            lblOutput.Text = objReader.ReadLine()
            objReader.Close()
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        'Shows form of references
        Dim References As frmReferences = New frmReferences
        ' Passing Me makes the new window modeless and owned by this form.
        References.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'shows form of conversions
        Dim frmConversions As frmUnitConversion = New frmUnitConversion
        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'opens Windows calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Emptying each box fires its TextChanged handler. An empty string fails to parse, so every
    ''' flag becomes False and Calculate stays idle until all inputs are entered again.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'clears all text fields
        txtbxTitle.Text = ""
        txtbxQ1.Text = ""
        txtbxQ2.Text = ""
        txtbxQ3.Text = ""
        txtbxA1.Text = ""
        txtbxA2.Text = ""
        txtbxA3.Text = ""
        txtbxD1.Text = ""
        txtbxD2.Text = ""
        txtbxAngle.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
