''' <summary>
''' Serves as a menu for storm-water calculations: each button click creates a new instance of one
''' calculation form and shows it modelessly, owned by this form.
''' </summary>
Public Class frmStormWtr

    Private Sub btnRatMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRatMethod.Click

        ' Each click makes a new instance, so repeated clicks open separate copies, each with its
        ' own inputs.
        Dim frm As New frmStormWtrRatMet
        ' Passing Me as owner keeps the child above this form and closes or minimizes it along
        ' with this form, while both stay usable.
        frm.Show(Me)

    End Sub

    Private Sub btnTCChannelFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTCChannelFlow.Click

        Dim frm As New frmStormWtrTCChannel
        frm.Show(Me)

    End Sub

    Private Sub btnTCOFlIzzard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTCOFlIzzard.Click

        Dim frm As New frmStormWtrTCOFIzz
        frm.Show(Me)

    End Sub

    Private Sub btnTCOFlFAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTCOFlFAA.Click

        Dim frm As New frmStormWtrTCOFFAA
        frm.Show(Me)

    End Sub

    Private Sub btnModRatMeth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModRatMeth.Click

        Dim frm As New frmStormWtrModRatMet
        frm.Show(Me)

    End Sub

    Private Sub btnRainI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRainI.Click

        ' Opened the same owned, modeless way as the other calculation forms.
        Dim frm As New frmRainfallIntensity
        frm.Show(Me)

    End Sub
End Class
