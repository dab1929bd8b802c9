''' <summary>
''' Acts as a menu: each button's Click handler creates a new instance of one other form and shows
''' it modelessly, with this form as owner. The handlers share no state and need no call order.
''' Every click opens another window, so clicking the same button twice gives two separate copies.
''' </summary>
Public Class frmGravityMinorLosses
    Private Sub btnPFContraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPFContraction.Click
        ' New builds a fresh instance rather than reusing the form's default instance, so windows
        ' opened earlier keep their own contents.
        Dim frmPFContraction As New frmPFContraction
        ' Show(Me) returns at once, unlike ShowDialog, so this menu stays usable. The owned window
        ' stays above this form and is minimized and closed with it.
        frmPFContraction.Show(Me)
    End Sub

    Private Sub btnPFExpansion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPFExpansion.Click
        Dim frmPFExpansion As New frmPFExpansion
        frmPFExpansion.Show(Me)
    End Sub

    Private Sub btnFFContraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFContraction.Click
        Dim frmFFContraction As New frmFFContraction
        frmFFContraction.Show(Me)
    End Sub

    Private Sub btnFFExpansion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFExpansion.Click
        Dim frmFFExpansion As New frmFFExpansion
        frmFFExpansion.Show(Me)
    End Sub

    Private Sub btnBends_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBends.Click
        Dim frmFFBend As New frmFFBend
        frmFFBend.Show(Me)
    End Sub

    Private Sub btnBendsrDtwo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBendsrDtwo.Click
        Dim frmFFBendrDtwo As New frmFFBendrDtwo
        frmFFBendrDtwo.Show(Me)
    End Sub
    Private Sub btnBendsrDsix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBendsrDsix.Click
        ' This handler follows the same create-and-show pattern as the others; only the form type
        ' differs.
        Dim frmFFBendrDsix As New frmFFBendrDsix
        frmFFBendrDsix.Show(Me)
    End Sub

    Private Sub btnStraight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStraight.Click
        Dim frmMHStraight As New frmMHStraight
        frmMHStraight.Show(Me)
    End Sub

    Private Sub btnTerminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminal.Click
        Dim frmMHTerminal As New frmMHTerminal
        frmMHTerminal.Show(Me)
    End Sub

    Private Sub btnJunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJunction.Click
        Dim frmMHJunction As New frmMHJunction
        frmMHJunction.Show(Me)
    End Sub

    Private Sub btnBendNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBendNS.Click
        Dim frmMHBend As New frmMHBend
        frmMHBend.Show(Me)
    End Sub
    Private Sub btnBendCurved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBendCurved.Click
        ' No reference to the opened window is kept, so this class never tracks or closes it.
        Dim frmMHBendCurved As New frmMHBendCurved
        frmMHBendCurved.Show(Me)
    End Sub
End Class
