Public Class frmHeadPSI
    ' this calculation converts a Head (ft or m) into a pressure (psi or kPa)

    Dim strInputhf As String ' Head (ft or m)
    Dim blnInputhf As Boolean
    Dim dblInputhf As Double

    Dim strInputpf As String ' Pressure (psi or kPa)
    Dim blnInputpf As Boolean
    Dim dblInputpf As Double
    Dim dblOutputpf As Double
    Dim dblOutputhf As Double

    Dim strMetric As String

    Private Sub txtbxhf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxhf.TextChanged

        strInputhf = txtbxhf.Text
        ' Empty or non-numeric text sets the flag False, so Calculate then ignores this box.
        blnInputhf = Double.TryParse(strInputhf, dblInputhf)
    End Sub

    Private Sub txtbxpf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxpf.TextChanged

        strInputpf = txtbxpf.Text
        blnInputpf = Double.TryParse(strInputpf, dblInputpf)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' need to form calculations based upon which text box has an input


        If blnInputhf Then ' calculate pf - metric or english
            Dim dblhf As Double = dblInputhf ' a copy, so a second click does not convert again

            If cbxMetric.Checked Then 'convert to english units

                dblhf = dblhf * 3.280839895  ' convert meters into ft

            End If

            ' Every formula runs in English units: 0.4328 psi per foot of head. Example: 10 m
            ' becomes 32.81 ft, 14.20 psi, about 97.90 kPa.
            dblOutputpf = 0.4328 * dblhf ' calc

            If cbxMetric.Checked Then

                dblOutputpf = dblOutputpf * 6.894757 ' convert psi back to kPa for output

            End If

            lblOutputpf.Text = FormatNumber(dblOutputpf.ToString, 3)


        End If

        If blnInputpf Then ' calculate hf - metric or english
            Dim dblpf As Double = dblInputpf ' a copy, so a second click does not convert again


            If cbxMetric.Checked Then 'convert metric to english units for calculations 

                dblpf = dblpf * (0.1450377) ' convert Kpa to PSI

            End If

            ' 2.3106 ft of head per psi. Example: 100 kPa becomes 14.50 psi, 33.51 ft, about 10.21
            ' m.
            dblOutputhf = 2.3106 * dblpf
            If cbxMetric.Checked Then

                dblOutputhf = dblOutputhf * (0.3048) ' convert english Ft into Meters

            End If

            lblOutputhf.Text = FormatNumber(dblOutputhf.ToString, 3)

        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close() ' close the form
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly) ' print form

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgresult As DialogResult

        dlgresult = dlgSave.ShowDialog ' show dialog to get file name

        If dlgresult = Windows.Forms.DialogResult.OK Then ' save file to file
            Dim strmwrite As New IO.StreamWriter(dlgSave.FileName, False)

            ' The file has six lines in a fixed order: title, units, hf, pf, pf result, hf result.
            ' Opening reads them back in the same order.
            strmwrite.WriteLine(txtbxTitle.Text) ' write title of calculation
            If cbxMetric.Checked Then ' determines whether english or metric units
                strmwrite.WriteLine("Metric")
            Else
                strmwrite.WriteLine("English")
            End If
            strmwrite.WriteLine(txtbxhf.Text)
            strmwrite.WriteLine(txtbxpf.Text)
            strmwrite.WriteLine(lblOutputpf.Text)
            strmwrite.WriteLine(lblOutputhf.Text)

            strmwrite.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgresult As DialogResult

        dlgresult = dlgOpen.ShowDialog  ' show dialog to get file name

        If dlgresult = Windows.Forms.DialogResult.OK Then ' continue if user selects file
            Dim strmread As New IO.StreamReader(dlgOpen.FileName)

            txtbxTitle.Text = strmread.ReadLine ' read title of calculation
            strMetric = strmread.ReadLine
            ' Any second line other than "Metric" loads as English.
            If strMetric = "Metric" Then ' determine whether english or metric units
                cbxMetric.Checked = True
            Else

                cbxMetric.Checked = False
            End If
            ' Setting these boxes fires TextChanged, which re-parses the inputs. The loaded
            ' results are shown as saved and are not recalculated.
            txtbxhf.Text = strmread.ReadLine
            txtbxpf.Text = strmread.ReadLine
            lblOutputpf.Text = strmread.ReadLine
            lblOutputhf.Text = strmread.ReadLine

            strmread.Close()

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReference As New frmReferences ' open references form

        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversions As New frmUnitConversion ' open unit conversion form

        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' open the Windows calculator

        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' clear text boxes and output labels

        txtbxTitle.Text = ""
        ' Clearing the boxes also clears the parse flags through TextChanged. The Metric box keeps
        ' its state.
        txtbxhf.Text = ""
        txtbxpf.Text = ""
        lblOutputpf.Text = ""
        lblOutputhf.Text = ""
    End Sub
End Class
