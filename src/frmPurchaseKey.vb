''' <summary>
''' Tells the user that a licence key can be purchased. frmZalviTor shows it, modeless, once a
''' licence has been accepted and the licence check asks for the purchase form.
''' </summary>
Public Class frmPurchaseKey

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.prinenia.com")
    End Sub
End Class
