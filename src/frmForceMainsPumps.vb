''' <summary>
''' Works as a launcher menu: each button's Click handler builds a fresh calculator form and shows
''' it modelessly, owned by this window, with no data passed between them.
''' </summary>
Public Class frmForceMainsPumps

    Private Sub btnHeadLoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHeadLoss.Click
        ' A new instance is made on every click, so pressing twice opens two independent windows
        ' instead of reusing one.
        Dim X As New frmHeadLossCalc
        ' With Me as owner, the child stays above this menu and closes or minimizes with it, while
        ' the menu stays usable.
        X.Show(Me)
    End Sub

    Private Sub btnPumpDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPumpDesign.Click
        Dim X As New frmPumpDesign
        X.Show(Me)
    End Sub

    Private Sub btnThrustBlocksBends_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThrustBlocksBends.Click
        Dim X As New frmThrustBlocksBends
        X.Show(Me)
    End Sub

    Private Sub btnThrustBlocksBranch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThrustBlocksBranch.Click
        Dim X As New frmThrustBlocksBranch
        X.Show(Me)
    End Sub

    Private Sub btnPipeFrictResist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeFrictResist.Click
        Dim X As New frmPipeFrictResist
        X.Show(Me)
    End Sub

    Private Sub btnRestrainedJointL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestrainedJointL.Click
        Dim X As New frmRestrainedJointLength
        X.Show(Me)
    End Sub

    Private Sub btnFrictionLoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrictionLoss.Click
        Dim X As New frmFrictionLoss
        X.Show(Me)

    End Sub

    Private Sub btnMinorLosses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinorLosses.Click
        Dim X As New frmMinorLosses
        X.Show(Me)
    End Sub

    Private Sub btnConvertHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertHead.Click
        ' Nothing is read back from the child, so any result stays in its own window.
        Dim X As New frmHeadPSI
        X.Show(Me)
    End Sub
End Class
