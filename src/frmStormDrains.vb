''' <summary>
''' Serves as a menu of inlet calculation forms: each button handler creates a new instance of its
''' own inlet form and shows it modelessly, owned by this window, so several forms can be open at
''' once.
''' </summary>
Public Class frmStormDrains

    Private Sub btnGratedWeir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGratedWeir.Click
        ' A fresh form is built on every click, so repeated clicks open extra copies rather than
        ' reusing one.
        Dim frm As New frmInletSumpWeir
        ' Passing Me as owner keeps the new window above this form and minimizes or closes it
        ' along with this form.
        frm.Show(Me)
    End Sub

    Private Sub btnGratedOr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGratedOr.Click
        Dim frm As New frmInletSumpOr
        frm.Show(Me)
    End Sub

    Private Sub btnCurbWeir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurbWeir.Click
        Dim frm As New frmInletCurbWeir
        frm.Show(Me)
    End Sub

    Private Sub btnCurbOr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurbOr.Click
        Dim frm As New frmInletCurbOr
        frm.Show(Me)
    End Sub

    Private Sub btnSlottedWeir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlottedWeir.Click
        Dim frm As New frmInletSlottedWeir
        frm.Show(Me)
    End Sub

    Private Sub btnSlottedOr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlottedOr.Click
        Dim frm As New frmInletSlottedOr
        frm.Show(Me)
    End Sub

End Class
