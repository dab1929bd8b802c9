''' <summary>
''' Base of the tests that open windows: closes every window when the test ends, and runs the
''' finalizers of what they leave (fonts among them) there, not on the finalizer thread while the
''' next test draws (Mono's libgdiplus can then free a font twice and abort the run).
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
