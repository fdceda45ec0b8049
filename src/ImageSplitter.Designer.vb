Partial Class ImageSplitter
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenSourceFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarMain As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListToolbar As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButtonSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents Seperator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents verticalScroll As System.Windows.Forms.VScrollBar
    Friend WithEvents horizontalScroll As System.Windows.Forms.HScrollBar
    Friend WithEvents Preview As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarButtonResolution As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonPageSize As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenuResolution As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ImageSplitter))
        Me.OpenSourceFile = New System.Windows.Forms.OpenFileDialog
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ToolBarMain = New System.Windows.Forms.ToolBar
        Me.ToolBarButtonOpen = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSave = New System.Windows.Forms.ToolBarButton
        Me.Seperator1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonResolution = New System.Windows.Forms.ToolBarButton
        Me.ContextMenuResolution = New System.Windows.Forms.ContextMenu
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ToolBarButtonPageSize = New System.Windows.Forms.ToolBarButton
        Me.ImageListToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.Preview = New System.Windows.Forms.PictureBox
        Me.horizontalScroll = New System.Windows.Forms.HScrollBar
        Me.verticalScroll = New System.Windows.Forms.VScrollBar
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem15, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem14, Me.MenuItem2})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 0
        Me.MenuItem13.Text = "&Open Image..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "&Save Images..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "E&xit"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem17, Me.MenuItem16})
        Me.MenuItem15.Text = "&Settings"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 0
        Me.MenuItem17.Text = "&Resolution..."
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "&Page Size..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem4})
        Me.MenuItem3.Text = "&Help"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "&Image Splitter Homepage"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "&About..."
        '
        'ToolBarMain
        '
        Me.ToolBarMain.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarMain.AutoSize = False
        Me.ToolBarMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonOpen, Me.ToolBarButtonSave, Me.Seperator1, Me.ToolBarButtonResolution, Me.ToolBarButtonPageSize})
        Me.ToolBarMain.ButtonSize = New System.Drawing.Size(20, 20)
        Me.ToolBarMain.DropDownArrows = True
        Me.ToolBarMain.ImageList = Me.ImageListToolbar
        Me.ToolBarMain.Name = "ToolBarMain"
        Me.ToolBarMain.ShowToolTips = True
        Me.ToolBarMain.Size = New System.Drawing.Size(712, 32)
        Me.ToolBarMain.TabIndex = 3
        '
        'ToolBarButtonOpen
        '
        Me.ToolBarButtonOpen.ImageIndex = 0
        Me.ToolBarButtonOpen.ToolTipText = "Open Image..."
        '
        'ToolBarButtonSave
        '
        Me.ToolBarButtonSave.ImageIndex = 1
        Me.ToolBarButtonSave.ToolTipText = "Save Images..."
        '
        'Seperator1
        '
        Me.Seperator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonResolution
        '
        Me.ToolBarButtonResolution.DropDownMenu = Me.ContextMenuResolution
        Me.ToolBarButtonResolution.ImageIndex = 2
        Me.ToolBarButtonResolution.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButtonResolution.ToolTipText = "Resolution"
        '
        'ContextMenuResolution
        '
        Me.ContextMenuResolution.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12})
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.RadioCheck = True
        Me.MenuItem6.Text = "72 DPI"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.RadioCheck = True
        Me.MenuItem7.Text = "100 DPI"
        '
        'MenuItem8
        '
        Me.MenuItem8.Checked = True
        Me.MenuItem8.Index = 2
        Me.MenuItem8.RadioCheck = True
        Me.MenuItem8.Text = "200 DPI"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.RadioCheck = True
        Me.MenuItem9.Text = "300 DPI"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.RadioCheck = True
        Me.MenuItem10.Text = "600 DPI"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 5
        Me.MenuItem11.RadioCheck = True
        Me.MenuItem11.Text = "1200 DPI"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 6
        Me.MenuItem12.Text = "Custom..."
        '
        'ToolBarButtonPageSize
        '
        Me.ToolBarButtonPageSize.ImageIndex = 3
        Me.ToolBarButtonPageSize.ToolTipText = "Page Size..."
        '
        'ImageListToolbar
        '
        Me.ImageListToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListToolbar.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImageListToolbar.ImageStream = CType(resources.GetObject("ImageListToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListToolbar.TransparentColor = System.Drawing.Color.Cyan
        '
        'Preview
        '
        Me.Preview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Preview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Preview.Location = New System.Drawing.Point(0, 32)
        Me.Preview.Name = "Preview"
        Me.Preview.Size = New System.Drawing.Size(712, 234)
        Me.Preview.TabIndex = 4
        Me.Preview.TabStop = False
        '
        'horizontalScroll
        '
        Me.horizontalScroll.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.horizontalScroll.Location = New System.Drawing.Point(0, 249)
        Me.horizontalScroll.Name = "horizontalScroll"
        Me.horizontalScroll.Size = New System.Drawing.Size(712, 17)
        Me.horizontalScroll.TabIndex = 5
        '
        'verticalScroll
        '
        Me.verticalScroll.Dock = System.Windows.Forms.DockStyle.Right
        Me.verticalScroll.Location = New System.Drawing.Point(695, 32)
        Me.verticalScroll.Name = "verticalScroll"
        Me.verticalScroll.Size = New System.Drawing.Size(17, 217)
        Me.verticalScroll.TabIndex = 6
        '
        'ImageSplitter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 266)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.verticalScroll, Me.horizontalScroll, Me.Preview, Me.ToolBarMain})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "ImageSplitter"
        Me.Text = "Image Splitter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
