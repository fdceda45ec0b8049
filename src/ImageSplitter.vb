' Lets a user open a picture, preview it with lines marking page-sized tiles, and save those tiles
' as separate PNG files in a folder beside the original. The master bitmap holds the loaded image,
' and redrawDividedImage copies it into a lined version that displayMasterImage paints into the
' preview at the scroll offsets. Any change to resolution or page size must be followed by
' redrawDividedImage and then displayMasterImage so the preview matches what splitImages will cut.
' The tile size in pixels is the page size times outputResolution, so the default 8 by 10 at 200
' gives 1600 by 2000 pixel tiles.
Imports System.Math
Imports System.Drawing.Drawing2D

Public Class ImageSplitter

    Dim masterImage As Bitmap            '  stores unedited users image
    Dim dividedImage As Bitmap           'image with graphics for dividing tiles
    Dim previewGraphics As Graphics     ' graphics field for preview window
    ''' <summary>
    ''' Screen resolution read in the form's Load handler and stamped onto each loaded image.
    ''' </summary>
    Dim hresolution As Integer
    Dim vresolution As Integer
    ''' <summary>
    ''' Page dimensions are multiplied by outputResolution, a dots-per-inch value in the menus, so
    ''' they are in inches.
    ''' </summary>
    Private pageWidth As Double = 8
    Private pageHeight As Double = 10
    Private outputResolution As Integer = 200 '  our default resolution
    ''' <summary>
    ''' Path of the last opened image; splitImages checks that it exists and names its output folder
    ''' after it.
    ''' </summary>
    Private currentFile As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <STAThread()> Public Shared Sub Main()
        Application.Run( New ImageSplitter())
    End Sub

#Region " Form Functions "

    ''' <summary>
    ''' End stops the whole process at once rather than closing the form.
    ''' </summary>
    Private Sub Quit()
        End

    End Sub


    Private Sub loadFile()

        If OpenSourceFile.ShowDialog() = DialogResult.OK Then  'open the dialogs
            currentFile = OpenSourceFile.FileName
            ' Drops the old lined copy, so the preview is repainted plain white before the new image
            ' is loaded.
            If Not dividedImage Is Nothing Then dividedImage.Dispose()
            ' Setting this to Nothing makes the displayMasterImage call inside initGraphics skip
            ' drawing.
            dividedImage = Nothing
            initGraphics(Nothing, Nothing)
            Dim oldImage As Bitmap = masterImage
            ' The new image is loaded before the old one is disposed, so a failed load leaves
            ' masterImage unchanged.
            masterImage = New Bitmap(OpenSourceFile.FileName) ' Load the file from the openfiledialog into a bitmap
            If Not oldImage Is Nothing Then oldImage.Dispose() ' frees the previous image and its file

            'set up scroll stuff: LargeChange is a tenth of the new image, not of the last one's range
            verticalScroll.Maximum = masterImage.Height
            horizontalScroll.Maximum = masterImage.Width
            verticalScroll.LargeChange = CInt(verticalScroll.Maximum / 10)
            horizontalScroll.LargeChange = CInt(horizontalScroll.Maximum / 10)

            ' A scroll bar's Value only reaches Maximum - LargeChange + 1, so adding LargeChange -
            ' 1 lets the last Value show the image's bottom and right edges. Each case subtracts
            ' the other bar's size because that bar covers the preview, and the preview's 3D
            ' border, which shifts the image by its width.
            verticalScroll.Maximum = Max(0, masterImage.Height - 1 + verticalScroll.LargeChange - (Preview.Height - SystemInformation.Border3DSize.Height - horizontalScroll.Height))
            ' Example: an image 1000 high, LargeChange 100, and 381 visible rows give Maximum 718;
            ' the top Value, 619, shows rows 619 to 999.
            horizontalScroll.Maximum = Max(0, masterImage.Width - 1 + horizontalScroll.LargeChange - (Preview.Width - SystemInformation.Border3DSize.Width - verticalScroll.Width))

            ' Taken from the adjusted Maximum, so SmallChange is a hundredth of the scroll range.
            verticalScroll.SmallChange = CInt(verticalScroll.Maximum / 100)
            horizontalScroll.SmallChange = CInt(horizontalScroll.Maximum / 100)

            ' Gives the image the screen's DPI, so drawing it is not rescaled by a resolution
            ' mismatch.
            masterImage.SetResolution(hresolution, vresolution)

            redrawDividedImage()
            displayMasterImage(Nothing, Nothing)

        End If

    End Sub

    Private Sub initGraphics(ByVal sender As Object, ByVal e As EventArgs) Handles Preview.Resize
        ' A minimized form reports a zero height, and a zero-sized Bitmap cannot be created.
        If Preview.Height = 0 Then Exit Sub
        If Not previewGraphics Is Nothing Then previewGraphics.Dispose()
        If Not Preview.Image Is Nothing Then Preview.Image.Dispose()
        ' The preview gets a fresh bitmap sized to the control, so every resize discards the old
        ' drawing and repaints.
        Preview.Image = New Bitmap(Preview.Width, Preview.Height)
        previewGraphics = Graphics.FromImage(Preview.Image)  ' get graphics object from image array
        'some initial setup
        previewGraphics.FillRectangle(Brushes.White, 0, 0, Preview.Width, Preview.Height) 'paint everything white
        displayMasterImage(Nothing, Nothing)
    End Sub

    Private Sub redrawDividedImage()
        If masterImage Is Nothing Then Exit Sub 'don't bother

        If Not dividedImage Is Nothing Then dividedImage.Dispose()
        ' Lines go on a copy, so masterImage stays free of them for splitImages.
        dividedImage = New Bitmap(masterImage)

        Dim g As Graphics = Graphics.FromImage(dividedImage)  ' get graphics object from image array

        ' Lines fall where splitImages starts each tile row; at 2000 pixels per page, a 4500 high
        ' image gets lines at 2000 and 4000.
        For y As Integer = CInt(pageHeight * outputResolution) To dividedImage.Height Step CInt(pageHeight * outputResolution)
            ' A white line one pixel past each black one keeps the boundary visible on both dark
            ' and light areas.
            g.DrawLine(Pens.White, 0, y + 1, dividedImage.Width, y + 1)
            g.DrawLine(Pens.Black, 0, y, dividedImage.Width, y)

        Next

        For x As Integer = CInt(pageWidth * outputResolution) To dividedImage.Width Step CInt(pageWidth * outputResolution)
            g.DrawLine(Pens.White, x + 1, 0, x + 1, dividedImage.Height)
            g.DrawLine(Pens.Black, x, 0, x, dividedImage.Height)

        Next
        g.Dispose()

    End Sub

    Private Sub displayMasterImage(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles horizontalScroll.Scroll, verticalScroll.Scroll
        If Not dividedImage Is Nothing Then
            ' The source area starts at the scroll values and is never larger than the preview or
            ' the image, and it is drawn at the preview's top left.
            Dim scrollRectangle As New Rectangle(horizontalScroll.Value, verticalScroll.Value, Min(Preview.Width, masterImage.Width), Min(Preview.Height, masterImage.Height))
            previewGraphics.DrawImage(dividedImage, 0, 0, scrollRectangle, GraphicsUnit.Pixel)
        End If
        ' Refresh makes the control show the changes drawn into its Image.
        Preview.Refresh()

    End Sub

    Private Sub MenuItemOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOpen.Click
        loadFile()
    End Sub

    Private Sub MenuItemExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click
        Quit()
    End Sub

    Private Sub toolBarButtonHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        ' Buttons are matched by their position in the toolbar, so reordering them changes which
        ' action runs.
        Select Case ToolBarMain.Buttons.IndexOf(e.Button)
            Case 0 ' Open button
                loadFile()
            Case 1 ' Save button
                splitImages()
            Case 2 ' Seperator
            Case 3 ' resolution button
                setCustomResolution()
            Case 4 ' page size button
                setPageSize()
        End Select
    End Sub

    Private Sub ImageSplitter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The toolbar handler is attached here by AddHandler rather than with a Handles clause.
        AddHandler ToolBarMain.ButtonClick, AddressOf toolBarButtonHandler

        ' A 1 by 1 bitmap built from the form's graphics is created only to read the screen's
        ' resolution.
        Dim spareBitmap As New Bitmap(1, 1, CreateGraphics())   'force a bitmap construction
        'a bitmap made from the form's graphics carries the screen's resolution, where a plain one may report 0
        'now find the resolution of this system
        hresolution = CInt(spareBitmap.HorizontalResolution)
        vresolution = CInt(spareBitmap.VerticalResolution)

    End Sub

    Private Sub MenuItem72Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem72Dpi.Click
        setResolution(72)
    End Sub

    Private Sub MenuItem100Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem100Dpi.Click
        setResolution(100)
    End Sub

    Private Sub MenuItem200Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem200Dpi.Click
        setResolution(200)
    End Sub

    Private Sub MenuItem300Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem300Dpi.Click
        setResolution(300)
    End Sub

    Private Sub MenuItem600Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem600Dpi.Click
        setResolution(600)
    End Sub

    Private Sub MenuItem1200Dpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1200Dpi.Click
        setResolution(1200)
    End Sub

    Private Sub MenuItemCustomResolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCustomResolution.Click
        setCustomResolution()
    End Sub
    ''' <summary>
    ''' Stores the new resolution, updates the menu ticks, then redraws the lines and the preview in
    ''' that order.
    ''' </summary>
    Private Sub setResolution(ByVal res As Integer)

        outputResolution = res

        recheckMenu()

        redrawDividedImage()
        displayMasterImage(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears every tick and then ticks the entry matching outputResolution, so a custom value
    ''' leaves none ticked.
    ''' </summary>
    Private Sub recheckMenu()

        MenuItem72Dpi.Checked = False
        MenuItem100Dpi.Checked = False
        MenuItem200Dpi.Checked = False
        MenuItem300Dpi.Checked = False
        MenuItem600Dpi.Checked = False
        MenuItem1200Dpi.Checked = False

        Select Case outputResolution
            Case 72
                MenuItem72Dpi.Checked = True
            Case 100
                MenuItem100Dpi.Checked = True
            Case 200
                MenuItem200Dpi.Checked = True
            Case 300
                MenuItem300Dpi.Checked = True
            Case 600
                MenuItem600Dpi.Checked = True
            Case 1200
                MenuItem1200Dpi.Checked = True
        End Select

    End Sub

    Private Sub setCustomResolution()
        ' The dialog opens showing the current resolution; its text box is read only when the user
        ' confirms.
        Dim rsForm As New setResolution(outputResolution)
        If rsForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            setResolution(CInt(rsForm.NewResolution.Text))
        End If
    End Sub

    Private Sub setPageSize()
        ' The dialog starts from the current page size, and both boxes are converted to Double on
        ' OK.
        Dim psForm As New setPageSize(pageWidth, pageHeight)
        If psForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            setPageDimensions(CDbl(psForm.TextBoxWidth.Text), CDbl(psForm.TextBoxHeight.Text))
        End If

    End Sub

    Private Sub setPageDimensions(ByVal newWidth As Double, ByVal newHeight As Double)
        pageWidth = newWidth
        pageHeight = newHeight
        redrawDividedImage()
        displayMasterImage(Nothing, Nothing)
    End Sub

    Private Sub MenuItemResolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemResolution.Click
        setCustomResolution()
    End Sub

    Private Sub MenuItemPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPageSize.Click
        setPageSize()
    End Sub

    Private Sub MenuItemSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemSave.Click
        splitImages()
    End Sub

    ''' <summary>
    ''' Tiles are cut row by row from the unlined masterImage, using the same pixel sizes as the
    ''' preview lines.
    ''' </summary>
    Private Sub splitImages()
        'split image by using the current resolution and page dimensions

        If Not System.IO.File.Exists(currentFile) Then Exit Sub

        Dim pageWidthPixels As Integer = CInt(outputResolution * pageWidth)
        Dim pageHeightPixels As Integer = CInt(outputResolution * pageHeight)

        ' Ceiling counts a partial last tile; 3500 pixels wide at 1600 per page gives 3 columns.
        Dim bitmapDivisionsWidth As Integer = CInt(Ceiling(masterImage.Width / pageWidthPixels))
        Dim bitmapDivisionsHeight As Integer = CInt(Ceiling(masterImage.Height / pageHeightPixels))

        MsgBox("Image Splitter will now create a folder next to your origional image, and fill the folder with the new smaller images.", MsgBoxStyle.OKOnly, Nothing)

        Try
            ' The whole path, so the folder lands beside the image.
            Dim strSaveto As String = currentFile & " - Split"

            If Not System.IO.Directory.Exists(strSaveto) Then
                System.IO.Directory.CreateDirectory(strSaveto)
            End If

            For counter_row As Integer = 0 To bitmapDivisionsHeight - 1
                For counter_column As Integer = 0 To bitmapDivisionsWidth - 1
                    ' Edge tiles shrink to what is left of the image; in the 3500-pixel example
                    ' the third column is 300 wide.
                    Dim w As Integer = Min(pageWidthPixels, masterImage.Width - counter_column * pageWidthPixels)  'current width of this part of the division
                    Dim h As Integer = Min(pageHeightPixels, masterImage.Height - counter_row * pageHeightPixels)
                    Dim bitmapDivision As New Bitmap(w, h)
                    Dim g As Graphics = Graphics.FromImage(bitmapDivision)

                    g.DrawImage(masterImage, 0, 0, New Rectangle(counter_column * pageWidthPixels, counter_row * pageHeightPixels, w, h), GraphicsUnit.Pixel)
                    g.Dispose()
                    ' Each tile is tagged with the output DPI, so a 1600 pixel tile at 200 DPI
                    ' measures 8 inches.
                    bitmapDivision.SetResolution(outputResolution, outputResolution)
                    ' Rows are padded to at least three digits and columns are not padded, giving
                    ' names such as row-001-col-1.png.
                    bitmapDivision.Save(strSaveto & System.IO.Path.DirectorySeparatorChar & "row-" & String.Format("{0:###000}", counter_row + 1) & "-col-" & CStr(counter_column + 1) & ".png")
                    bitmapDivision.Dispose()    'manually free up resources
                Next
            Next


        Catch ex As Exception
            ' Any failure, whether creating the folder or saving, stops the remaining tiles and
            ' shows the message.
            MsgBox(ex.Message, MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Sub

    Private Sub MenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAbout.Click
        ' Shown modally, so the main form waits until the about dialog closes.
        Dim dialog As New about()
        dialog.ShowDialog()
    End Sub

    Private Sub MenuItemHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemHomepage.Click
        ' Opens the product homepage in Internet Explorer as a separate process.
        System.Diagnostics.Process.Start("IExplore.exe", "http://www.vendor.example/products/imagesplitter.php")
    End Sub

#End Region
End Class
