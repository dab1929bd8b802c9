''' <summary>
''' Acts as a launcher for culvert calculation windows: each button's Click handler creates a fresh
''' instance of one dedicated form and shows it as a modeless window owned by this form. No state is
''' shared between handlers or kept on this form, so the buttons work in any order and nothing here
''' passes input to the opened forms. Clicking the same button twice opens a second, independent
''' window instead of reusing the first. Because each window is owned, Windows Forms minimizes and
''' closes it along with this form and keeps it in front of this form.
''' </summary>
Public Class frmCulverts

    ''' <summary>
    ''' Show(Me) rather than ShowDialog leaves this form usable, so several calculation windows can
    ''' be open side by side.
    ''' </summary>
    Private Sub btnCulvertSelBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertSelBox.Click
        Dim newfrmCulvertSelBox As New frmCulvertSelBox
        newfrmCulvertSelBox.Show(Me)
    End Sub

    Private Sub btnCulvertSelRnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertSelRnd.Click
        Dim newfrmCulvertSelRnd As New frmCulvertSelRnd
        newfrmCulvertSelRnd.Show(Me)
    End Sub

    Private Sub btnCulvertSelOth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertSelOth.Click
        Dim newfrmCulvertSelOth As New frmCulvertSelOth
        newfrmCulvertSelOth.Show(Me)
    End Sub

    Private Sub btnCulvertSubmIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertSubmIC.Click
        Dim newfrmCulvertsICSubmerged As New frmCulvertsICSubmerged
        newfrmCulvertsICSubmerged.Show(Me)
    End Sub

    ''' <summary>
    ''' The class created here is frmCulvertICUnsubmerged, singular, unlike the plural name of the
    ''' submerged form above.
    ''' </summary>
    Private Sub btnCulvertUnsubIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertUnsubIC.Click
        Dim newfrmCulvertsICUnsubmerged As New frmCulvertICUnsubmerged
        newfrmCulvertsICUnsubmerged.Show(Me)
    End Sub

    Private Sub btnCulvertVout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulvertVout.Click
        Dim newfrmCulvertVout As New frmCulvertVout
        newfrmCulvertVout.Show(Me)
    End Sub

    Private Sub btnAnyHeadOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnyHeadOC.Click
        Dim newfrmCulvertOC As New frmCulvertOC
        newfrmCulvertOC.Show(Me)
    End Sub

    Private Sub btnRoundHeadOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoundHeadOC.Click
        Dim newFrmCulvertRndOC As New frmCulvertRndOC
        newFrmCulvertRndOC.Show(Me)
    End Sub

    Private Sub btnArchHeadOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchHeadOC.Click
        Dim newFrmCulvertArchOC As New frmCulvertsArchPipeOC
        newFrmCulvertArchOC.Show(Me)
    End Sub

    Private Sub btnBoxHeadOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBoxHeadOC.Click
        Dim newFrmCulvertBoxOC As New frmCulvertsBoxOC
        newFrmCulvertBoxOC.Show(Me)
    End Sub

    Private Sub btnOvalHeadOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOvalHeadOC.Click
        Dim newFrmCulvertOvalOC As New frmCulvertOvalOC
        newFrmCulvertOvalOC.Show(Me)
    End Sub

    ''' <summary>
    ''' A new calculator needs only another button and a handler following this same
    ''' create-and-Show(Me) pattern.
    ''' </summary>
    Private Sub btnHWdepthOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHWdepthOC.Click
        Dim newfrmCulvertsHWOC As New frmCulvertsHWOC
        newfrmCulvertsHWOC.Show(Me)
    End Sub
End Class
