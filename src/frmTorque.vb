''' <summary>
''' Torque converter window. Every one of the 36 from/to pairs of the six units is handled by its
''' own block below, and a pair is recognised only by the exact item text shown in the two list
''' boxes. Renaming an item in the designer lists without changing the matching strings here means
''' that pair is never converted.
''' </summary>
Public Class frmTorque

    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' This is the only place that recomputes. The unit labels and the output refresh when the
    ''' input text changes and when a list selection changes.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

        ' declare variables
        Dim txt As String
        Dim result As Boolean
        ' Holds the parsed input, then is overwritten in place with the converted value.
        Dim torque As Double
        'check to see if user input is numberic
        txt = txtInput.Text
        ' TryParse uses the current culture, so the decimal and thousands separators follow the
        ' user's regional settings. Empty or non-numeric text returns False and sets torque to
        ' 0.
        result = Double.TryParse(txt, torque)


        '' this inserts the output units into the output unit label 
        lblInputunit.Text = lstConvertFrm.Text
        ' Both unit labels are set before the numeric check, so they follow the lists even while
        ' the input is not a valid number.
        lblOutputunit.Text = lstConvertto.Text

        ' When the text does not parse, lblOutput is left untouched and keeps the last converted
        ' value. If either list has no selection, no pair below matches and lblOutput is also left
        ' unchanged.
        If result = True Then

            ' that converts between the same unit
            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' The blocks are separate Ifs rather than ElseIf, yet at most one can run because each
            ' list holds a single text. If two blocks could ever match, the second would multiply
            ' the already converted value. Example: 1 gf·cm is 0.001 kgf × 0.01 m = 0.00001 kgf·m.
            ' ToString shows a result this small in exponent form, as 1E-05.
            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.00001
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.0980665
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' 1 gf is 0.00980665 N and 1 cm is 0.01 m, so 1 gf·cm = 0.0000980665 N·m.
            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.0000980665
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 0.000072330138316
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Gram-force Centimeters") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 0.00086796165982
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If

            ' next batch

            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque * 100000
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' Multiplying by 1 keeps the parsed value, but the output is the reformatted number,
            ' so typing 1.50 shows 1.5.
            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 9806.65
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' 1 kgf is 9.80665 N (standard gravity), so 3 kgf·m gives 29.41995 N·m.
            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 9.80665
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' 9.80665 N·m per kgf·m times 0.73756214728 lbf·ft per N·m gives this factor, about
            ' 7.233.
            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 7.233013831
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Kilogram-force Meters") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 86.796165982
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If

            ' NExt batch

            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque * 10.19716213
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' This equals the N·m to kgf·m factor divided by 1000, because 1 mN·m is 0.001 N·m.
            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.0001019716213
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' Example: 2500 mN·m gives 2.5 N·m.
            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.001
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 0.00073756214728
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Millinewton Meters") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 0.0088507457676
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' NExt batch

            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque * 10197.16213
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' This is the reciprocal of 9.80665.
            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.1019716213
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1000
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' This is the reciprocal of the lbf·ft to N·m factor 1.355817952. Example: 10 N·m
            ' gives 7.3756214728 lbf·ft.
            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 0.73756214728
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If

            ' This is 12 times the N·m to lbf·ft factor, since 1 ft is 12 in.
            If ((lstConvertFrm.Text = "Newton Meters") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 8.8507457676
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' NExt batch

            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque * 13825.495475
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' 1.355817952 N·m per lbf·ft divided by 9.80665 gives 0.13825… kgf·m.
            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.13825495475
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1355.817952
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 1.355817952
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 1
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' 1 ft is 12 in. Example: 2 lbf·ft gives 24 lbf·in.
            If ((lstConvertFrm.Text = "Pound-force Feet") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 12
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' NExt batch

            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Gram-force Centimeters")) Then

                ' this converts the input value to the output value
                torque = torque * 1152.1246229
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' This is the lbf·ft to kgf·m factor divided by 12.
            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Kilogram-force Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.011521246229
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Millinewton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 112.98482933
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            ' This is 1.355817952 divided by 12, giving about 0.11298 N·m per lbf·in.
            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Newton Meters")) Then

                ' this converts the input value to the output value
                torque = torque * 0.11298482933
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Pound-force Feet")) Then

                ' this converts the input value to the output value
                torque = torque * 0.083333333331
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If


            If ((lstConvertFrm.Text = "Pound-force Inches") And (lstConvertto.Text = "Pound-force Inches")) Then

                ' this converts the input value to the output value
                torque = torque * 1
                ' this inserts the output value into the output value label
                lblOutput.Text = torque.ToString


            End If

        End If

    End Sub
End Class
