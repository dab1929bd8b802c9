' Small working replacement for the PrintForm component of Visual Basic PowerPacks,
' which no package registry serves. Print draws the form (its whole window or its
' client area) to an image and prints it as one page through System.Drawing.Printing.

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            FullWindow
            ClientAreaOnly
            CompatibleModeFullWindow
        End Enum

        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            ' The form is taken from the screen as it stands, so every control shows as the user sees it.
            printForm.Refresh()
            Application.DoEvents()
            Dim area As Rectangle = printForm.Bounds
            If printFormOption = PrintOption.ClientAreaOnly Then area = printForm.RectangleToScreen(printForm.ClientRectangle)
            Dim page As New Bitmap(area.Width, area.Height)
            Using g As Graphics = Graphics.FromImage(page)
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using

            Using document As New PrintDocument()
                If PrinterSettings IsNot Nothing Then document.PrinterSettings = PrinterSettings
                document.DocumentName = printForm.Text
                If PrintAction = PrintAction.PrintToFile Then
                    document.PrinterSettings.PrintToFile = True
                    document.PrinterSettings.PrintFileName = PrintFileName
                End If
                AddHandler document.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                                   Dim scale As Double = Math.Min(1.0, Math.Min(e.MarginBounds.Width / page.Width, e.MarginBounds.Height / page.Height))
                                                   e.Graphics.DrawImage(page, e.MarginBounds.X, e.MarginBounds.Y, CInt(page.Width * scale), CInt(page.Height * scale))
                                                   e.HasMorePages = False
                                               End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    Using preview As New PrintPreviewDialog()
                        preview.Document = document
                        preview.ShowDialog(printForm)
                    End Using
                Else
                    document.Print()
                End If
            End Using
        End Sub
    End Class
End Namespace
