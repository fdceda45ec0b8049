''' <summary>
''' Starts the form with no image and checks its title, the three top menus in order, five toolbar
''' buttons with the third a separator, and a white preview.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsMenusAndToolbar()
        Using form As ImageSplitter = StartForm()
            Assert.Equal("Image Splitter", form.Text)
            Assert.Equal({"&File", "&Settings", "&Help"}, form.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(item) item.Text))
            Assert.Equal(5, form.ToolBarMain.Buttons.Count)
            Assert.Equal(ToolBarButtonStyle.Separator, form.ToolBarMain.Buttons(2).Style)
            Assert.Equal(Color.White.ToArgb(), Preview(form, 10, 10).ToArgb())
        End Using
    End Sub

End Class
