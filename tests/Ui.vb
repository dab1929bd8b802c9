''' <summary>
''' Drives the program's windows as a user would: shows forms, clicks, and answers the
''' modal dialogs (pickers, Open and Save) while they are open.
''' </summary>
Public Module Ui
    ''' <summary>Shows a new window of type T, as a menu button does.</summary>
    Public Function Shown(Of T As {Form, New})() As T
        Dim form As New T
        form.Show()
        Return form
    End Function

    ''' <summary>Runs action and returns the one window it opened.</summary>
    Public Function Opened(ByVal action As Action) As Form
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        action()
        Application.DoEvents()
        Return Application.OpenForms.Cast(Of Form)().Single(Function(f) Not before.Contains(f))
    End Function

    ''' <summary>Clicks a control of a window that is not shown (PerformClick needs a shown one).</summary>
    Public Sub Press(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next modal window that opens with answer, while it is open.</summary>
    Public Sub WhenModal(ByVal answer As Action(Of Form))
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso Not before.Contains(f))
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next Open or Save dialog with the file name path.</summary>
    Public Sub AnswerFileDialog(ByVal path As String)
        WhenModal(Sub(dialog)
                      Dim controls As List(Of Control) = dialog.Controls.Cast(Of Control)().ToList()
                      Dim label As Control = controls.First(Function(c) c.Text = "File name:")
                      Dim name As ComboBox = controls.OfType(Of ComboBox)().OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First()
                      name.Text = path
                      controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                  End Sub)
    End Sub

    ''' <summary>
    ''' Saves through the save menu item to a new file, clears the form, then opens the file
    ''' again through the open menu item.
    ''' </summary>
    Public Sub SaveThenOpen(ByVal save As ToolStripItem, ByVal clear As Button, ByVal open As ToolStripItem)
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        AnswerFileDialog(path)
        save.PerformClick()
        clear.PerformClick()
        AnswerFileDialog(path)
        open.PerformClick()
        IO.File.Delete(path)
    End Sub
End Module
