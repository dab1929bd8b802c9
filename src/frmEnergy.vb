''' <summary>
''' Converts an energy value between the twelve units listed in lstConvertFrm and lstConvertto.
''' Every source/target pair has its own hard-coded factor in txtInput_TextChanged.
''' </summary>
Public Class frmEnergy

    ''' <summary>
    ''' Changing the source unit recomputes lblOutput and the unit labels.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' Passes the list's own sender and e through, but txtInput_TextChanged reads neither, so
        ' the result depends only on the current text and both list selections. A selection set
        ' from code also lands here, because SelectedIndexChanged fires whether the user or the
        ' program changes the index.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Changing the target unit recomputes lblOutput and the unit labels too.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' Same forwarding as the source list, so changing either side of the pair recomputes
        ' immediately, without waiting for the next edit of txtInput.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every edit of txtInput and every change of unit, so a new result is shown after each
    ''' keystroke. It parses the
    ''' text, copies both selected unit names into the unit labels, then runs the one block whose
    ''' source and target names match the two lists. Each conversion is a single multiplication with
    ''' no offset. So 0 stays 0, negative values keep their sign, and doubling the input doubles the
    ''' output.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' The text is read once per event, so every later step of this run works on this copy.
        Dim input As String = txtInput.Text
        ' isNumber starts as False and is set only by the TryParse call below.
        Dim isNumber As Boolean
        ' a is local, so each event starts from a fresh parse and never builds on the product left
        ' by the previous keystroke.
        Dim a As Double


        ' Double.TryParse uses the current culture's decimal and group separators, so "1,5" and
        ' "1.5" parse differently depending on regional settings. On failure it returns False and
        ' leaves a at 0.
        isNumber = Double.TryParse(input, a)

        ' The unit labels are updated before the parse check, so they follow the lists even when
        ' the input is empty or not a number. ListBox.Text is the selected item's text, or an
        ' empty string when nothing is selected.
        lblInputunit.Text = lstConvertFrm.Text
        ' When the input cannot be parsed, both unit labels still change to the new selection
        ' while lblOutput keeps the number computed for the earlier pair.
        lblOutputunit.Text = lstConvertto.Text

        ' An empty or unparsable input skips every block below. lblOutput then keeps whatever it
        ' last showed, and nothing clears it.
        If isNumber = True Then
            ' Matching compares ListBox.Text with these literals exactly, including case and
            ' hyphens. If an item is renamed in the designer lists, every block naming it stops
            ' matching and lblOutput is not updated for that unit. If either list has no
            ' selection, no block matches. The tests read the lists, not a, so overwriting a
            ' inside one block cannot make a later block match. Exactly one block runs for any
            ' pair of selected items.
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Btus" Then
                ' A same-unit pair still goes through Double.ToString, so the output is the parsed
                ' number, not the typed text. Under a culture with "." as the decimal separator,
                ' "1.50" shows as "1.5".
                a = (a * 1)
                ' Double.ToString uses the general format with the current culture. Results with a
                ' decimal exponent of 15 or more, or below -5, are shown in E notation.
                lblOutput.Text = a.ToString
            End If
            ' VB's And does not short-circuit, so both Text properties are read in every test. The
            ' tests are separate If blocks, not ElseIf, so all 144 conditions are checked on each
            ' keystroke even after one has matched.
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Ergs" Then
                ' For example, 1 Btu gives 10544000000 Ergs. Its exponent of 10 is below 15, so
                ' the value is written out in full digits.
                a = (a * 10544000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 2 Btus gives 2 * 777.649 = 1555.298 Foot-Pounds.
                a = (a * 777.649)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1000 Btus comes to 0.393 Horsepower Hours.
                a = (a * 0.000393)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Joules" Then
                ' For example, 10 Btus gives 10 * 1054.18 = 10541.8 Joules.
                a = (a * 1054.18)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 10 Btus gives 1075.14 Kilogram-force Meters.
                a = (a * 107.514)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 100 Btus gives 100 * 0.252 = 25.2 Kilogram-Calories.
                a = (a * 0.252)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Kilojoules" Then
                ' This factor is the Btus-to-Joules factor divided by 1000, so 1000 Btus gives
                ' 1054.18 Kilojoules.
                a = (a * 1.05418)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 10000 Btus comes to 2.9283 Kilowatt Hours.
                a = (a * 0.00029283)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Megajoules" Then
                ' For example, 1000 Btus gives 1.05418 Megajoules.
                a = (a * 0.00105418)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Microjoules" Then
                ' This factor is the Btus-to-Joules factor 1054.18 scaled by 1000000. 1 Btu gives
                ' 1054180000 Microjoules.
                a = (a * 1054180000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Btus" And lstConvertto.Text = "Therms" Then
                ' Multiplying by 0.00001 divides by 100000. For example, 250000 Btus gives 2.5
                ' Therms.
                a = (a * 0.00001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Btus" Then
                ' Each factor here is its own literal and is not computed from any other entry.
                ' Editing one pair leaves its reverse pair and all other pairs unchanged, so both
                ' directions must be edited together.
                a = (a * 0.000000000094845)
                ' 1 Erg gives 9.4845E-11 Btus. Its exponent of -11 is below -5, so it appears in E
                ' notation.
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Ergs" Then
                ' Multiplying by 1 leaves a unchanged. If TryParse accepted the culture's NaN or
                ' infinity symbol, that value passes through and its symbol is shown.
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 10000000 Ergs gives 0.7376 Foot-Pounds.
                a = (a * 0.00000007376)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1 Erg gives 3.725E-14 Horsepower Hours, shown in E notation because
                ' the exponent is far below -5.
                a = (a * 0.00000000000003725)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Joules" Then
                ' One erg is 1E-7 joule. For example, 50000000 Ergs gives 5 Joules.
                a = (a * 0.0000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 100000000 Ergs gives 1.0197 Kilogram-force Meters.
                a = (a * 0.000000010197)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 10000000000 Ergs gives 0.23901 Kilogram-Calories.
                a = (a * 0.000000000023901)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Kilojoules" Then
                ' The factor is the erg-to-joule 1E-7 times 1E-3. For example, 10000000000 Ergs
                ' gives 1 Kilojoule.
                a = (a * 0.0000000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 100000000000000 Ergs comes to 2.778 Kilowatt Hours.
                a = (a * 0.00000000000002778)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Megajoules" Then
                ' For example, 10000000000000 Ergs gives 1 Megajoule.
                a = (a * 0.0000000000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Microjoules" Then
                ' For example, 50 Ergs gives 5 Microjoules.
                a = (a * 0.1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Ergs" And lstConvertto.Text = "Therms" Then
                ' With a factor this small, ordinary inputs fall below the E-notation threshold.
                ' For example, 1 Erg shows as 9.4804342797E-16 Therms.
                a = (a * 0.00000000000000094804342797)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Btus" Then
                ' For example, 1000 Foot-Pounds gives 1.2841 Btus.
                a = (a * 0.0012841)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Ergs" Then
                ' This factor is the Foot-Pounds-to-Joules factor 1.3558179 times 10000000. 1
                ' Foot-Pound gives 13558179 Ergs.
                a = (a * 13558179)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Foot-Pounds" Then
                ' Same-unit pass-through. As with the other factor-1 blocks, the text is
                ' reformatted by Double.ToString, not copied.
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1980000 Foot-Pounds comes to about 1 Horsepower Hour.
                a = (a * 0.00000050505051)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Joules" Then
                ' For example, 10 Foot-Pounds gives 13.558179 Joules.
                a = (a * 1.3558179)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 100 Foot-Pounds gives 13.825495 Kilogram-force Meters.
                a = (a * 0.13825495)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 1000 Foot-Pounds gives 0.324 Kilogram-Calories.
                a = (a * 0.000324)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Kilojoules" Then
                ' This factor is the Foot-Pounds-to-Joules factor divided by 1000. 1000
                ' Foot-Pounds gives 1.3558179 Kilojoules.
                a = (a * 0.0013558179)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 1000000 Foot-Pounds gives 0.3765544 Kilowatt Hours.
                a = (a * 0.0000003765544)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Megajoules" Then
                ' For example, 1000000 Foot-Pounds gives 1.3558179 Megajoules.
                a = (a * 0.0000013558179)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Microjoules" Then
                ' For example, 1 Foot-Pound gives 1355817.9 Microjoules.
                a = (a * 1355817.9)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Foot-Pounds" And lstConvertto.Text = "Therms" Then
                ' For example, 1000000 Foot-Pounds gives 0.012853742496 Therms.
                a = (a * 0.000000012853742496)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Btus" Then
                ' For example, 2 Horsepower Hours gives 5088.8668554 Btus.
                a = (a * 2544.4334277)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Ergs" Then
                ' This factor is the Horsepower-Hours-to-Joules factor times 10000000. 1
                ' Horsepower Hour has an exponent of 13, so it is shown as 26845195000000 rather
                ' than in E notation.
                a = (a * 26845195000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 1 Horsepower Hour gives 1980000.0428 Foot-Pounds.
                a = (a * 1980000.0428)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Horsepower Hours" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Joules" Then
                ' For example, 2 Horsepower Hours gives 2 * 2684519.5 = 5369039 Joules.
                a = (a * 2684519.5)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 1 Horsepower Hour gives 273744.80582 Kilogram-force Meters.
                a = (a * 273744.80582)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 10 Horsepower Hours gives 6413.3964833 Kilogram-Calories.
                a = (a * 641.33964833)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Kilojoules" Then
                ' This factor is the Joules factor divided by 1000. 4 Horsepower Hours gives
                ' 10738.078 Kilojoules.
                a = (a * 2684.5195)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 100 Horsepower Hours gives 74.569986111 Kilowatt Hours.
                a = (a * 0.74569986111)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Megajoules" Then
                ' For example, 10 Horsepower Hours gives 26.845195 Megajoules.
                a = (a * 2.6845195)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Microjoules" Then
                ' This factor is the Joules factor times 1000000. 1 Horsepower Hour gives
                ' 2684519500000 Microjoules, still in full digits.
                a = (a * 2684519500000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Horsepower Hours" And lstConvertto.Text = "Therms" Then
                ' For example, 100 Horsepower Hours gives 2.5450410692 Therms.
                a = (a * 0.025450410692)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Btus" Then
                ' For example, 1000 Joules gives 0.94781707775 Btus.
                a = (a * 0.00094781707775)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Ergs" Then
                ' For example, 3 Joules gives 3 * 10000000 = 30000000 Ergs.
                a = (a * 10000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 100 Joules gives 73.756217557 Foot-Pounds.
                a = (a * 0.73756217557)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1000000 Joules gives 0.37250614123 Horsepower Hours.
                a = (a * 0.00000037250614123)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Joules" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 9.80665 Joules comes to about 1 Kilogram-force Meter.
                a = (a * 0.1019716213)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 1000 Joules gives 0.23890295762 Kilogram-Calories.
                a = (a * 0.00023890295762)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 2500 Joules gives 2.5 Kilojoules.
                a = (a * 0.001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 7200000 Joules comes to about 2 Kilowatt Hours.
                a = (a * 0.0000002777777777)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Megajoules" Then
                ' For example, 5000000 Joules gives 5 Megajoules.
                a = (a * 0.000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Microjoules" Then
                ' For example, 0.5 Joules gives 500000 Microjoules.
                a = (a * 1000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Joules" And lstConvertto.Text = "Therms" Then
                ' For example, 1000000000 Joules gives 9.4804342797 Therms.
                a = (a * 0.0000000094804342797)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Btus" Then
                ' For example, 100 Kilogram-force Meters gives 0.92949103455 Btus.
                a = (a * 0.0092949103455)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Ergs" Then
                ' This factor is the Joules factor 9.80665 times 10000000. 1 Kilogram-force Meter
                ' gives 98066500 Ergs.
                a = (a * 98066500)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 10 Kilogram-force Meters gives 72.33014109 Foot-Pounds.
                a = (a * 7.233014109)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1000000 Kilogram-force Meters gives 3.6530373499 Horsepower Hours.
                a = (a * 0.0000036530373499)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Joules" Then
                ' For example, 10 Kilogram-force Meters gives 98.0665 Joules.
                a = (a * 9.80665)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Kilogram-force Meters" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 1000 Kilogram-force Meters gives 2.3428376893 Kilogram-Calories.
                a = (a * 0.0023428376893)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Kilojoules" Then
                ' This factor is the Joules factor divided by 1000. 1000 Kilogram-force Meters
                ' gives 9.80665 Kilojoules.
                a = (a * 0.00980665)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 1000000 Kilogram-force Meters gives 2.7240694444 Kilowatt Hours.
                a = (a * 0.0000027240694444)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Megajoules" Then
                ' For example, 1000000 Kilogram-force Meters gives 9.80665 Megajoules.
                a = (a * 0.00000980665)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Microjoules" Then
                ' For example, 1 Kilogram-force Meter gives 9806650 Microjoules.
                a = (a * 9806650)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-force Meters" And lstConvertto.Text = "Therms" Then
                ' For example, 10000000 Kilogram-force Meters gives 0.92971300829 Therms.
                a = (a * 0.000000092971300829)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Btus" Then
                ' For example, 10 Kilogram-Calories gives 39.67372724 Btus.
                a = (a * 3.967372724)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Ergs" Then
                ' This factor is the Joules factor 4185.8 times 10000000. 1 Kilogram-Calorie gives
                ' 41858000000 Ergs.
                a = (a * 41858000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 2 Kilogram-Calories gives 6174.575509 Foot-Pounds.
                a = (a * 3087.2877545)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1000 Kilogram-Calories gives 1.559236206 Horsepower Hours.
                a = (a * 0.001559236206)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Joules" Then
                ' For example, 2 Kilogram-Calories gives 2 * 4185.8 = 8371.6 Joules.
                a = (a * 4185.8)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 10 Kilogram-Calories gives 4268.3281243 Kilogram-force Meters.
                a = (a * 426.83281243)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Kilogram-Calories" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 10 Kilogram-Calories gives 41.858 Kilojoules.
                a = (a * 4.1858)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Kilowatt Hours" Then
                ' This factor equals the Joules factor 4185.8 divided by 3600000, rounded to the
                ' digits shown.
                a = (a * 0.0011627222222)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Megajoules" Then
                ' For example, 1000 Kilogram-Calories gives 4.1858 Megajoules.
                a = (a * 0.0041858)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Microjoules" Then
                ' This factor is the Joules factor times 1000000. 1 Kilogram-Calorie gives
                ' 4185800000 Microjoules.
                a = (a * 4185800000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilogram-Calories" And lstConvertto.Text = "Therms" Then
                ' For example, 10000 Kilogram-Calories gives 0.396832 Therms.
                a = (a * 0.0000396832)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Btus" Then
                ' For example, 10 Kilojoules gives 9.4781707775 Btus.
                a = (a * 0.94781707775)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Ergs" Then
                ' This factor is 1000 Joules times 10000000 Ergs per Joule. 1 Kilojoule gives
                ' 10000000000 Ergs.
                a = (a * 10000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 2 Kilojoules gives 1475.12435114 Foot-Pounds.
                a = (a * 737.56217557)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1000 Kilojoules gives 0.37250614123 Horsepower Hours.
                a = (a * 0.00037250614123)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Joules" Then
                ' Prefix conversions within the joule family are exact powers of ten. For example,
                ' 2.5 Kilojoules gives 2500 Joules.
                a = (a * 1000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 1 Kilojoule gives 101.9716213 Kilogram-force Meters.
                a = (a * 101.9716213)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 10 Kilojoules gives 2.3890295762 Kilogram-Calories.
                a = (a * 0.23890295762)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Kilojoules" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 7200 Kilojoules comes to about 2 Kilowatt Hours.
                a = (a * 0.00027777777778)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Megajoules" Then
                ' For example, 500 Kilojoules gives 0.5 Megajoules.
                a = (a * 0.001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Microjoules" Then
                ' 1 Kilojoule is 1000 Joules, each of 1000000 Microjoules, which gives this factor
                ' of 1000000000.
                a = (a * 1000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilojoules" And lstConvertto.Text = "Therms" Then
                ' For example, 1000000 Kilojoules gives 9.4804342797 Therms.
                a = (a * 0.0000094804342797)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Btus" Then
                ' For example, 2 Kilowatt Hours gives 6824.2829598 Btus.
                a = (a * 3412.1414799)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Ergs" Then
                ' 1 Kilowatt Hour gives 36000000000000 Ergs. Its exponent of 13 keeps it in full
                ' digits, but inputs of about 28 or more reach an exponent of 15 and switch to E
                ' notation.
                a = (a * 36000000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 1 Kilowatt Hour gives 2655223.8321 Foot-Pounds.
                a = (a * 2655223.8321)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 10 Kilowatt Hours gives 13.410221084 Horsepower Hours.
                a = (a * 1.3410221084)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Joules" Then
                ' For example, 2 Kilowatt Hours gives 2 * 3600000 = 7200000 Joules.
                a = (a * 3600000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 1 Kilowatt Hour gives 367097.83667 Kilogram-force Meters.
                a = (a * 367097.83667)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 2 Kilowatt Hours gives 1720.10129486 Kilogram-Calories.
                a = (a * 860.05064743)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 2.5 Kilowatt Hours gives 2.5 * 3600 = 9000 Kilojoules.
                a = (a * 3600)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Kilowatt Hours" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Megajoules" Then
                ' For example, 5 Kilowatt Hours gives 5 * 3.6 = 18 Megajoules.
                a = (a * 3.6)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Microjoules" Then
                ' This factor is the Joules factor 3600000 times 1000000. 1 Kilowatt Hour gives
                ' 3600000000000 Microjoules.
                a = (a * 3600000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Kilowatt Hours" And lstConvertto.Text = "Therms" Then
                ' For example, 100 Kilowatt Hours gives 3.4129563407 Therms.
                a = (a * 0.034129563407)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Btus" Then
                ' For example, 2 Megajoules gives 1895.6341555 Btus.
                a = (a * 947.81707775)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Ergs" Then
                ' For example, 1 Megajoule gives 10000000000000 Ergs. Above 99.99 or so, the
                ' exponent reaches 15 and E notation is used.
                a = (a * 10000000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 1 Megajoule gives 737562.17557 Foot-Pounds.
                a = (a * 737562.17557)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 10 Megajoules gives 3.7250614123 Horsepower Hours.
                a = (a * 0.37250614123)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Joules" Then
                ' For example, 2.5 Megajoules gives 2500000 Joules.
                a = (a * 1000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 1 Megajoule gives 101971.6213 Kilogram-force Meters.
                a = (a * 101971.6213)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 4 Megajoules gives 955.61183048 Kilogram-Calories.
                a = (a * 238.90295762)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 0.75 Megajoules gives 750 Kilojoules.
                a = (a * 1000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 9 Megajoules comes to about 2.5 Kilowatt Hours.
                a = (a * 0.27777777778)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Megajoules" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Microjoules" Then
                ' 1 Megajoule gives 1000000000000 Microjoules. This is the Joules factor 1000000
                ' applied twice.
                a = (a * 1000000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Megajoules" And lstConvertto.Text = "Therms" Then
                ' For example, 100 Megajoules gives 0.94804342797 Therms.
                a = (a * 0.0094804342797)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Btus" Then
                ' For example, 1000000000 Microjoules gives 0.94781707775 Btus.
                a = (a * 0.00000000094781707775)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Ergs" Then
                ' One Erg is 0.1 Microjoule, so each Microjoule is 10 Ergs. For example, 3
                ' Microjoules gives 30 Ergs.
                a = (a * 10)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 1000000 Microjoules gives 0.73756217557 Foot-Pounds.
                a = (a * 0.00000073756217557)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 1 Microjoule gives 3.7250614123E-13 Horsepower Hours, in E
                ' notation.
                a = (a * 0.00000000000037250614123)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Joules" Then
                ' For example, 2500000 Microjoules gives 2.5 Joules.
                a = (a * 0.000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 10000000 Microjoules gives 1.019716213 Kilogram-force Meters.
                a = (a * 0.0000001019716213)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 1000000000 Microjoules gives 0.23890295762 Kilogram-Calories.
                a = (a * 0.00000000023890295762)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 1000000000 Microjoules gives 1 Kilojoule.
                a = (a * 0.000000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 3600000000000 Microjoules comes to about 1 Kilowatt Hour.
                a = (a * 0.00000000000027777777778)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Megajoules" Then
                ' For example, 1000000000000 Microjoules gives 1 Megajoule.
                a = (a * 0.000000000001)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Microjoules" Then
                a = (a * 1)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Microjoules" And lstConvertto.Text = "Therms" Then
                ' For example, 1 Microjoule gives 9.4804342797E-15 Therms, in E notation.
                a = (a * 0.0000000000000094804342797)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Btus" Then
                ' For example, 2 Therms gives 199952.248976 Btus.
                a = (a * 99976.124488)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Ergs" Then
                ' This is the largest factor in the table. 1 Therm already displays as
                ' 1.054804E+15 Ergs. A Double overflow here does not throw. An input above about
                ' 1.7E+293 makes the product exceed Double's range, and the culture's infinity
                ' symbol is shown instead of a number.
                a = (a * 1054804000000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Foot-Pounds" Then
                ' For example, 1 Therm gives 77798353.304 Foot-Pounds.
                a = (a * 77798353.304)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Horsepower Hours" Then
                ' For example, 10 Therms gives 392.92096779 Horsepower Hours.
                a = (a * 39.292096779)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Joules" Then
                ' For example, 1 Therm gives 105480400 Joules.
                a = (a * 105480400)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Kilogram-force Meters" Then
                ' For example, 1 Therm gives 10756007.403 Kilogram-force Meters.
                a = (a * 10756007.403)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Kilogram-Calories" Then
                ' For example, 2 Therms gives 50399.159062 Kilogram-Calories.
                a = (a * 25199.579531)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Kilojoules" Then
                ' For example, 0.5 Therms gives 52740.2 Kilojoules.
                a = (a * 105480.4)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Kilowatt Hours" Then
                ' For example, 10 Therms gives 293.00111111 Kilowatt Hours.
                a = (a * 29.300111111)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Megajoules" Then
                ' For example, 10 Therms gives 1054.804 Megajoules.
                a = (a * 105.4804)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Microjoules" Then
                ' This factor is the Joules factor times 1000000. 1 Therm gives 105480400000000
                ' Microjoules, whose exponent of 14 still shows in full digits.
                a = (a * 105480400000000)
                lblOutput.Text = a.ToString
            End If
            If lstConvertFrm.Text = "Therms" And lstConvertto.Text = "Therms" Then
                ' Same-unit pass-through for Therms, like the other factor-1 blocks.
                a = (a * 1)
                ' This is the last of the 144 blocks. There is one block for each ordered pair of
                ' the 12 units, grouped by source unit in list order and then by target unit in
                ' list order. Adding a unit means adding its name to both designer lists, adding
                ' one block for it as a source with 13 targets, and adding one block with it as
                ' the target under each of the other 12 sources.
                lblOutput.Text = a.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' No list item is selected at load, so both lists start with SelectedIndex -1. Until the user
    ''' picks both units, typing produces no result and the unit labels stay empty.
    ''' </summary>
    Private Sub frmEnergy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
  End Class
