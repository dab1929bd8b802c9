Public Class frmMHStraight
    ' Declare the Form Level Variables
    Private strInputV1 As String
    Private blnInputV1 As Boolean
    Private dblInputV1 As Double
    Private dblOutputH As Double
    Private strMetric As String

    Private Sub txtbxV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxV1.TextChanged
        'Accept string input from user, test, and convert it to DOUBLE or return FALSE.

        strInputV1 = txtbxV1.Text 'Grabs textbox string
        ' Empty or non-numeric text leaves this False and sets the value to 0, so Calculate does
        ' nothing and the old output stays on screen.
        blnInputV1 = Double.TryParse(strInputV1, dblInputV1) 'Tests string for conversion to numeric variable; returns true or false

    End Sub

    ''' <summary>
    ''' Units follow the Metric box at the moment of the click, not the units the velocity was typed
    ''' in.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'If there is input in the textbox, do the following. Otherwise, exit.
        If blnInputV1 = True Then

            Dim dblVelocity As Double = dblInputV1 'Working copy so repeated clicks do not convert the input again

            'Converting Metric to English for calculation.
            If cbxMetric.Checked = True Then

                ' 3.28084 ft per metre turns metres per second into feet per second, so the 64.4
                ' (2g in ft/s²) below stays valid. Example: 2 mps becomes 6.562 fps, and H = 0.05
                ' × 43.06 / 64.4 = 0.0334 ft.
                dblVelocity = dblVelocity * 3.28084

            End If

            'Calculate the head loss at the manhole NOTE: V^2 / 2g = Velocity Head
            dblOutputH = 0.05 * (((dblVelocity ^ 2) / (64.4)))

            'Convert results back to Metric, if necessary.
            If cbxMetric.Checked = True Then

                ' 0.3048 m per foot returns the head loss in metres. Example: 0.0334 ft gives
                ' 0.0102 m.
                dblOutputH = dblOutputH * 0.3048

            End If


            'Convert output H to string and display in Output label. Format to three decimal points.
            lblOutput.Text = FormatNumber(dblOutputH.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'CLOSE THE FORM.
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'PRINT A HARD COPY OF THE FORM.

        'Use the PrintForm Method that is called from the PowerPack Printing Class
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly) 'Print Form

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'SAVE THE INPUT VARIABLE DATA TO A FILE

        Dim strSaveFileResult As DialogResult 'To catch the results of ShowDialog()
        Dim streamMHToStraightSave As System.IO.StreamWriter 'Create the save data stream class

        strSaveFileResult = dlgSave.ShowDialog 'Show SAVE dialogbox and return value when closed, OK or Cancel.

        ' On Cancel no file is written or changed.
        If strSaveFileResult = Windows.Forms.DialogResult.OK Then 'If user pushed OK on the  box, then save...

            'SETUP THE STREAMWRITER CLASS. 
            streamMHToStraightSave = New System.IO.StreamWriter(dlgSave.FileName, False) 'Class requires filename and boolean for Append or not. True=Append.

            'BEGIN SAVING DATA TO A FILE

            'Save the Title to a file for later opening.
            streamMHToStraightSave.WriteLine(txtbxTitle.Text)

            'Save the measurement system and add it to the file for later opening.
            If cbxMetric.Checked = True Then
                streamMHToStraightSave.WriteLine("Metric")
            Else
                streamMHToStraightSave.WriteLine("English")
            End If

            'Save the input data to a file for later opening.
            streamMHToStraightSave.WriteLine(txtbxV1.Text)

            'Save the output data to a file for later opening.
            streamMHToStraightSave.WriteLine(lblOutput.Text)

            streamMHToStraightSave.Close() 'CLOSE THE STREAMWRITER

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'OPEN A FILE

        Dim strOpenFileResult As DialogResult 'Catch the results of a ShowDialog
        Dim streamMHToStraightOpen As System.IO.StreamReader 'Create new Stream Reader Class

        strOpenFileResult = dlgOpen.ShowDialog 'Show dialog and return choice result

        If strOpenFileResult = Windows.Forms.DialogResult.OK Then 'If user clicked OK, then open file...

            'SETUP THE STREAMREADER CLASS
            streamMHToStraightOpen = New System.IO.StreamReader(dlgOpen.FileName) 'Require filename to open. No option to append.

            'BEGIN READING DATA FROM THE FILE
            txtbxTitle.Text = streamMHToStraightOpen.ReadLine 'Save data to Title from File

            ' Lines must be read in the order Save writes them: title, unit word, velocity,
            ' output.
            strMetric = streamMHToStraightOpen.ReadLine 'Create string to determine Metric or English

            'Determine whether to check the Metric box.
            If strMetric = "Metric" Then
                cbxMetric.Checked = True
            Else
                cbxMetric.Checked = False
            End If

            ' Setting the text raises TextChanged, which parses the loaded velocity so Calculate
            ' works without retyping it.
            txtbxV1.Text = streamMHToStraightOpen.ReadLine 'Read data from file and place into the  Input textbox

            ' The output is restored as saved text and is not recomputed.
            lblOutput.Text = streamMHToStraightOpen.ReadLine 'Read data from file and place into the Output  label

            streamMHToStraightOpen.Close() 'CLOSE THE STREAMREADER

        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        'DISPLAY THE REFERENCE FORM.

        Dim frmReference As New frmReferences 'Declare the new form to to be displayed

        ' Owned by this form, so it stays above it and closes with it.
        frmReference.Show(Me) 'Display the form

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'DISPLAY THE CONVERSION FORM.

        Dim frmUnitConversions As New frmUnitConversion 'Declare new form to be displayed

        ' Owned by this form, so it stays above it and closes with it.
        frmUnitConversions.Show(Me) 'Display the form


    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'DISPLAY THE WINDOWS CALCULATOR.

        Call System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'CLEAR THE FORM.

        txtbxTitle.Text = "" 'Clear the text in the textbox
        ' Clearing raises TextChanged, which sets the input flag False until a new number is
        ' typed.
        txtbxV1.Text = "" 'Clear the text in the textbox
        lblOutput.Text = "" 'Clear the label

    End Sub
End Class
