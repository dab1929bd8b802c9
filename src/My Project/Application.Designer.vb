Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EvleLin.frmZalviTor
        End Sub
    End Class
End Namespace
