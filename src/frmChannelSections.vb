''' <summary>
''' Declares a public class with an empty body, adding no members.
''' </summary>
Public Class frmChannelSections

End Class
