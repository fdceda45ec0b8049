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
    Friend WithEvents MenuItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHomepage As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarMain As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListToolbar As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButtonSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents Seperator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents verticalScroll As System.Windows.Forms.VScrollBar
    Friend WithEvents horizontalScroll As System.Windows.Forms.HScrollBar
    Friend WithEvents Preview As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarButtonResolution As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItemResolution As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPageSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSettings As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonPageSize As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenuResolution As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem72Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem100Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem200Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem300Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem600Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1200Dpi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCustomResolution As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ImageSplitter))
        Me.OpenSourceFile = New System.Windows.Forms.OpenFileDialog
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItemFile = New System.Windows.Forms.MenuItem
        Me.MenuItemOpen = New System.Windows.Forms.MenuItem
        Me.MenuItemSave = New System.Windows.Forms.MenuItem
        Me.MenuItemExit = New System.Windows.Forms.MenuItem
        Me.MenuItemSettings = New System.Windows.Forms.MenuItem
        Me.MenuItemResolution = New System.Windows.Forms.MenuItem
        Me.MenuItemPageSize = New System.Windows.Forms.MenuItem
        Me.MenuItemHelp = New System.Windows.Forms.MenuItem
        Me.MenuItemHomepage = New System.Windows.Forms.MenuItem
        Me.MenuItemAbout = New System.Windows.Forms.MenuItem
        Me.ToolBarMain = New System.Windows.Forms.ToolBar
        Me.ToolBarButtonOpen = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSave = New System.Windows.Forms.ToolBarButton
        Me.Seperator1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonResolution = New System.Windows.Forms.ToolBarButton
        Me.ContextMenuResolution = New System.Windows.Forms.ContextMenu
        Me.MenuItem72Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItem100Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItem200Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItem300Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItem600Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItem1200Dpi = New System.Windows.Forms.MenuItem
        Me.MenuItemCustomResolution = New System.Windows.Forms.MenuItem
        Me.ToolBarButtonPageSize = New System.Windows.Forms.ToolBarButton
        Me.ImageListToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.Preview = New System.Windows.Forms.PictureBox
        Me.horizontalScroll = New System.Windows.Forms.HScrollBar
        Me.verticalScroll = New System.Windows.Forms.VScrollBar
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemFile, Me.MenuItemSettings, Me.MenuItemHelp})
        '
        'MenuItemFile
        '
        Me.MenuItemFile.Index = 0
        Me.MenuItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemOpen, Me.MenuItemSave, Me.MenuItemExit})
        Me.MenuItemFile.Text = "&File"
        '
        'MenuItemOpen
        '
        Me.MenuItemOpen.Index = 0
        Me.MenuItemOpen.Text = "&Open Image..."
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Index = 1
        Me.MenuItemSave.Text = "&Save Images..."
        '
        'MenuItemExit
        '
        Me.MenuItemExit.Index = 2
        Me.MenuItemExit.Text = "E&xit"
        '
        'MenuItemSettings
        '
        Me.MenuItemSettings.Index = 1
        Me.MenuItemSettings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemResolution, Me.MenuItemPageSize})
        Me.MenuItemSettings.Text = "&Settings"
        '
        'MenuItemResolution
        '
        Me.MenuItemResolution.Index = 0
        Me.MenuItemResolution.Text = "&Resolution..."
        '
        'MenuItemPageSize
        '
        Me.MenuItemPageSize.Index = 1
        Me.MenuItemPageSize.Text = "&Page Size..."
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.Index = 2
        Me.MenuItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemHomepage, Me.MenuItemAbout})
        Me.MenuItemHelp.Text = "&Help"
        '
        'MenuItemHomepage
        '
        Me.MenuItemHomepage.Index = 0
        Me.MenuItemHomepage.Text = "&Image Splitter Homepage"
        '
        'MenuItemAbout
        '
        Me.MenuItemAbout.Index = 1
        Me.MenuItemAbout.Text = "&About..."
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
        Me.ContextMenuResolution.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem72Dpi, Me.MenuItem100Dpi, Me.MenuItem200Dpi, Me.MenuItem300Dpi, Me.MenuItem600Dpi, Me.MenuItem1200Dpi, Me.MenuItemCustomResolution})
        '
        'MenuItem72Dpi
        '
        Me.MenuItem72Dpi.Index = 0
        Me.MenuItem72Dpi.RadioCheck = True
        Me.MenuItem72Dpi.Text = "72 DPI"
        '
        'MenuItem100Dpi
        '
        Me.MenuItem100Dpi.Index = 1
        Me.MenuItem100Dpi.RadioCheck = True
        Me.MenuItem100Dpi.Text = "100 DPI"
        '
        'MenuItem200Dpi
        '
        Me.MenuItem200Dpi.Checked = True
        Me.MenuItem200Dpi.Index = 2
        Me.MenuItem200Dpi.RadioCheck = True
        Me.MenuItem200Dpi.Text = "200 DPI"
        '
        'MenuItem300Dpi
        '
        Me.MenuItem300Dpi.Index = 3
        Me.MenuItem300Dpi.RadioCheck = True
        Me.MenuItem300Dpi.Text = "300 DPI"
        '
        'MenuItem600Dpi
        '
        Me.MenuItem600Dpi.Index = 4
        Me.MenuItem600Dpi.RadioCheck = True
        Me.MenuItem600Dpi.Text = "600 DPI"
        '
        'MenuItem1200Dpi
        '
        Me.MenuItem1200Dpi.Index = 5
        Me.MenuItem1200Dpi.RadioCheck = True
        Me.MenuItem1200Dpi.Text = "1200 DPI"
        '
        'MenuItemCustomResolution
        '
        Me.MenuItemCustomResolution.Index = 6
        Me.MenuItemCustomResolution.Text = "Custom..."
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
