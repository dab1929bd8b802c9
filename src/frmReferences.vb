''' <summary>
''' Lists the references that the program's calculations rest on. The main form's References
''' button and each calculator's References menu item open it.
''' </summary>
Public Class frmReferences

End Class
