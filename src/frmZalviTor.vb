''' <summary>
''' Main menu form that checks the licence when it loads and then opens each calculation window on
''' request. Load runs the licence validator and falls back to the licence dialog through
''' DisplayLicenseForm. It closes the form when that dialog answers No, and the registered flag
''' carries that answer from the dialog back to Load. The remaining handlers open owned, modeless
''' child forms, or show the licence dialog again.
''' </summary>
Public Class frmZalviTor
    Protected license As New QLM.LicenseValidator
    Private registered As Boolean

    Private Sub frmZalviTor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form counts as registered until the licence dialog answers No; this is the only
        ' place the flag is set True.
        registered = True

        ' Check to see if app is registered.
        ' If not, remind user to register.
        Dim bVersionUpdateValid As Boolean = False
        Dim sMessage As String = String.Empty
        Dim bShowPurchaseForm As Boolean

        ' Validation is tried first with an empty string and then with the machine name. The
        ' dialog appears only when both calls return False, and the second call receives the same
        ' output variables as the first.
        If license.ValidateLicenseAtStartup(String.Empty, bVersionUpdateValid, sMessage, bShowPurchaseForm) = False Then
            If license.ValidateLicenseAtStartup(Environment.MachineName, bVersionUpdateValid, sMessage, bShowPurchaseForm) = False Then
                ' The trial key file is there only on a Windows installation; without it the
                ' licence dialog still follows.
                Try
                    ' Only a Win32Exception from opening the file is swallowed, so startup goes on
                    ' to the dialog.
                    System.Diagnostics.Process.Start("C:\Program Files\ZalviTor\Hydraulics\ZALVITOR Trial License Key.txt")
                Catch ex As System.ComponentModel.Win32Exception
                End Try

                DisplayLicenseForm()
            End If
        End If

        ' Closing here ends Load before any purchase prompt is shown.
        If registered = False Then
            Me.Close()
            Exit Sub
        End If

        ' The purchase form is modeless and owned by this menu.
        If bShowPurchaseForm = True Then
            Dim fPurchase As New frmPurchaseKey
            fPurchase.Show(Me)
        End If
    End Sub

    Private Sub DisplayLicenseForm()
        ' Show licensing form in case user has a key. Enter it before continuing
        ' If not, the app will close.
        Dim licenseFrm As New QlmLicenseFrm(license)
        licenseFrm.ShowDialog()
        ' Only an explicit No clears the flag; any other result leaves registered unchanged.
        If licenseFrm.DialogResult = DialogResult.No Then registered = False
    End Sub

    Private Sub btnStrmWtr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrmWtr.Click
        ' Each click creates a new instance, so repeated clicks open several windows, all owned by
        ' this menu.
        Dim fStormWtr As New frmStormWtr
        fStormWtr.Show(Me)
    End Sub

    Private Sub btnOpenChannels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenChannels.Click
        Dim fOpenChannels As New frmOpenChannels
        fOpenChannels.Show(Me)
    End Sub

    Private Sub btnCulverts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCulverts.Click
        Dim fCulverts As New frmCulverts
        fCulverts.Show(Me)
    End Sub


    Private Sub btnGravitySewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravitySewer.Click
        Dim fGravitySewer As New frmGravitySewer
        fGravitySewer.Show(Me)
    End Sub

    Private Sub btnForceMainsPumps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForceMainsPumps.Click
        Dim fForceMains As New frmForceMainsPumps
        fForceMains.Show(Me)
    End Sub

    Private Sub btnUnitConversions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitConversions.Click
        Dim fUnitConversion As New frmUnitConversion
        fUnitConversion.Show(Me)
    End Sub

    Private Sub btnReferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferences.Click
        Dim fReference As New frmReferences
        fReference.Show(Me)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.prinenia.com")
    End Sub

    Private Sub LicenseFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseFormToolStripMenuItem.Click
        ' This reuses the startup dialog, but here a No answer only updates registered, which only
        ' Load reads.
        Call DisplayLicenseForm()
    End Sub
End Class
