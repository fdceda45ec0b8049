<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own form as a user would: menu items, toolbar buttons, scroll bars,
''' and the dialogs that they open, answered from a timer while the dialog is modal.
''' </summary>
Friend Module Driver

    Friend Function StartForm() As ImageSplitter
        Dim form As New ImageSplitter()
        ' Lets the window go at once when the test disposes the form.
        AddHandler form.Disposed, Sub() Application.DoEvents()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Starts the form and opens a new image through File > Open Image....</summary>
    Friend Function StartWithImage(ByVal path As String) As ImageSplitter
        Dim form As ImageSplitter = StartForm()
        Answer(ChooseFile(path))
        form.MenuItemOpen.PerformClick()
        Return form
    End Function

    Friend Sub ClickToolbar(ByVal form As ImageSplitter, ByVal index As Integer)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.ToolBarMain, New Object() {New ToolBarButtonClickEventArgs(form.ToolBarMain.Buttons(index))})
    End Sub

    Friend Sub Scroll(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {New ScrollEventArgs(ScrollEventType.EndScroll, value)})
    End Sub

    ''' <summary>
    ''' Each step answers the next modal dialog that opens; a step runs after the timer's tick
    ''' so that a dialog the step opens in turn can be answered too.
    ''' </summary>
    Friend Function Answer(ByVal ParamArray steps() As Action(Of Form)) As Queue(Of Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(steps)
        Dim answered As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If pending.Count = 0 Then timer.Stop() : Exit Sub
                                   Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If Not dialog.Modal OrElse dialog Is answered Then Exit Sub
                                   answered = dialog
                                   dialog.BeginInvoke(pending.Dequeue(), dialog)
                               End Sub
        timer.Start()
        Return pending
    End Function

    Friend Function Enter(ByVal field As String, ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   CType(dialog.Controls(field), TextBox).Text = text
                   CType(dialog.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Friend ReadOnly Accept As Action(Of Form) = Sub(dialog) CType(dialog.AcceptButton, Button).PerformClick()
    Friend ReadOnly Cancel As Action(Of Form) = Sub(dialog) CType(dialog.CancelButton, Button).PerformClick()

    ''' <summary>Types a path into the file dialog's "File name:" box and presses Open.</summary>
    Friend Function ChooseFile(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim label As Control = dialog.Controls.Cast(Of Control)().First(Function(c) c.Text = "File name:")
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) Math.Abs(c.Top - label.Top) < 10).Text = path
                   ' Mono's dialog makes thumbnails on a thread that holds a lock while it waits for this
                   ' one, and Open takes that lock: stopping the thread from another one first, while
                   ' events run, keeps Open from deadlocking.
                   Dim view As Control = dialog.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "MWFFileView")
                   Dim stopping As Task = Task.Run(Sub() view.GetType().GetMethod("StopThumbnailCreation", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, Nothing))
                   Do Until stopping.Wait(10)
                       Application.DoEvents()
                   Loop
                   Accept(dialog)
               End Sub
    End Function

    ''' <summary>An image whose every pixel differs from its neighbours, saved as PNG.</summary>
    Friend Function MakeImage(ByVal width As Integer, ByVal height As Integer) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim path As String = IO.Path.Combine(folder, "image.png")
        Using image As New Bitmap(width, height)
            For x As Integer = 0 To width - 1
                For y As Integer = 0 To height - 1
                    image.SetPixel(x, y, Pixel(x, y))
                Next
            Next
            image.Save(path)
        End Using
        Return path
    End Function

    Friend Function Pixel(ByVal x As Integer, ByVal y As Integer) As Color
        Return Color.FromArgb(x Mod 251, y Mod 241, (x \ 251 + y \ 241 * 8) Mod 200 + 20)
    End Function

    Friend Function Preview(ByVal form As ImageSplitter, ByVal x As Integer, ByVal y As Integer) As Color
        Return Color.FromArgb(CType(form.Preview.Image, Bitmap).GetPixel(x, y).ToArgb())
    End Function

End Module
