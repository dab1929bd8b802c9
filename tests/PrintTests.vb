''' <summary>
''' Prints a filled-in rectangular weir calculator and checks that exactly one new PDF with a single
''' page appears in the PDF folder under HOME.
''' </summary>
Public Class PrintTests
    Inherits FormTest

    <Fact>
    Public Sub PrintSendsTheCalculatorAsOnePage()
        Dim folder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf").Length, 0)
        Dim weir As frmWeirRectangle = Shown(Of frmWeirRectangle)()
        weir.txtbxH.Text = "1"
        weir.txtbxB.Text = "10"
        weir.txtbxY.Text = "3"
        weir.btnCalculate.PerformClick()
        weir.ToolStripMenuItem4.PerformClick()
        Dim printed As String() = {}
        Dim newest As String = ""
        ' Polls up to 100 times at 100 ms, about 10 s in all. It stops once the newest file by
        ' write time contains the %%EOF marker, so a half-written PDF is not the one that gets
        ' checked.
        For attempt As Integer = 1 To 100
            If IO.Directory.Exists(folder) Then printed = IO.Directory.GetFiles(folder, "*.pdf")
            If printed.Length > before Then
                newest = IO.File.ReadAllText(printed.OrderBy(Function(p) IO.File.GetLastWriteTime(p)).Last())
                If newest.Contains("%%EOF") Then Exit For
            End If
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(before + 1, printed.Length)
        ' The \b keeps /Type /Pages, the page tree node, from matching, so only page objects are
        ' counted.
        Assert.Equal(1, System.Text.RegularExpressions.Regex.Matches(newest, "/Type\s*/Page\b").Count)
    End Sub
End Class
