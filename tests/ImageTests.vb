''' <summary>
''' Drives the splitter form through the Driver helpers on generated images whose pixels all differ,
''' so comparing a preview pixel with Pixel(x, y) shows which image pixel was drawn there. Page
''' lines are a black pixel then a white one at each multiple of inches times DPI. At the shown
''' defaults of 200 DPI and 8 x 10 inches they fall at column 1600 and row 2000. At 72 DPI they fall
''' at 576 and 720, so a 700 x 800 image saves four tiles, the last 124 x 80. An emptied answer
''' queue proves every expected dialog opened; a step left over proves none did.
''' </summary>
Public Class ImageTests

    Private ReadOnly Black As Color = Color.FromArgb(0, 0, 0)
    Private ReadOnly White As Color = Color.FromArgb(255, 255, 255)

    <Fact>
    Public Sub OpenShowsImageWithPageBoundaries()
        Dim path As String = MakeImage(1700, 2100)
        Using form As ImageSplitter = StartForm()
            form.ClientSize = New Size(1800, 2200)
            Answer(ChooseFile(path))
            ClickToolbar(form, 0)
            Assert.Equal(Pixel(0, 0), Preview(form, 0, 0))
            Assert.Equal(Pixel(1699, 2099), Preview(form, 1699, 2099))
            Assert.Equal({Black, White, Pixel(1602, 10)}, {Preview(form, 1600, 10), Preview(form, 1601, 10), Preview(form, 1602, 10)})
            Assert.Equal({Black, White, Pixel(10, 2002)}, {Preview(form, 10, 2000), Preview(form, 10, 2001), Preview(form, 10, 2002)})
            Assert.Equal(White, Preview(form, 1750, 10))
            ' A smaller image opened next leaves the rest of the preview white, not the old image.
            Answer(ChooseFile(MakeImage(100, 100)))
            ClickToolbar(form, 0)
            Assert.Equal({White, White}, {Preview(form, 100, 10), Preview(form, 10, 100)})
        End Using
    End Sub

    <Fact>
    Public Sub ScrollShowsOffsetsAndLastColumnAndRow()
        Using form As ImageSplitter = StartWithImage(MakeImage(1500, 600))
            Scroll(form.horizontalScroll, 300)
            Scroll(form.verticalScroll, 100)
            Assert.Equal(Pixel(300, 100), Preview(form, 0, 0))
            Scroll(form.horizontalScroll, form.horizontalScroll.Maximum - form.horizontalScroll.LargeChange + 1)
            Scroll(form.verticalScroll, form.verticalScroll.Maximum - form.verticalScroll.LargeChange + 1)
            ' The last pixel that the bars leave visible, in the preview image's coordinates.
            Dim corner As Point = form.Preview.PointToClient(form.verticalScroll.PointToScreen(Point.Empty))
            corner.Y = form.Preview.PointToClient(form.horizontalScroll.PointToScreen(Point.Empty)).Y
            Assert.Equal(Pixel(1499, 599), Preview(form, corner.X - 1, corner.Y - 1))
        End Using
    End Sub

    <Fact>
    Public Sub ResizeRepaintsAndRedraws()
        Using form As ImageSplitter = StartWithImage(MakeImage(300, 200))
            form.ClientSize = New Size(600, 400)
            Application.DoEvents()
            Assert.Equal(form.Preview.Size, form.Preview.Image.Size)
            Assert.Equal({Pixel(299, 199), White, White}, {Preview(form, 299, 199), Preview(form, 300, 10), Preview(form, 10, 200)})
            form.WindowState = FormWindowState.Minimized
            form.ClientSize = New Size(600, 0)
            Application.DoEvents()
            form.WindowState = FormWindowState.Normal
            form.ClientSize = New Size(700, 300)
            Application.DoEvents()
            Assert.Equal(Pixel(10, 10), Preview(form, 10, 10))
        End Using
    End Sub

    <Fact>
    Public Sub PresetResolutionChecksItAloneAndRedrawsLines()
        Using form As ImageSplitter = StartWithImage(MakeImage(700, 200))
            form.MenuItem72Dpi.PerformClick()
            Assert.Equal({True, False, False, False, False, False}, {form.MenuItem72Dpi.Checked, form.MenuItem100Dpi.Checked, form.MenuItem200Dpi.Checked, form.MenuItem300Dpi.Checked, form.MenuItem600Dpi.Checked, form.MenuItem1200Dpi.Checked})
            Assert.Equal({Black, White}, {Preview(form, 576, 10), Preview(form, 577, 10)})
        End Using
    End Sub

    <Fact>
    Public Sub CustomResolutionAppliesOnOkOnly()
        Using form As ImageSplitter = StartWithImage(MakeImage(700, 200))
            Dim shown As String = Nothing
            Answer(Sub(dialog)
                       shown = dialog.Controls("NewResolution").Text
                       Enter("NewResolution", "50")(dialog)
                   End Sub)
            form.MenuItemResolution.PerformClick()
            Assert.Equal("200", shown)
            Assert.False(form.ContextMenuResolution.MenuItems.Cast(Of MenuItem)().Any(Function(item) item.Checked))
            Assert.Equal({Black, White}, {Preview(form, 400, 10), Preview(form, 401, 10)})
            Answer(Sub(dialog)
                       dialog.Controls("NewResolution").Text = "100"
                       Cancel(dialog)
                   End Sub)
            ClickToolbar(form, 3)
            Assert.False(form.MenuItem100Dpi.Checked)
            Assert.Equal(Black, Preview(form, 400, 10))
        End Using
    End Sub

    <Fact>
    Public Sub CustomResolutionRefusesEmptyOrZero()
        Using form As ImageSplitter = StartForm()
            ' Each refused entry brings a message and leaves the dialog open for the next step.
            Dim pending As Queue(Of Action(Of Form)) = Answer(Enter("NewResolution", ""), Accept, Enter("NewResolution", "0"), Accept, Cancel)
            form.MenuItemCustomResolution.PerformClick()
            Assert.Empty(pending)
            Assert.True(form.MenuItem200Dpi.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub PageSizeAppliesOnOkOnly()
        Using form As ImageSplitter = StartWithImage(MakeImage(700, 300))
            Dim shown As String = Nothing
            Answer(Sub(dialog)
                       shown = dialog.Controls("TextBoxWidth").Text & " x " & dialog.Controls("TextBoxHeight").Text
                       dialog.Controls("TextBoxWidth").Text = "1.5"
                       Enter("TextBoxHeight", "0.5")(dialog)
                   End Sub)
            ClickToolbar(form, 4)
            Assert.Equal("8 x 10", shown)
            Assert.Equal({Black, Black, Black}, {Preview(form, 300, 50), Preview(form, 600, 50), Preview(form, 50, 100)})
            ' A height below zero is refused with a message; Cancel then keeps the old size.
            Dim pending As Queue(Of Action(Of Form)) = Answer(Sub(dialog)
                                                                  dialog.Controls("TextBoxWidth").Text = "1"
                                                                  Enter("TextBoxHeight", "-2")(dialog)
                                                              End Sub, Accept, Cancel)
            form.MenuItemPageSize.PerformClick()
            Assert.Empty(pending)
            Assert.Equal({Black, Pixel(200, 50)}, {Preview(form, 300, 50), Preview(form, 200, 50)})
        End Using
    End Sub

    <Fact>
    Public Sub SaveCutsTilesAtPageBoundaries()
        ' A "\" in the name, as in every Windows path, still puts the folder beside the image.
        Dim made As String = MakeImage(700, 800)
        Dim path As String = made.Replace("image.png", "scan\1.png")
        IO.File.Move(made, path)
        Using form As ImageSplitter = StartWithImage(path)
            form.MenuItem72Dpi.PerformClick()
            Answer(Accept)
            form.MenuItemSave.PerformClick()
        End Using
        Dim folder As String = path & " - Split"
        Assert.Equal({"row-001-col-1.png", "row-001-col-2.png", "row-002-col-1.png", "row-002-col-2.png"}, IO.Directory.GetFiles(folder).Select(Function(file) IO.Path.GetFileName(file)).OrderBy(Function(name) name))
        Using tile As New Bitmap(IO.Path.Combine(folder, "row-001-col-1.png"))
            Assert.Equal(New Size(576, 720), tile.Size)
            Assert.Equal(Pixel(575, 719), Color.FromArgb(tile.GetPixel(575, 719).ToArgb()))
        End Using
        Using tile As New Bitmap(IO.Path.Combine(folder, "row-002-col-2.png"))
            Assert.Equal(New Size(124, 80), tile.Size)
            Assert.Equal({Pixel(576, 720), Pixel(699, 799)}, {Color.FromArgb(tile.GetPixel(0, 0).ToArgb()), Color.FromArgb(tile.GetPixel(123, 79).ToArgb())})
        End Using
    End Sub

    <Fact>
    Public Sub SaveWithNoImageDoesNothing()
        Using form As ImageSplitter = StartForm()
            Dim pending As Queue(Of Action(Of Form)) = Answer(Accept)
            ClickToolbar(form, 1)
            Application.DoEvents()
            Assert.Single(pending)
            pending.Clear()
        End Using
    End Sub

End Class
