''' <summary>
''' Registers a license key through the supplied validator and shows the outcome in a dialog. On
''' load, the key box is filled from the validator's stored activation key. Register first validates
''' the typed key with no computer identity, then retries it bound to this machine's name, and
''' updates the result label, status icon and status text. The registered flag set there decides
''' whether closing the dialog reports No to its caller.
''' </summary>
Public Class QlmLicenseFrm
    ''' <summary>
    ''' Supplied by the constructor and shared by the load handler and Register.
    ''' </summary>
    Private licenseValidator As QLM.LicenseValidator

    ''' <summary>
    ''' Cleared at the start of each attempt and set only when a validation succeeds; btnClose_Click
    ''' reads it.
    ''' </summary>
    Private registered As Boolean

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Register(sender, e)
    End Sub

    Private Sub Register(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Cleared first so that a failed retry after an earlier success leaves the dialog
            ' unregistered.
            registered = False

            Dim valid As Boolean
            Dim isComplimentary As Boolean = False
            Dim isTimeLimited As Boolean = False
            Dim message As String = String.Empty

            ' The first attempt leaves the third argument empty; the fallback below passes
            ' Environment.MachineName there.
            valid = licenseValidator.ValidateLicense(txtLicenseKey.Text, _
                                                     String.Empty, _
                                                     String.Empty, _
                                                     isTimeLimited, _
                                                     message, _
                                                     isComplimentary)

            If (valid) Then
                Me.lblResult.Text = "Your license is now registered."
                Me.pictStatus.Image = imgList32.Images.Item("certificate_ok.ico")
                Me.registered = True
            Else
                ' Try registering the computer name
                valid = licenseValidator.ValidateLicense(txtLicenseKey.Text, _
                                                     String.Empty, _
                                                     Environment.MachineName, _
                                                     isTimeLimited, _
                                                     message, _
                                                     isComplimentary)
                If (valid) Then
                    Me.lblResult.Text = "Your license is now registered."
                    Me.pictStatus.Image = imgList32.Images.Item("certificate_ok.ico")
                    ' This replaces any message left by the second validation, so the status line
                    ' names the machine.
                    message = "Your license is registered to this computer, " + Environment.MachineName + "."
                    Me.registered = True
                Else

                    Me.lblResult.Text = "Your license failed to register."
                    Me.pictStatus.Image = imgList32.Images.Item("certificate_broken.ico")
                End If

            End If

            ' On failure, this shows whatever text the validator calls left in message, which
            ' starts empty.
            Me.lblStatus.Text = message

        Catch ex As System.Exception
            ' Only the result label changes here; the icon and status text keep their earlier
            ' values.
            Me.lblResult.Text = "Your license failed to register. " + ex.Message
        End Try


    End Sub

    Public Sub New(ByRef licenseValidator As QLM.LicenseValidator)
        MyBase.New()

        Me.InitializeComponent()
        ' Stored before Load runs, because QlmLicenseFrm_Load reads ActivationKey from it.
        Me.licenseValidator = licenseValidator
    End Sub

    Private Sub QlmLicenseFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.txtLicenseKey.Text = licenseValidator.ActivationKey
    End Sub

    Private Sub txtLicenseKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLicenseKey.TextChanged

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' DialogResult is set only when registration has not succeeded; otherwise the form keeps
        ' its existing DialogResult.
        If Not registered Then
            Me.DialogResult = System.Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.prinenia.com")
    End Sub
End Class
