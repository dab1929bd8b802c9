''' <summary>
''' Converts a pressure typed into txtInput from the unit picked in lstConvertFrm to the unit picked
''' in lstConvertto, and shows the result in lblOutput. All the work happens in
''' txtInput_TextChanged. Both list handlers call it, so editing the number or changing either unit
''' recalculates at once. The handler parses the text, copies the two unit names into lblInputunit
''' and lblOutputunit, then tests 81 source/target pairs over nine units; the matching pair
''' multiplies the value by a fixed factor, or in one case divides. No state is kept between calls
''' beyond what the controls themselves show.
''' </summary>
Public Class frmPressure

    ''' <summary>
    ''' Picking a source unit refreshes lblOutput and the unit labels at once.
    ''' </summary>
    Private Sub lstConvertFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertFrm.SelectedIndexChanged
        ' The sender and e forwarded here belong to the list box, not the text box.
        ' txtInput_TextChanged reads neither argument, so forwarding them has no effect on the
        ' result.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Likewise, a new target unit shows at once.
    ''' </summary>
    Private Sub lstConvertto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstConvertto.SelectedIndexChanged
        ' The target unit is read from lstConvertto.Text inside the handler. By the time
        ' SelectedIndexChanged fires, the new selection is already there, so the recalculation
        ' sees it.
        txtInput_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the output from the current control state on every call, which is why both list
    ''' handlers can reuse it. When the text parses and both list texts are among the nine unit
    ''' names, exactly one If block below matches, since each block tests a different source/target
    ''' pair. If the text does not parse, or either unit text matches none of the names, no block
    ''' runs and lblOutput keeps whatever it showed before.
    ''' </summary>
    Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged

        ' The text is read fresh on each call and nothing is cached, so the last keystroke or
        ' selection always decides the result.
        Dim strInput As String = txtInput.Text
        Dim blnvalid As Boolean
        ' Each matching block overwrites douInput with the converted value. This cannot make a
        ' second block fire, because the conditions test only the list texts and never douInput.
        Dim douInput As Double

        'validate the data input
        blnvalid = Double.TryParse(strInput, douInput)

        ' The unit labels are set before the validity check, so they follow the list selections
        ' even while the text box is empty or holds something that is not a number.
        lblInputunit.Text = lstConvertFrm.Text
        lblOutputunit.Text = lstConvertto.Text

        ' Only the conversion is skipped for invalid input; the labels above have already changed,
        ' so an old result can sit next to new unit names.
        If blnvalid Then

            ' An identity pair: the value passes through unchanged. The later identity pairs get
            ' the same result by multiplying by 1.
            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput
                ' CStr formats with the current culture. Very small results appear in exponent
                ' form: 1 Pascal converted to Atmospheres displays as 9.869233E-06.
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Bars" Then
                ' The factor is bars per atmosphere, so 2 atmospheres becomes 2 × 1.01325 = 2.0265
                ' bars.
                douInput = douInput * 1.01325
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 29.92126
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 1.033227
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Kilopascals" Then
                ' Example: 2 atmospheres gives 2 × 101.325 = 202.65 kilopascals.
                douInput = douInput * 101.325
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Millimeters of Mercury" Then
                ' Millimeters of Mercury and Torrs get the same factor (760) here. The code treats
                ' these two units as equal everywhere, so their factors must be changed together.
                douInput = douInput * 760
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 101325
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 14.69595
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Atmospheres" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 760
                lblOutput.Text = CStr(douInput)
            End If

            ' Each factor in the Bars rows is the rounded reciprocal of the matching
            ' Atmospheres-row factor. For example, 1 / 1.01325 ≈ 0.9869233.
            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.9869233
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 29.52999
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 1.019716
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 100
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Millimeters of Mercury" Then
                douInput = douInput * 750.0617
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Pascals" Then
                ' Example: 1.5 bars × 100000 = 150000 pascals.
                douInput = douInput * 100000
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 14.50377
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Bars" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 750.0617
                lblOutput.Text = CStr(douInput)
            End If

            ' 0.03342105 is the rounded reciprocal of the 29.92126 used for Atmospheres to Inches
            ' of Mercury.
            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.03342105
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.03386388
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.03453155
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 3.386388
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Millimeters of Mercury" Then
                ' Uses 25.4 millimetres per inch, so 30 inches of mercury gives 762 millimeters of
                ' mercury.
                douInput = douInput * 25.4
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 3386.388
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 0.4911541
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Inches of Mercury" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 25.4
                lblOutput.Text = CStr(douInput)
            End If

            ' Factors in these rows are per one kilogram per square centimetre. The Kilopascals
            ' and Pascals factors differ only by a power of ten.
            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.9678411
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.980665
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 28.95903
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Kilopascals" Then
                ' Example: 2 kilograms per square centimetre × 98.0665 = 196.133 kilopascals.
                douInput = douInput * 98.0665
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Millimeters of Mercury" Then
                douInput = douInput * 735.5592
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 98066.5
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 14.22334
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilograms per Square Centimeter" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 735.5592
                lblOutput.Text = CStr(douInput)
            End If

            ' The Kilopascals factors are the Pascals-row factors scaled by 1000. Here 0.009869233
            ' corresponds to 0.000009869233 for Pascals to Atmospheres.
            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.009869233
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.01
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 0.2952999
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.01019716
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Millimeters of Mercury" Then
                douInput = douInput * 7.500617
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Pascals" Then
                ' Example: 3.2 kilopascals gives 3200 pascals.
                douInput = douInput * 1000
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 0.1450377
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Kilopascals" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 7.500617
                lblOutput.Text = CStr(douInput)
            End If

            ' The Millimeters of Mercury rows match the Torrs rows factor for factor, which keeps
            ' the two units interchangeable in every direction.
            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.001315789
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.001333224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 0.03937008
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.00135951
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 0.1333224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Millimeters of Mercury" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Pascals" Then
                ' The factors are rounded, so different routes can differ in the last digits. 760
                ' millimeters of mercury gives 760 × 133.3224 = 101325.024 pascals, while 1
                ' atmosphere converts directly to 101325.
                douInput = douInput * 133.3224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 0.01933677
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Millimeters of Mercury" And lstConvertto.Text = "Torrs" Then
                ' Multiplying by 1 reflects the rule above that Millimeters of Mercury and Torrs
                ' are treated as the same unit.
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Atmospheres" Then
                ' With factors this small, results for everyday inputs are usually tiny and show
                ' in exponent form on lblOutput.
                douInput = douInput * 0.000009869233
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.00001
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 0.0002952999
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.00001019716
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 0.001
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Millimeters of Mercury" Then
                ' This pair divides by the Millimeters of Mercury to Pascals factor instead of
                ' multiplying by a stored reciprocal. For example, 101325 pascals gives about
                ' 759.99982.
                douInput = douInput / 133.3224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 0.0001450377
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pascals" And lstConvertto.Text = "Torrs" Then
                ' 0.007500617 is the Kilopascals-to-Torrs factor divided by 1000, so 1000 pascals
                ' gives 7.500617 Torrs.
                douInput = douInput * 0.007500617
                lblOutput.Text = CStr(douInput)
            End If

            ' The Pounds per Square Inch rows follow the same pattern: one multiplication per
            ' target, with the Pascals factor 1000 times the Kilopascals one.
            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.06804596
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.06894757
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 2.036021
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.07030696
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Kilopascals" Then
                ' Example: 10 pounds per square inch × 6.894757 = 68.94757 kilopascals.
                douInput = douInput * 6.894757
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Millimeters of Mercury" Then
                ' The same 51.71493 appears again for the Torrs target below, so a change here
                ' needs the same change there.
                douInput = douInput * 51.71493
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 6894.757
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Pounds per Square Inch" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 51.71493
                lblOutput.Text = CStr(douInput)
            End If

            ' The Torrs rows copy the Millimeters of Mercury rows line for line. If a factor is
            ' edited in only one of the two groups, the two units will start to disagree.
            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Atmospheres" Then
                douInput = douInput * 0.001315789
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Bars" Then
                douInput = douInput * 0.001333224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Inches of Mercury" Then
                douInput = douInput * 0.03937008
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Kilograms per Square Centimeter" Then
                douInput = douInput * 0.00135951
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Kilopascals" Then
                douInput = douInput * 0.1333224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Millimeters of Mercury" Then
                ' Torrs to Millimeters of Mercury is 1, the mirror of the Millimeters of Mercury
                ' to Torrs pair above.
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Pascals" Then
                douInput = douInput * 133.3224
                lblOutput.Text = CStr(douInput)
            End If

            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Pounds per Square Inch" Then
                douInput = douInput * 0.01933677
                lblOutput.Text = CStr(douInput)
            End If

            ' Each unit name appears as a literal in 17 blocks: 9 as source and 9 as target, with
            ' the identity pair counted in both. Renaming a list item means renaming the literal
            ' in all 17 blocks. Otherwise that unit matches nothing and lblOutput stops updating.
            If lstConvertFrm.Text = "Torrs" And lstConvertto.Text = "Torrs" Then
                douInput = douInput * 1
                lblOutput.Text = CStr(douInput)
            End If

        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
