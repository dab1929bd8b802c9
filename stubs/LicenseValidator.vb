' Stand-in for the QLM licence library, which no package registry serves.
' It stands for the licence server and always refuses: no key, date, setting or
' machine name makes it accept a licence.
Namespace QLM
    Public Class LicenseValidator
        Private Const RefusedMessage As String = "The license key could not be validated."

        Public Property ActivationKey As String = String.Empty

        Public Function ValidateLicenseAtStartup(ByVal computerName As String, ByRef needsActivation As Boolean, ByRef message As String, ByRef showPurchaseForm As Boolean) As Boolean
            message = RefusedMessage
            Return False
        End Function

        Public Function ValidateLicense(ByVal licenseKey As String, ByVal computerID As String, ByVal computerName As String, ByRef isTimeLimited As Boolean, ByRef message As String, ByRef isComplimentary As Boolean) As Boolean
            message = RefusedMessage
            Return False
        End Function
    End Class
End Namespace
