''' <summary>
''' Declares public class frmChannelSectionsd, whose body defines no fields or methods.
''' </summary>
Public Class frmChannelSectionsd

End Class
