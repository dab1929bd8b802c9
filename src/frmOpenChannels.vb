''' <summary>
''' Acts as a launcher menu for open-channel tools, where each button opens another form owned by
''' this one. The two channel buttons and the flow-depth button first show a section-picker dialog
''' modally. Each of them reads the picker's DialogResult, opens the form mapped to that result,
''' then disposes the picker. The remaining buttons open their form directly and modelessly,
''' creating a new instance on every click.
''' </summary>
Public Class frmOpenChannels

    Private Sub btnChannelV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChannelV.Click

        ' All candidate forms are constructed before the choice is known, but only the one
        ' matching the picker's result is ever shown.
        Dim DialogBox As New frmChannelSections
        Dim frm5 As New frmChannelVVditch
        Dim frm4 As New frmChannelVTrapezoid
        Dim frm3 As New frmChannelVRectangle
        Dim frm2 As New frmChannelVCircle
        Dim frm1 As New frmChannelVParabola
        Dim frm0 As New frmChannelV

        ' ShowDialog blocks until the picker closes, so DialogResult is final when tested below.
        ' Closing the picker with the title-bar box gives Cancel, which opens frm0 here.
        DialogBox.ShowDialog(Me)
        ' Each result selects exactly one form: Yes to frm5, No to frm4, OK to frm3, Abort to
        ' frm2, Ignore to frm1, Cancel to frm0.
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Yes) Then frm5.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.No) Then frm4.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.OK) Then frm3.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Abort) Then frm2.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Ignore) Then frm1.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Cancel) Then frm0.Show(Me)
        ' The picker is disposed explicitly because a form shown with ShowDialog is hidden, not
        ' disposed, when it closes.
        DialogBox.Dispose()

    End Sub

    Private Sub btnChannelQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChannelQ.Click

        Dim DialogBox As New frmChannelSections
        Dim frm5 As New frmChannelQVditch
        Dim frm4 As New frmChannelQTrapezoid
        Dim frm3 As New frmChannelQRectangle
        Dim frm2 As New frmChannelQCircle
        Dim frm1 As New frmChannelQParabola
        Dim frm0 As New frmChannelQ

        DialogBox.ShowDialog(Me)
        ' This uses the same result-to-form mapping as btnChannelV_Click, so both handlers depend
        ' on frmChannelSections returning these six results consistently.
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Yes) Then frm5.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.No) Then frm4.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.OK) Then frm3.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Abort) Then frm2.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Ignore) Then frm1.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Cancel) Then frm0.Show(Me)
        DialogBox.Dispose()

    End Sub

    Private Sub btnChannelFroudeR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChannelFroudeR.Click

        Dim dlb As New frmChannelFroudeR
        ' Show with an owner keeps the new form above this one and closes it when this form
        ' closes. Each click opens another instance.
        dlb.Show(Me)
    End Sub

    Private Sub btnChannelFroudeOther_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChannelFroudeOther.Click

        Dim dlb As New frmChannelFroudeOther
        dlb.Show(Me)
    End Sub

    Private Sub btnRectanguleWeirC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRectangleWeirC.Click

        Dim dlb As New frmWeirRectangleC
        dlb.Show(Me)
    End Sub

    Private Sub btnRectangleWeir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRectangleWeir.Click

        Dim dlb As New frmWeirRectangle
        dlb.Show(Me)
    End Sub

    Private Sub btnTriangleWeir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTriangleWeir.Click

        Dim dlb As New frmWeirTriangle
        dlb.Show(Me)
    End Sub

    Private Sub btnTrapezoidalWeir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTrapezoidalWeir.Click

        Dim dlb As New frmWeirTrapezoidal
        dlb.Show(Me)
    End Sub

    Private Sub btnParshallFlume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnParshallFlume.Click

        Dim dlb As New frmParshallFlume
        dlb.Show(Me)
    End Sub

    Private Sub btnFlowDepth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlowDepth.Click

        Dim DialogBox As New frmChannelSectionsd
        Dim frm5 As New frmChanneldVditch
        Dim frm4 As New frmChanneldTrapezoid
        Dim frm3 As New frmChanneldRectangle
        Dim frm2 As New frmChanneldCircle
        Dim frm1 As New frmChanneldParabola

        DialogBox.ShowDialog(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Yes) Then frm5.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.No) Then frm4.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.OK) Then frm3.Show(Me)
        ' This handler uses a different picker, frmChannelSectionsd, with its own mapping: Cancel
        ' opens frm2 and Abort opens frm1, and an Ignore result opens nothing.
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Cancel) Then frm2.Show(Me)
        If (DialogBox.DialogResult = Windows.Forms.DialogResult.Abort) Then frm1.Show(Me)
        DialogBox.Dispose()

    End Sub
End Class
