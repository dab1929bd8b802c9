''' <summary>
''' Converts a mass typed into txtInput from the unit named by lstConvertFrm to the unit named by
''' lstConvertto, shows the result in lblOutput, and echoes both unit names in lblInputunit and
''' lblOutputunit. All of the work is done in txtInput_TextChanged, and the two list handlers only
''' call it, so editing the number or changing either unit recomputes at once. That method parses
''' the text, copies the unit names, then walks a flat run of If blocks, one for each ordered pair
''' of the nine unit names, and each block multiplies by a fixed factor. Nothing is stored between
''' calls: every result is rebuilt from the controls' current Text.
''' </summary>
Public Class frmMass

    ''' <summary>
    ''' The output is computed only in txtInput_TextChanged, so picking a unit runs it to refresh
    ''' the output and unit labels.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' The sender and e passed on here belong to the list, not the text box, but
        ' txtInput_TextChanged reads neither argument, so the call behaves the same as a
        ' keystroke.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' As with lstConvertFrm_SelectedIndexChanged, a new target unit takes effect at once.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' If the list's Text matches none of the nine unit names, every pair test below fails, so
        ' only the two unit labels change and lblOutput keeps its old value.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Recomputes the whole display from scratch. It parses the input, echoes both unit names, then
    ''' finds the one block whose unit pair matches and writes n times that block's factor to
    ''' lblOutput.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        Dim S As String
        Dim n As Double
        ' Holds the success flag from TryParse, and the conversion blocks run only when it is
        ' True.
        Dim test As Boolean

        S = txtInput.Text
        ' TryParse reads the current culture's number format and returns False, leaving n at 0,
        ' for input such as empty text, a lone minus sign or letters, so bad input never raises an
        ' exception inside the event.
        test = Double.TryParse(S, n)

        ' The unit labels are refreshed before the parse check, so they follow the lists even
        ' while the input is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' When parsing fails no block runs, and lblOutput is left showing whatever it showed
        ' before.
        If test = True Then

            'Grains (-----)
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Grains" Then
                ' Each block tests one ordered pair and overwrites n. Because every test needs
                ' both names and the nine names differ, at most one block matches, so no later
                ' block multiplies an already converted n. Identity pairs like this one still
                ' reformat the value, so typing 1e3 shows 1000.
                n = n
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Grams" Then
                ' Example: 3 grains times 0.06479891 gives 0.19439673 grams. n.ToString uses the
                ' current culture, so the decimal separator follows the system settings.
                n = n * 0.06479891
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Kilograms" Then
                n = n * 0.00006479891
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Ounces" Then
                n = n * 0.002285714
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 0.002083333
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Pounds" Then
                n = n * 0.0001428571
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Tons" Then
                ' Very small results print in exponent form, so 1 grain shows as 7.142857E-08
                ' tons.
                n = n * 0.00000007142857
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.00000006377551
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grains" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.00000006479891
                lblOutput.Text = n.ToString
            End If

            'Grams (----)
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Grains" Then
                ' The factors are rounded to about seven significant figures, so a round trip is
                ' not exact. For example, 1 gram becomes 15.43236 grains, and 15.43236 grains
                ' times 0.06479891 gives about 1.0000001 grams.
                n = n * 15.43236
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Grams" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Kilograms" Then
                ' Metric steps are exact powers of ten: 2500 grams times 0.001 is 2.5 kilograms.
                n = n * 0.001
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Ounces" Then
                n = n * 0.03527396
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 0.03215075
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Pounds" Then
                n = n * 0.002204623
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Tons" Then
                n = n * 0.000001102311
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.0000009842065
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Grams" And lstConvertto.Text = "Tons (Metric)" Then
                ' A metric ton is one million grams here, which agrees with the 1000000 factor in
                ' the Tons (Metric) to Grams block.
                n = n * 0.000001
                lblOutput.Text = n.ToString
            End If

            'Kilograms (----)
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Grains" Then
                n = n * 15432.36
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Grams" Then
                n = n * 1000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Kilograms" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Ounces" Then
                n = n * 35.27396
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 32.15075
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Pounds" Then
                ' Example: 2 kilograms times 2.204623 gives 4.409246 pounds.
                n = n * 2.204623
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Tons" Then
                n = n * 0.001102311
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.0009842065
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Kilograms" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.001
                lblOutput.Text = n.ToString
            End If

            'Ounces (----)
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Grains" Then
                ' An ounce is 437.5 grains here and a pound is 7000 grains, so 16 ounces come to
                ' 7000 grains, which agrees with the Pounds to Ounces factor of 16.
                n = n * 437.5
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Grams" Then
                n = n * 28.34952
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Kilograms" Then
                n = n * 0.02834952
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Ounces" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 0.9114583
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Pounds" Then
                ' Example: 8 ounces times 0.0625 is 0.5 pounds.
                n = n * 0.0625
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Tons" Then
                n = n * 0.00003125
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.00002790179
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.00002834952
                lblOutput.Text = n.ToString
            End If

            'Ounces (Troy) (----)
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Grains" Then
                ' A troy ounce is 480 grains here. Set against 437.5 grains per ounce, that gives
                ' the 1.097143 factor in the Ounces (Troy) to Ounces block, since 480 / 437.5 is
                ' 1.0971428.
                n = n * 480
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Grams" Then
                n = n * 31.10348
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Kilograms" Then
                n = n * 0.03110347
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Ounces" Then
                n = n * 1.097143
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Pounds" Then
                n = n * 0.06857142
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Tons" Then
                n = n * 0.00003428571
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.00003061224
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Ounces (Troy)" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.00003110348
                lblOutput.Text = n.ToString
            End If

            'Pounds (----)
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Grains" Then
                ' A pound is 7000 grains, which ties the Pounds blocks to the grain-based factors
                ' above.
                n = n * 7000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Grams" Then
                n = n * 453.5924
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Kilograms" Then
                n = n * 0.4535924
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Ounces" Then
                n = n * 16
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 14.58333
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Pounds" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Tons" Then
                ' Tons means 2000 pounds here, so 3000 pounds times 0.0005 gives 1.5 tons.
                n = n * 0.0005
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 0.0004464286
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Pounds" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.0004535924
                lblOutput.Text = n.ToString
            End If

            'Tons (----)
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Grains" Then
                ' 14000000 is 2000 pounds times 7000 grains per pound.
                n = n * 14000000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Grams" Then
                n = n * 907184.7
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Kilograms" Then
                n = n * 907.1847
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Ounces" Then
                n = n * 32000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 29166.67
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Pounds" Then
                n = n * 2000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Tons" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Tons (Long)" Then
                ' 0.8928571 is 2000 / 2240, the ratio between the two ton sizes used here, since
                ' the Tons (Long) to Pounds block uses 2240.
                n = n * 0.8928571
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 0.9071847
                lblOutput.Text = n.ToString
            End If

            'Tons (Long) (----)
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Grains" Then
                ' 15680000 is 2240 pounds times 7000 grains per pound.
                n = n * 15680000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Grams" Then
                n = n * 1016047
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Kilograms" Then
                n = n * 1016.047
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Ounces" Then
                n = n * 35840
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 32666.67
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Pounds" Then
                n = n * 2240
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Tons" Then
                ' 1.12 is exactly 2240 / 2000, the inverse of the 0.8928571 factor in the Tons to
                ' Tons (Long) block.
                n = n * 1.12
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Tons (Long)" Then
                n = n * 1
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Long)" And lstConvertto.Text = "Tons (Metric)" Then
                n = n * 1.016047
                lblOutput.Text = n.ToString
            End If

            'Tons (Metric) (----)
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Grains" Then
                ' 15432360 is the Kilograms to Grains factor of 15432.36 scaled by 1000. Large
                ' results print in full digits, so 2 metric tons show as 30864720.
                n = n * 15432360
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Grams" Then
                n = n * 1000000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Kilograms" Then
                n = n * 1000
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Ounces" Then
                n = n * 35273.96
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Ounces (Troy)" Then
                n = n * 32150.75
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Pounds" Then
                n = n * 2204.623
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Tons" Then
                n = n * 1.102311
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Tons (Long)" Then
                ' 0.9842065 is the Kilograms to Tons (Long) factor of 0.0009842065 scaled by 1000
                ' kilograms per metric ton.
                n = n * 0.9842065
                lblOutput.Text = n.ToString
            End If
            If lstConvertFrm.Text = "Tons (Metric)" And lstConvertto.Text = "Tons (Metric)" Then
                ' This is the last of the 81 pair blocks. None of them sits under an Else, and And
                ' evaluates both sides, so every comparison above still runs on each keystroke
                ' even after a match has been found.
                n = n * 1
                lblOutput.Text = n.ToString
            End If

        End If

    End Sub

End Class
