''' <summary>
''' Converts an acceleration typed into txtInput between nine named units and shows the result in
''' lblOutput. Editing the text or changing either unit list runs the same converter, so every
''' change re-converts from the current text and the two currently selected unit names. The
''' converter parses the text and copies both unit names onto the unit labels. It then tests each
''' from/to pair of names against its own If block, and each block holds one hard-coded
''' multiplication factor. The form keeps no fields of its own: all state lives in the controls, so
''' each conversion depends only on what they show when the event fires.
''' </summary>
Public Class frmAcceleration

    ''' <summary>
    ''' Refreshes the conversion and the unit labels for the newly picked source unit.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' Reuses the text handler rather than repeating its logic. That handler never reads sender
        ' or e, so passing on the list's own arguments does not affect the result.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Refreshes the conversion and the unit labels for the newly picked target unit.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' Forwards in the same way as for the source list, so picking a new target re-runs the
        ' whole conversion on the current input without the user retyping it.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every edit of txtInput and every change of unit, and writes the converted value to
    ''' lblOutput.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim strIn As String
        ' Holds the parsed input and is then overwritten in place by the matching block with the
        ' converted value. It is 0 when parsing fails.
        Dim dblOut As Double
        Dim isNum As Boolean

        strIn = txtInput.Text
        ' Double.TryParse uses the current culture and accepts a sign, decimals, an exponent and
        ' group separators, so in an English culture "1,500" gives 1500 and "2e3" gives 2000.
        ' Empty or non-numeric text sets isNum to False and leaves dblOut at 0.
        isNum = Double.TryParse(strIn, dblOut)
        ' The unit labels are refreshed before the numeric check, so they follow the lists even
        ' while the input is empty or not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' When the text does not parse, no block runs, so lblOutput is not written and keeps
        ' whatever it showed before.
        If isNum = True Then
            ' Each block below is a separate If rather than an ElseIf, so all eighty-one name
            ' pairs are tested on every call. The nine names are distinct, so at most one pair
            ' matches and dblOut is multiplied at most once. If either list's text equals none of
            ' the names, nothing matches and lblOutput is left as it was.
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' Same-unit pairs multiply by 1 only so that the value still goes through
                ' ToString. Typing "1.50" therefore shows "1.5", the parsed number rather than the
                ' raw text.
                dblOut = dblOut * 1
                ' ToString formats with the current culture, so the decimal separator shown is the
                ' same one TryParse accepted.
                lblOutput.Text = dblOut.ToString
            End If
            ' Only the length part changes here, from centimeters to feet, while the seconds stay
            ' as they are: 100 cm/s² gives 3.28084 ft/s².
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 0.0328084
                lblOutput.Text = dblOut.ToString
            End If
            ' The factor divides by standard gravity expressed in cm/s²: 1000 cm/s² gives 1.019716
            ' g.
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.001019716
                lblOutput.Text = dblOut.ToString
            End If
            ' One inch is 2.54 cm, so the factor is about 1/2.54: 10 cm/s² gives 3.937008 in/s².
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 0.3937008
                lblOutput.Text = dblOut.ToString
            End If
            ' Hour-second units place an hour in one of the two time slots. The factor multiplies
            ' by 3600 seconds per hour and divides by 100000 cm per km, giving 0.036: 250 cm/s²
            ' gives 9 km/h·s.
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                dblOut = dblOut * 0.036
                lblOutput.Text = dblOut.ToString
            End If
            ' Multiplies by 3600 for the hour and 60 for the minute, then divides by 160934.4 cm
            ' per mile: 216000 / 160934.4 ≈ 1.34216.
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                dblOut = dblOut * 1.3421617752
                lblOutput.Text = dblOut.ToString
            End If
            ' Same as the factor above without the 60 for the minute, so it equals that factor
            ' divided by 60: 1.3421617752 / 60 ≈ 0.0223694.
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 0.022369362921
                lblOutput.Text = dblOut.ToString
            End If
            ' A kilometer is 100000 cm, so 100 cm/s² gives 0.001 km/s².
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.00001
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Centimeters per Square Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.0000062137119224
                lblOutput.Text = dblOut.ToString
            End If

            'From Feet per Square Second
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' A foot is exactly 30.48 cm, so 10 ft/s² shows 304.8 cm/s².
                dblOut = dblOut * 30.48
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.031081
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Inches per Square Second" Then
                ' There are 12 inches per foot, so 2 ft/s² shows 24 in/s².
                dblOut = dblOut * 12
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                ' A foot is 0.0003048 km, and multiplying by 3600 for the hour gives 0.0003048 ×
                ' 3600 = 1.09728.
                dblOut = dblOut * 1.09728
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                ' Uses 5280 feet per mile together with the hour and minute time slots: 3600 × 60
                ' / 5280 ≈ 40.90909.
                dblOut = dblOut * 40.909090909
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                ' The time slots give 3600 and a mile is 5280 ft, so the factor is 3600 / 5280: 22
                ' ft/s² gives about 15 mi/h·s.
                dblOut = dblOut * 0.68181818182
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.0003048
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Feet per Square Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.00018939393939
                lblOutput.Text = dblOut.ToString
            End If

            'From Free Fall (g)
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' 980.665 is standard gravity in cm/s², so 2 g shows 1961.33 cm/s².
                dblOut = dblOut * 980.665
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 32.17405
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 386.0886
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                ' Standard gravity is 0.00980665 km/s², and multiplying by 3600 for the hour gives
                ' 35.30394.
                dblOut = dblOut * 35.30394
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Miles per Hour-Minute" Then
                ' This factor is the g-to-mi/h·s factor below times 60 for the minute:
                ' 21.936851288 × 60 ≈ 1316.2111.
                dblOut = dblOut * 1316.2110773
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 21.936851288
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.00980665
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Free Fall (g)" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.0060935698024
                lblOutput.Text = dblOut.ToString
            End If

            'From Inches per Square Second
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' One inch is exactly 2.54 cm, so 5 in/s² shows 12.7 cm/s².
                dblOut = dblOut * 2.54
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 0.08333333
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.002590079
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                dblOut = dblOut * 0.09143999
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                ' A mile is 63360 inches, so the factor is 3600 × 60 / 63360 ≈ 3.40909.
                dblOut = dblOut * 3.4090909091
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 0.056818181818
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.0000254
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Inches per Square Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.000015782828283
                lblOutput.Text = dblOut.ToString
            End If

            'From Kilometers per Hour-Second
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' Divides 100000 cm per km by 3600 seconds per hour: 36 km/h·s gives about 1000
                ' cm/s².
                dblOut = dblOut * 27.77778
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 0.9113445
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.02832545
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 10.93613
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                dblOut = dblOut * 37.282271534
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                ' The time slots already match, so only the distance changes and the factor is
                ' miles per kilometer.
                dblOut = dblOut * 0.62137119224
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                ' Removes the hour by dividing by 3600: 36 km/h·s gives about 0.01 km/s².
                dblOut = dblOut * 0.00027777777778
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Hour-Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.00017260310896
                lblOutput.Text = dblOut.ToString
            End If

            'From Miles per Hour-Minute
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Centimeters per Square Second" Then
                dblOut = dblOut * 0.74506666667
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 0.024444444445
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.00075975655975
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 0.29333333333
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                ' Uses 1.609344 km per mile and divides by 60 to turn per minute into per second:
                ' 1.609344 / 60 = 0.0268224.
                dblOut = dblOut * 0.0268224
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Miles per Hour-Minute" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Miles per Hour-Second" Then
                ' A rate per minute divided by 60 gives the rate per second: 60 mi/h·min gives
                ' about 1 mi/h·s.
                dblOut = dblOut * 0.016666666667
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.0000074506666667
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Minute" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.0000046296296297
                lblOutput.Text = dblOut.ToString
            End If

            'From Miles per Hour-Second
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' Divides 160934.4 cm per mile by 3600 seconds per hour, which is exactly 44.704.
                dblOut = dblOut * 44.704
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 1.4666666667
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 0.045585393585
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 17.6
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                dblOut = dblOut * 1.609344
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                ' One minute is 60 seconds, so 3 mi/h·s shows 180 mi/h·min.
                dblOut = dblOut * 60
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 0.00044704
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Hour-Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.00027777777778
                lblOutput.Text = dblOut.ToString
            End If

            'From Kilometers per Square Second
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                ' A kilometer is 100000 cm, so 2 km/s² shows 200000 cm/s².
                dblOut = dblOut * 100000
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Feet per Square Second" Then
                dblOut = dblOut * 3280.839895
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 101.9716213
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 39370.07874
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                ' Turning one of the seconds into an hour multiplies by 3600: 2 km/s² shows 7200
                ' km/h·s.
                dblOut = dblOut * 3600
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                dblOut = dblOut * 134216.17752
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 2236.9362921
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Kilometers per Square Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 0.62137119224
                lblOutput.Text = dblOut.ToString
            End If
            'From Miles per Square Second
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Centimeters per Square Second" Then
                dblOut = dblOut * 160934.4
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Feet per Square Second" Then
                ' A mile is 5280 feet, so 1 mi/s² shows 5280 ft/s².
                dblOut = dblOut * 5280
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Free Fall (g)" Then
                dblOut = dblOut * 164.10741691
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Inches per Square Second" Then
                dblOut = dblOut * 63360
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Kilometers per Hour-Second" Then
                ' Uses 1.609344 km per mile times 3600 for the hour: 1.609344 × 3600 = 5793.6384.
                dblOut = dblOut * 5793.6384
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Miles per Hour-Minute" Then
                ' The hour slot gives 3600 and the minute slot gives 60: 3600 × 60 = 216000.
                dblOut = dblOut * 216000
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Miles per Hour-Second" Then
                dblOut = dblOut * 3600
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Kilometers per Square Second" Then
                ' Uses exactly 1.609344 km per mile, so 1 mi/s² shows 1.609344 km/s².
                dblOut = dblOut * 1.609344
                lblOutput.Text = dblOut.ToString
            End If
            If lstConvertFrm.Text = "Miles per Square Second" And lstConvertto.Text = "Miles per Square Second" Then
                dblOut = dblOut * 1
                lblOutput.Text = dblOut.ToString
            End If

        End If

    End Sub

End Class
