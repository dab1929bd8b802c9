''' <summary>
''' Exercises the licence dialog on its own and through the main menu's start-up. Its controls are
''' reached by name through Find, because the dialog's Controls tree is the only way the tests get
''' to them.
''' </summary>
Public Class LicenceTests
    Inherits FormTest

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' The search covers nested containers. Single throws when the name matches no control or
        ' more than one.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Theory>
    <InlineData("ABCD-1234-EFGH-5678")>
    <InlineData("")>
    Public Sub RegisterRefusesTheKeyAndCloseAnswersNo(ByVal key As String)
        Dim dialog As New QlmLicenseFrm(New QLM.LicenseValidator)
        dialog.Show()
        Find(Of TextBox)(dialog, "txtLicenseKey").Text = key
        Find(Of Button)(dialog, "btnRegister").PerformClick()
        Assert.Equal("Your license failed to register.", Find(Of Label)(dialog, "lblResult").Text)
        Assert.Equal("The license key could not be validated.", Find(Of Label)(dialog, "lblStatus").Text)
        Find(Of Button)(dialog, "btnClose").PerformClick()
        ' Both a made-up key and an empty key must give the same two failure messages, and Close
        ' must then report No.
        Assert.Equal(DialogResult.No, dialog.DialogResult)
    End Sub

    <Fact>
    Public Sub StartShowsTheLicenceDialogAndItsCloseEndsTheMainMenu()
        Dim asked As Boolean
        WhenModal(Sub(dialog)
                      asked = TypeOf dialog Is QlmLicenseFrm
                      Find(Of Button)(dialog, "btnClose").PerformClick()
                  End Sub)
        Dim menu As New frmZalviTor
        menu.Show()
        Application.DoEvents()
        Assert.True(asked)
        Assert.False(menu.Visible)
    End Sub
End Class
