''' <summary>
''' Converts a typed force value between seven units as the user edits it, showing the result in
''' lblOutput. The two list handlers and the text box handler all lead into txtInput_TextChanged.
''' That method reads the text box and both lists afresh on every call and keeps no state of its
''' own. It parses the input, copies the two unit names into the unit labels, then picks one of 49
''' from/to pairs by exact string match and multiplies by that pair's single factor. Because nothing
''' is cached between calls, the result depends only on what the controls hold when the event fires.
''' </summary>
Public Class frmForce

    ''' <summary>
    ''' Reuses the text box handler so the result recomputes with the new source unit; the forwarded
    ''' sender and e are not read by that handler.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Same forwarding for the target list, so changing either end of the conversion gives an
    ''' immediate update.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        txtInput_TextChanged(sender, e)
    End Sub

  ''' <summary>
  ''' Runs when the input text changes, and when a different unit is picked in either list, so
  ''' the output and unit labels refresh at once.
  ''' </summary>
  Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
    Dim inputstring As String
    Dim isnumber As Boolean
    ' inputvalue holds the parsed number first and then, once a case matches, the converted result
    ' that is written to the label.
    Dim inputvalue As Double


    inputstring = txtInput.Text
    ' TryParse follows the current culture's number format; on failure it sets inputvalue to 0 and
    ' returns False, so an empty box or non-numeric text skips the conversion below.
    isnumber = Double.TryParse(inputstring, inputvalue)

    ' Unit labels are set before the number check, so they follow the lists even while the input
    ' is not a valid number.
    lblInputunit.Text = lstConvertFrm.Text
    lblOutputunit.Text = lstConvertto.Text

    ' When parsing fails nothing below runs, so lblOutput keeps whatever result it showed last.
    If isnumber = True Then
      ' Select Case True runs only the first Case whose expression is True. Each test compares
      ' both list texts to exact unit names, so a list with no selection or an item spelled
      ' differently matches no case and leaves lblOutput as it was. Adding a unit means adding 13
      ' pairings: six in each direction plus the identity.
      Select Case True
        ' Pairs are grouped by source unit in a fixed order, seven target cases each; same-unit
        ' pairs leave the value unchanged.
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Dynes"
          inputvalue = inputvalue
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 0.000001019716213
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Kips"
          ' Very small factors can make Double.ToString switch to exponent form, so 1 Dyne to Kips
          ' shows as 2.2480894387E-09.
          inputvalue = inputvalue * 0.0000000022480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 10
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 0.00001
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Ounces-force"
          inputvalue = inputvalue * 0.000035969431019
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Dynes" And lstConvertto.Text = "Pounds-force"
          inputvalue = inputvalue * 0.0000022480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Dynes"
          ' Each case applies one direct factor from source to target rather than going through a
          ' base unit; for example, 2 Kilograms-force to Dynes gives 2 × 980665 = 1961330.
          inputvalue = inputvalue * 980665
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 0.0022046226294
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 9806650
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 9.80665
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Ounces-force"
          inputvalue = inputvalue * 35.273962071
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kilograms-force" And lstConvertto.Text = "Pounds-force"
          inputvalue = inputvalue * 2.2046226294
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Dynes"
          inputvalue = inputvalue * 444822160
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 453.59236844
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 4448221600
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 4448.221
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Ounces-force"
          ' The factor 16000 is 1000 pounds-force per kip times 16 ounces-force per pound-force,
          ' consistent with the Kips to Pounds-force and Pounds-force to Ounces-force rows.
          inputvalue = inputvalue * 16000
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Kips" And lstConvertto.Text = "Pounds-force"
          inputvalue = inputvalue * 1000
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Dynes"
          ' Micronewtons to Dynes uses 0.1, the reciprocal of the Dynes to Micronewtons factor of
          ' 10 used above.
          inputvalue = inputvalue * 0.1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 0.0000001019716213
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 0.00000000022480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 0.000001
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Ounces-force"
          inputvalue = inputvalue * 0.0000035969431019
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Micronewtons" And lstConvertto.Text = "Pounds-force"
          inputvalue = inputvalue * 0.00000022480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Dynes"
          inputvalue = inputvalue * 100000
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 0.1019716213
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 0.00022480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 1000000
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Ounces-force"
          inputvalue = inputvalue * 3.5969431019
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Newtons" And lstConvertto.Text = "Pounds-force"
          ' Example: 10 Newtons to Pounds-force gives 10 × 0.22480894387, roughly 2.248, in
          ' lblOutput.
          inputvalue = inputvalue * 0.22480894387
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Dynes"
          inputvalue = inputvalue * 27801.385
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 0.028349523028
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 0.0000625
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 278013.85
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 0.27801385
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Ounces-force"
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Ounces-force" And lstConvertto.Text = "Pounds-force"
          ' Ounces-force to Pounds-force divides by 16 through the factor 0.0625, the reverse of
          ' the Pounds-force to Ounces-force case further down.
          inputvalue = inputvalue * 0.0625
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Dynes"
          inputvalue = inputvalue * 444822.16
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Kilograms-force"
          inputvalue = inputvalue * 0.45359236844
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Kips"
          inputvalue = inputvalue * 0.001
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Micronewtons"
          inputvalue = inputvalue * 4448221.6
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Newtons"
          inputvalue = inputvalue * 4.4482216
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Ounces-force"
          ' Example: 3 Pounds-force to Ounces-force gives 3 × 16 = 48, shown as 48.
          inputvalue = inputvalue * 16
          lblOutput.Text = inputvalue.ToString
        Case lstConvertFrm.Text = "Pounds-force" And lstConvertto.Text = "Pounds-force"
          ' This is the last identity case. After End Select the method returns, and the converted
          ' value survives only as the label text.
          inputvalue = inputvalue * 1
          lblOutput.Text = inputvalue.ToString
      End Select
    End If
  End Sub
End Class
