Public Class frmTemperature

    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Typing refreshes the result, and both list handlers above call this routine, so changing a unit
    ''' recalculates the output as well.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

        'String data - Temperature value
        Dim txtGetInput As String
        txtGetInput = txtInput.Text

        'Check validity of input data using TryParse method. Parse attempts to convert string into a number. Returns true of successful (or false otherwise)                 
        Dim result As Boolean
        Dim getInput As Double
        ' TryParse reads the text with the current culture; empty or non-numeric text gives False,
        ' so the previous result stays on screen.
        result = Double.TryParse(txtGetInput, getInput)

        'Label names with temperature units
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' With no unit selected, the list Text is empty and no branch below matches.
        If result = True Then
            '1- checks the validity of input data before proceeding
            '2-calculation is only done when data is validated.
            If (lstConvertFrm.Text = "Celsius" And lstConvertto.Text = "Celsius") Then
                getInput = getInput * 1.0
                lblOutput.Text = getInput.ToString
            End If
            ' At most one unit pair matches, so overwriting getInput never feeds a later branch.
            If (lstConvertFrm.Text = "Celsius" And lstConvertto.Text = "Fahrenheit") Then
                ' 100 gives 900 / 5 + 32 = 212.
                getInput = (9 * getInput) / 5 + 32
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Celsius" And lstConvertto.Text = "Kelvin") Then
                getInput = getInput + 273.15
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Fahrenheit" And lstConvertto.Text = "Celsius") Then
                getInput = (getInput - 32) * 5 / 9
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Fahrenheit" And lstConvertto.Text = "Fahrenheit") Then
                getInput = getInput * 1.0
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Fahrenheit" And lstConvertto.Text = "Kelvin") Then
                ' 32 gives 491.67 * 5 / 9, about 273.15.
                getInput = (getInput + 459.67) * 5 / 9
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Kelvin" And lstConvertto.Text = "Celsius") Then
                getInput = getInput - 273.15
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Kelvin" And lstConvertto.Text = "Fahrenheit") Then
                getInput = getInput * 9 / 5 - 459.67
                lblOutput.Text = getInput.ToString
            End If
            If (lstConvertFrm.Text = "Kelvin" And lstConvertto.Text = "Kelvin") Then
                getInput = getInput * 1.0
                lblOutput.Text = getInput.ToString
            End If
        End If

    End Sub
End Class
