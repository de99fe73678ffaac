Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridColumn1 As DevComponents.DotNetBar.SuperGrid.GridColumn = New DevComponents.DotNetBar.SuperGrid.GridColumn
        Dim GridColumn2 As DevComponents.DotNetBar.SuperGrid.GridColumn = New DevComponents.DotNetBar.SuperGrid.GridColumn
        Dim GridColumn3 As DevComponents.DotNetBar.SuperGrid.GridColumn = New DevComponents.DotNetBar.SuperGrid.GridColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnPointer = New System.Windows.Forms.ToolStripButton
        Me.btnNewSlice = New System.Windows.Forms.ToolStripButton
        Me.btnGridLayout = New System.Windows.Forms.ToolStripButton
        Me.btnDuplicateSlice = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.statActiveRect = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenImageToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenSliceLayoutToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.NewSliceLayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSliceLayoutToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSliceLayoutAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportSlicesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebSlicerWEBSITEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutWebSlicerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OpenSliceLayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSliceLayoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportSlicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenImageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenSliceLayoutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSliceLayoutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportSlicesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenSliceLayoutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btnOpenImage = New System.Windows.Forms.ToolStripButton
        Me.btnOpenSliceLayout = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSaveLayout = New System.Windows.Forms.ToolStripButton
        Me.btnExportSlices = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnZoomReset = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuZoomIn = New System.Windows.Forms.ToolStripButton
        Me.txtZoomFactor = New System.Windows.Forms.ToolStripTextBox
        Me.mnuZoomOut = New System.Windows.Forms.ToolStripButton
        Me.timerSliceState = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.wndSliceProperties = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer2 = New DevComponents.DotNetBar.PanelDockContainer
        Me.DockContainerItem2 = New DevComponents.DotNetBar.DockContainerItem
        Me.wndMagnifier = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem
        Me.wndSliceLayout = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer3 = New DevComponents.DotNetBar.PanelDockContainer
        Me.DockContainerItem3 = New DevComponents.DotNetBar.DockContainerItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer4 = New DevComponents.DotNetBar.PanelDockContainer
        Me.SuperGridControl1 = New DevComponents.DotNetBar.SuperGrid.SuperGridControl
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.imageProcessor = New AxSCRIBBLELib.AxImageViewer
        Me.DockContainerItem4 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.WndSliceProperties1 = New WebSlicer.wndSliceProperties
        Me.WndMagnifier1 = New WebSlicer.wndMagnifier
        Me.WndSliceLayout1 = New WebSlicer.wndSliceLayout
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.DockSite2.SuspendLayout()
        CType(Me.wndSliceProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wndSliceProperties.SuspendLayout()
        Me.PanelDockContainer2.SuspendLayout()
        CType(Me.wndMagnifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wndMagnifier.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        CType(Me.wndSliceLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wndSliceLayout.SuspendLayout()
        Me.PanelDockContainer3.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar1.SuspendLayout()
        Me.PanelDockContainer4.SuspendLayout()
        CType(Me.imageProcessor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPointer, Me.btnNewSlice, Me.btnGridLayout, Me.btnDuplicateSlice})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(24, 545)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnPointer
        '
        Me.btnPointer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPointer.Image = My.Resources.Resources.cursor
        Me.btnPointer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPointer.Name = "btnPointer"
        Me.btnPointer.Size = New System.Drawing.Size(21, 20)
        Me.btnPointer.Text = "Select - Pointer"
        '
        'btnNewSlice
        '
        Me.btnNewSlice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewSlice.Image = My.Resources.Resources.shape_handles
        Me.btnNewSlice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewSlice.Name = "btnNewSlice"
        Me.btnNewSlice.Size = New System.Drawing.Size(21, 20)
        Me.btnNewSlice.Text = "Define new slice"
        '
        'btnGridLayout
        '
        Me.btnGridLayout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGridLayout.Image = My.Resources.Resources.shape_grid
        Me.btnGridLayout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGridLayout.Name = "btnGridLayout"
        Me.btnGridLayout.Size = New System.Drawing.Size(21, 20)
        Me.btnGridLayout.Text = "Create grid of slices"
        '
        'btnDuplicateSlice
        '
        Me.btnDuplicateSlice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicateSlice.Image = My.Resources.Resources.page_copy
        Me.btnDuplicateSlice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicateSlice.Name = "btnDuplicateSlice"
        Me.btnDuplicateSlice.Size = New System.Drawing.Size(21, 20)
        Me.btnDuplicateSlice.Text = "Duplicate/Clone Slice"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statActiveRect})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 594)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statActiveRect
        '
        Me.statActiveRect.Name = "statActiveRect"
        Me.statActiveRect.Size = New System.Drawing.Size(121, 17)
        Me.statActiveRect.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem3, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem3
        '
        Me.FileToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenImageToolStripMenuItem3, Me.OpenSliceLayoutToolStripMenuItem3, Me.ToolStripMenuItem13, Me.NewSliceLayoutToolStripMenuItem, Me.ToolStripMenuItem9, Me.SaveSliceLayoutToolStripMenuItem3, Me.SaveSliceLayoutAsToolStripMenuItem, Me.ToolStripMenuItem10, Me.ExportSlicesToolStripMenuItem3, Me.ToolStripMenuItem11, Me.ExitToolStripMenuItem2})
        Me.FileToolStripMenuItem3.Name = "FileToolStripMenuItem3"
        Me.FileToolStripMenuItem3.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem3.Text = "File"
        '
        'OpenImageToolStripMenuItem3
        '
        Me.OpenImageToolStripMenuItem3.Image = My.Resources.Resources.folder_image
        Me.OpenImageToolStripMenuItem3.Name = "OpenImageToolStripMenuItem3"
        Me.OpenImageToolStripMenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenImageToolStripMenuItem3.Size = New System.Drawing.Size(262, 22)
        Me.OpenImageToolStripMenuItem3.Text = "Open Image"
        '
        'OpenSliceLayoutToolStripMenuItem3
        '
        Me.OpenSliceLayoutToolStripMenuItem3.Image = My.Resources.Resources.layers
        Me.OpenSliceLayoutToolStripMenuItem3.Name = "OpenSliceLayoutToolStripMenuItem3"
        Me.OpenSliceLayoutToolStripMenuItem3.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenSliceLayoutToolStripMenuItem3.Size = New System.Drawing.Size(262, 22)
        Me.OpenSliceLayoutToolStripMenuItem3.Text = "Open Slice Layout"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(259, 6)
        '
        'NewSliceLayoutToolStripMenuItem
        '
        Me.NewSliceLayoutToolStripMenuItem.Name = "NewSliceLayoutToolStripMenuItem"
        Me.NewSliceLayoutToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.NewSliceLayoutToolStripMenuItem.Text = "New Slice Layout"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(259, 6)
        '
        'SaveSliceLayoutToolStripMenuItem3
        '
        Me.SaveSliceLayoutToolStripMenuItem3.Image = My.Resources.Resources.page_save
        Me.SaveSliceLayoutToolStripMenuItem3.Name = "SaveSliceLayoutToolStripMenuItem3"
        Me.SaveSliceLayoutToolStripMenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveSliceLayoutToolStripMenuItem3.Size = New System.Drawing.Size(262, 22)
        Me.SaveSliceLayoutToolStripMenuItem3.Text = "Save Slice Layout"
        '
        'SaveSliceLayoutAsToolStripMenuItem
        '
        Me.SaveSliceLayoutAsToolStripMenuItem.Name = "SaveSliceLayoutAsToolStripMenuItem"
        Me.SaveSliceLayoutAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveSliceLayoutAsToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.SaveSliceLayoutAsToolStripMenuItem.Text = "Save Slice Layout As..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(259, 6)
        '
        'ExportSlicesToolStripMenuItem3
        '
        Me.ExportSlicesToolStripMenuItem3.Image = My.Resources.Resources.images
        Me.ExportSlicesToolStripMenuItem3.Name = "ExportSlicesToolStripMenuItem3"
        Me.ExportSlicesToolStripMenuItem3.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ExportSlicesToolStripMenuItem3.Size = New System.Drawing.Size(262, 22)
        Me.ExportSlicesToolStripMenuItem3.Text = "Export Slices"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(259, 6)
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(262, 22)
        Me.ExitToolStripMenuItem2.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserGuideToolStripMenuItem, Me.WebSlicerWEBSITEToolStripMenuItem, Me.ToolStripMenuItem12, Me.AboutWebSlicerToolStripMenuItem, Me.DebugWindowToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'UserGuideToolStripMenuItem
        '
        Me.UserGuideToolStripMenuItem.Name = "UserGuideToolStripMenuItem"
        Me.UserGuideToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.UserGuideToolStripMenuItem.Text = "User Guide"
        '
        'WebSlicerWEBSITEToolStripMenuItem
        '
        Me.WebSlicerWEBSITEToolStripMenuItem.Name = "WebSlicerWEBSITEToolStripMenuItem"
        Me.WebSlicerWEBSITEToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.WebSlicerWEBSITEToolStripMenuItem.Text = "Web Slicer website"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(175, 6)
        '
        'AboutWebSlicerToolStripMenuItem
        '
        Me.AboutWebSlicerToolStripMenuItem.Name = "AboutWebSlicerToolStripMenuItem"
        Me.AboutWebSlicerToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AboutWebSlicerToolStripMenuItem.Text = "About Web Slicer"
        '
        'DebugWindowToolStripMenuItem
        '
        Me.DebugWindowToolStripMenuItem.Name = "DebugWindowToolStripMenuItem"
        Me.DebugWindowToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DebugWindowToolStripMenuItem.Text = "Debug Window"
        Me.DebugWindowToolStripMenuItem.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.FileToolStripMenuItem.Text = " File"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.CausesValidation = False
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(24, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 545)
        Me.Panel1.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.transgrid
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1, 1)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'OpenSliceLayoutToolStripMenuItem
        '
        Me.OpenSliceLayoutToolStripMenuItem.Name = "OpenSliceLayoutToolStripMenuItem"
        Me.OpenSliceLayoutToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OpenSliceLayoutToolStripMenuItem.Text = "Open Slice Layout"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(166, 6)
        '
        'SaveSliceLayoutToolStripMenuItem
        '
        Me.SaveSliceLayoutToolStripMenuItem.Name = "SaveSliceLayoutToolStripMenuItem"
        Me.SaveSliceLayoutToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SaveSliceLayoutToolStripMenuItem.Text = "Save Slice Layout"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(166, 6)
        '
        'ExportSlicesToolStripMenuItem
        '
        Me.ExportSlicesToolStripMenuItem.Name = "ExportSlicesToolStripMenuItem"
        Me.ExportSlicesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ExportSlicesToolStripMenuItem.Text = "Export Slices"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'OpenImageToolStripMenuItem1
        '
        Me.OpenImageToolStripMenuItem1.Name = "OpenImageToolStripMenuItem1"
        Me.OpenImageToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.OpenImageToolStripMenuItem1.Text = "Open Image"
        '
        'OpenSliceLayoutToolStripMenuItem1
        '
        Me.OpenSliceLayoutToolStripMenuItem1.Name = "OpenSliceLayoutToolStripMenuItem1"
        Me.OpenSliceLayoutToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.OpenSliceLayoutToolStripMenuItem1.Text = "Open Slice Layout"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(166, 6)
        '
        'SaveSliceLayoutToolStripMenuItem1
        '
        Me.SaveSliceLayoutToolStripMenuItem1.Name = "SaveSliceLayoutToolStripMenuItem1"
        Me.SaveSliceLayoutToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.SaveSliceLayoutToolStripMenuItem1.Text = "Save Slice Layout"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(166, 6)
        '
        'ExportSlicesToolStripMenuItem1
        '
        Me.ExportSlicesToolStripMenuItem1.Name = "ExportSlicesToolStripMenuItem1"
        Me.ExportSlicesToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ExportSlicesToolStripMenuItem1.Text = "Export Slices"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(166, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem2.Text = "File"
        '
        'OpenSliceLayoutToolStripMenuItem2
        '
        Me.OpenSliceLayoutToolStripMenuItem2.Name = "OpenSliceLayoutToolStripMenuItem2"
        Me.OpenSliceLayoutToolStripMenuItem2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenSliceLayoutToolStripMenuItem2.Size = New System.Drawing.Size(244, 22)
        Me.OpenSliceLayoutToolStripMenuItem2.Text = "Open Slice Layout"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(166, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(166, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(166, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Supported Image Formats|*.jpg;*.jpeg;*.gif;*.bmp;*.tif;*.psd;*.png;|Jpeg Images|*" & _
            ".jpg;*.jpeg|GIF Images|*.gif|PNG Images|*.png|Photoshop Documents|*.psd|TIF Image" & _
            "s|*.tif"
        Me.OpenFileDialog1.Title = "Select image file to open"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "slice"
        Me.SaveFileDialog1.Filter = "Web Slicer Layout (*.slice)|*.slice"
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        Me.SaveFileDialog1.Title = "Save slice layout"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenImage, Me.btnOpenSliceLayout, Me.ToolStripSeparator1, Me.btnSaveLayout, Me.btnExportSlices, Me.ToolStripSeparator2, Me.btnZoomReset, Me.ToolStripSeparator3, Me.mnuZoomIn, Me.txtZoomFactor, Me.mnuZoomOut})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(988, 25)
        Me.ToolStrip2.TabIndex = 11
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnOpenImage
        '
        Me.btnOpenImage.Image = My.Resources.Resources.folder_image
        Me.btnOpenImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpenImage.Name = "btnOpenImage"
        Me.btnOpenImage.Size = New System.Drawing.Size(92, 22)
        Me.btnOpenImage.Text = "Open Image"
        '
        'btnOpenSliceLayout
        '
        Me.btnOpenSliceLayout.Image = My.Resources.Resources.layers
        Me.btnOpenSliceLayout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpenSliceLayout.Name = "btnOpenSliceLayout"
        Me.btnOpenSliceLayout.Size = New System.Drawing.Size(124, 22)
        Me.btnOpenSliceLayout.Text = "Open Slice Layout"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Image = My.Resources.Resources.page_save
        Me.btnSaveLayout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(120, 22)
        Me.btnSaveLayout.Text = "Save Slice Layout"
        '
        'btnExportSlices
        '
        Me.btnExportSlices.Image = My.Resources.Resources.images
        Me.btnExportSlices.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportSlices.Name = "btnExportSlices"
        Me.btnExportSlices.Size = New System.Drawing.Size(97, 22)
        Me.btnExportSlices.Text = "Export Slices"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnZoomReset
        '
        Me.btnZoomReset.Image = My.Resources.Resources.Search
        Me.btnZoomReset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnZoomReset.Name = "btnZoomReset"
        Me.btnZoomReset.Size = New System.Drawing.Size(89, 22)
        Me.btnZoomReset.Text = "Reset Zoom"
        Me.btnZoomReset.ToolTipText = "Reset Zoom"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'mnuZoomIn
        '
        Me.mnuZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZoomIn.Image = My.Resources.Resources.Search_Add
        Me.mnuZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuZoomIn.Name = "mnuZoomIn"
        Me.mnuZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.mnuZoomIn.Text = "Zoom In"
        '
        'txtZoomFactor
        '
        Me.txtZoomFactor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZoomFactor.Name = "txtZoomFactor"
        Me.txtZoomFactor.Size = New System.Drawing.Size(40, 25)
        Me.txtZoomFactor.Text = "100%"
        Me.txtZoomFactor.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mnuZoomOut
        '
        Me.mnuZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZoomOut.Image = My.Resources.Resources.Search_Del
        Me.mnuZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuZoomOut.Name = "mnuZoomOut"
        Me.mnuZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.mnuZoomOut.Text = "Zoom Out"
        '
        'timerSliceState
        '
        Me.timerSliceState.Enabled = True
        Me.timerSliceState.Interval = 1000
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select the folder you want to export your slices to."
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Web Slicer Layout (*.slice)|*.slice"
        Me.OpenFileDialog2.Title = "Select slice layout file to open"
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite4.Location = New System.Drawing.Point(0, 616)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(988, 0)
        Me.DockSite4.TabIndex = 15
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite1.Location = New System.Drawing.Point(24, 49)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 545)
        Me.DockSite1.TabIndex = 12
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Controls.Add(Me.wndSliceProperties)
        Me.DockSite2.Controls.Add(Me.wndMagnifier)
        Me.DockSite2.Controls.Add(Me.wndSliceLayout)
        Me.DockSite2.Controls.Add(Me.Bar1)
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.wndMagnifier, 215, 182), New DevComponents.DotNetBar.DocumentBarContainer(Me.wndSliceProperties, 215, 178), New DevComponents.DotNetBar.DocumentBarContainer(Me.wndSliceLayout, 215, 179)}, DevComponents.DotNetBar.eOrientation.Vertical), New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 216, 545)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite2.Location = New System.Drawing.Point(551, 49)
        Me.DockSite2.MinimumSize = New System.Drawing.Size(220, 0)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(437, 545)
        Me.DockSite2.TabIndex = 13
        Me.DockSite2.TabStop = False
        '
        'wndSliceProperties
        '
        Me.wndSliceProperties.AccessibleDescription = "DotNetBar Bar (wndSliceProperties)"
        Me.wndSliceProperties.AccessibleName = "DotNetBar Bar"
        Me.wndSliceProperties.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.wndSliceProperties.AutoSyncBarCaption = True
        Me.wndSliceProperties.CloseSingleTab = True
        Me.wndSliceProperties.Controls.Add(Me.PanelDockContainer2)
        Me.wndSliceProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wndSliceProperties.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.wndSliceProperties.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem2})
        Me.wndSliceProperties.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.wndSliceProperties.Location = New System.Drawing.Point(3, 185)
        Me.wndSliceProperties.Name = "wndSliceProperties"
        Me.wndSliceProperties.Size = New System.Drawing.Size(215, 178)
        Me.wndSliceProperties.Stretch = True
        Me.wndSliceProperties.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.wndSliceProperties.TabIndex = 1
        Me.wndSliceProperties.TabStop = False
        Me.wndSliceProperties.Text = "DockContainerItem2"
        '
        'PanelDockContainer2
        '
        Me.PanelDockContainer2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelDockContainer2.Controls.Add(Me.WndSliceProperties1)
        Me.PanelDockContainer2.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer2.Name = "PanelDockContainer2"
        Me.PanelDockContainer2.Size = New System.Drawing.Size(209, 152)
        Me.PanelDockContainer2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer2.Style.GradientAngle = 90
        Me.PanelDockContainer2.TabIndex = 0
        '
        'DockContainerItem2
        '
        Me.DockContainerItem2.Control = Me.PanelDockContainer2
        Me.DockContainerItem2.Name = "DockContainerItem2"
        Me.DockContainerItem2.Text = "DockContainerItem2"
        '
        'wndMagnifier
        '
        Me.wndMagnifier.AccessibleDescription = "DotNetBar Bar (wndMagnifier)"
        Me.wndMagnifier.AccessibleName = "DotNetBar Bar"
        Me.wndMagnifier.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.wndMagnifier.AutoSyncBarCaption = True
        Me.wndMagnifier.CloseSingleTab = True
        Me.wndMagnifier.Controls.Add(Me.PanelDockContainer1)
        Me.wndMagnifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wndMagnifier.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.wndMagnifier.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1})
        Me.wndMagnifier.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.wndMagnifier.Location = New System.Drawing.Point(3, 0)
        Me.wndMagnifier.Name = "wndMagnifier"
        Me.wndMagnifier.Size = New System.Drawing.Size(215, 182)
        Me.wndMagnifier.Stretch = True
        Me.wndMagnifier.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.wndMagnifier.TabIndex = 0
        Me.wndMagnifier.TabStop = False
        Me.wndMagnifier.Text = "DockContainerItem1"
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelDockContainer1.Controls.Add(Me.WndMagnifier1)
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(209, 156)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Control = Me.PanelDockContainer1
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "DockContainerItem1"
        '
        'wndSliceLayout
        '
        Me.wndSliceLayout.AccessibleDescription = "DotNetBar Bar (wndSliceLayout)"
        Me.wndSliceLayout.AccessibleName = "DotNetBar Bar"
        Me.wndSliceLayout.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.wndSliceLayout.AutoSyncBarCaption = True
        Me.wndSliceLayout.CloseSingleTab = True
        Me.wndSliceLayout.Controls.Add(Me.PanelDockContainer3)
        Me.wndSliceLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wndSliceLayout.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.wndSliceLayout.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem3})
        Me.wndSliceLayout.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.wndSliceLayout.Location = New System.Drawing.Point(3, 366)
        Me.wndSliceLayout.Name = "wndSliceLayout"
        Me.wndSliceLayout.Size = New System.Drawing.Size(215, 179)
        Me.wndSliceLayout.Stretch = True
        Me.wndSliceLayout.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.wndSliceLayout.TabIndex = 2
        Me.wndSliceLayout.TabStop = False
        Me.wndSliceLayout.Text = "DockContainerItem3"
        '
        'PanelDockContainer3
        '
        Me.PanelDockContainer3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelDockContainer3.Controls.Add(Me.WndSliceLayout1)
        Me.PanelDockContainer3.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer3.Name = "PanelDockContainer3"
        Me.PanelDockContainer3.Size = New System.Drawing.Size(209, 153)
        Me.PanelDockContainer3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer3.Style.GradientAngle = 90
        Me.PanelDockContainer3.TabIndex = 0
        '
        'DockContainerItem3
        '
        Me.DockContainerItem3.Control = Me.PanelDockContainer3
        Me.DockContainerItem3.Name = "DockContainerItem3"
        Me.DockContainerItem3.Text = "DockContainerItem3"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AutoSyncBarCaption = True
        Me.Bar1.CloseSingleTab = True
        Me.Bar1.Controls.Add(Me.PanelDockContainer4)
        Me.Bar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem4})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(221, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(216, 545)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "DockContainerItem4"
        '
        'PanelDockContainer4
        '
        Me.PanelDockContainer4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelDockContainer4.Controls.Add(Me.SuperGridControl1)
        Me.PanelDockContainer4.Controls.Add(Me.ExpandableSplitter1)
        Me.PanelDockContainer4.Controls.Add(Me.imageProcessor)
        Me.PanelDockContainer4.Location = New System.Drawing.Point(3, 23)
        Me.PanelDockContainer4.Name = "PanelDockContainer4"
        Me.PanelDockContainer4.Size = New System.Drawing.Size(210, 519)
        Me.PanelDockContainer4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer4.Style.GradientAngle = 90
        Me.PanelDockContainer4.TabIndex = 0
        '
        'SuperGridControl1
        '
        Me.SuperGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperGridControl1.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.SuperGridControl1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.SuperGridControl1.Location = New System.Drawing.Point(0, 165)
        Me.SuperGridControl1.Name = "SuperGridControl1"
        Me.SuperGridControl1.PrimaryGrid.CellDragBehavior = DevComponents.DotNetBar.SuperGrid.CellDragBehavior.None
        Me.SuperGridControl1.PrimaryGrid.ColumnHeader.AllowSelection = False
        Me.SuperGridControl1.PrimaryGrid.ColumnHeader.ShowFilterToolTips = False
        Me.SuperGridControl1.PrimaryGrid.ColumnHeaderClickBehavior = DevComponents.DotNetBar.SuperGrid.ColumnHeaderClickBehavior.None
        GridColumn1.EditorType = GetType(DevComponents.DotNetBar.SuperGrid.GridCheckBoxXEditControl)
        GridColumn1.Name = "Visible"
        GridColumn1.ResizeMode = DevComponents.DotNetBar.SuperGrid.ColumnResizeMode.None
        GridColumn1.Width = 30
        GridColumn2.AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.Fill
        GridColumn2.Name = "Layer Title"
        GridColumn2.ReadOnly = True
        GridColumn3.EditorType = GetType(DevComponents.DotNetBar.SuperGrid.GridImageEditControl)
        GridColumn3.Name = "Preview"
        GridColumn3.ReadOnly = True
        GridColumn3.ResizeMode = DevComponents.DotNetBar.SuperGrid.ColumnResizeMode.None
        GridColumn3.Width = 50
        Me.SuperGridControl1.PrimaryGrid.Columns.Add(GridColumn1)
        Me.SuperGridControl1.PrimaryGrid.Columns.Add(GridColumn2)
        Me.SuperGridControl1.PrimaryGrid.Columns.Add(GridColumn3)
        Me.SuperGridControl1.PrimaryGrid.DefaultRowHeight = 40
        Me.SuperGridControl1.PrimaryGrid.EnterKeySelectsNextRow = False
        Me.SuperGridControl1.PrimaryGrid.ExpandButtonType = DevComponents.DotNetBar.SuperGrid.ExpandButtonType.Crosslines
        Me.SuperGridControl1.PrimaryGrid.Filter.AllowSelection = False
        Me.SuperGridControl1.PrimaryGrid.GridLines = DevComponents.DotNetBar.SuperGrid.GridLines.Horizontal
        Me.SuperGridControl1.PrimaryGrid.GroupByRow.AllowSelection = False
        Me.SuperGridControl1.PrimaryGrid.GroupByRow.AllowUserSort = False
        Me.SuperGridControl1.PrimaryGrid.GroupByRow.RemoveGroupOnDoubleClick = False
        Me.SuperGridControl1.PrimaryGrid.GroupByRow.RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.Visible
        Me.SuperGridControl1.PrimaryGrid.IndentGroups = False
        Me.SuperGridControl1.PrimaryGrid.KeepRowsSorted = False
        Me.SuperGridControl1.PrimaryGrid.MultiSelect = False
        Me.SuperGridControl1.PrimaryGrid.NoRowsText = "No layered file selected"
        Me.SuperGridControl1.PrimaryGrid.RowHeaderWidth = 0
        Me.SuperGridControl1.PrimaryGrid.ShowRowHeaders = False
        Me.SuperGridControl1.PrimaryGrid.ShowTreeButton = False
        Me.SuperGridControl1.Size = New System.Drawing.Size(210, 354)
        Me.SuperGridControl1.TabIndex = 5
        Me.SuperGridControl1.Text = "SuperGridControl1"
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(0, 159)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(210, 6)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Mozilla
        Me.ExpandableSplitter1.TabIndex = 3
        Me.ExpandableSplitter1.TabStop = False
        '
        'imageProcessor
        '
        Me.imageProcessor.Dock = System.Windows.Forms.DockStyle.Top
        Me.imageProcessor.Enabled = True
        Me.imageProcessor.Location = New System.Drawing.Point(0, 0)
        Me.imageProcessor.Name = "imageProcessor"
        Me.imageProcessor.OcxState = CType(resources.GetObject("imageProcessor.OcxState"), System.Windows.Forms.AxHost.State)
        Me.imageProcessor.Size = New System.Drawing.Size(210, 159)
        Me.imageProcessor.LicenseKey = "YOUR-IMAGEVIEWER-LICENSE-KEY"
        Me.imageProcessor.TabIndex = 2
        '
        'DockContainerItem4
        '
        Me.DockContainerItem4.Control = Me.PanelDockContainer4
        Me.DockContainerItem4.Name = "DockContainerItem4"
        Me.DockContainerItem4.Text = "DockContainerItem4"
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 616)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(988, 0)
        Me.DockSite8.TabIndex = 19
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 616)
        Me.DockSite5.TabIndex = 16
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(988, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 616)
        Me.DockSite6.TabIndex = 17
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(988, 0)
        Me.DockSite7.TabIndex = 18
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(988, 0)
        Me.DockSite3.TabIndex = 14
        Me.DockSite3.TabStop = False
        '
        'WndSliceProperties1
        '
        Me.WndSliceProperties1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WndSliceProperties1.Location = New System.Drawing.Point(0, 0)
        Me.WndSliceProperties1.Name = "WndSliceProperties1"
        Me.WndSliceProperties1.Size = New System.Drawing.Size(209, 152)
        Me.WndSliceProperties1.TabIndex = 0
        '
        'WndMagnifier1
        '
        Me.WndMagnifier1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WndMagnifier1.Location = New System.Drawing.Point(0, 0)
        Me.WndMagnifier1.MinimumSize = New System.Drawing.Size(200, 150)
        Me.WndMagnifier1.Name = "WndMagnifier1"
        Me.WndMagnifier1.Size = New System.Drawing.Size(209, 156)
        Me.WndMagnifier1.TabIndex = 0
        '
        'WndSliceLayout1
        '
        Me.WndSliceLayout1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WndSliceLayout1.Location = New System.Drawing.Point(0, 0)
        Me.WndSliceLayout1.Name = "WndSliceLayout1"
        Me.WndSliceLayout1.Size = New System.Drawing.Size(209, 153)
        Me.WndSliceLayout1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(988, 616)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "Form1"
        Me.Text = "Web Slicer"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.DockSite2.ResumeLayout(False)
        CType(Me.wndSliceProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wndSliceProperties.ResumeLayout(False)
        Me.PanelDockContainer2.ResumeLayout(False)
        CType(Me.wndMagnifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wndMagnifier.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        CType(Me.wndSliceLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wndSliceLayout.ResumeLayout(False)
        Me.PanelDockContainer3.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer4.ResumeLayout(False)
        CType(Me.imageProcessor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenSliceLayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSliceLayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportSlicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenImageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSliceLayoutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSliceLayoutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportSlicesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSliceLayoutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenImageToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSliceLayoutToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSliceLayoutToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportSlicesToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutWebSlicerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPointer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNewSlice As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpenImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOpenSliceLayout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSaveLayout As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExportSlices As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebSlicerWEBSITEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDuplicateSlice As System.Windows.Forms.ToolStripButton
    Friend WithEvents timerSliceState As System.Windows.Forms.Timer
    Friend WithEvents NewSliceLayoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DebugWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveSliceLayoutAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGridLayout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnZoomReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtZoomFactor As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents DockSite4 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite2 As DevComponents.DotNetBar.DockSite
    Friend WithEvents wndSliceProperties As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer2 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem2 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents wndMagnifier As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer1 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockSite3 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite5 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite6 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite7 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents WndSliceProperties1 As WebSlicer.wndSliceProperties
    Friend WithEvents WndMagnifier1 As WebSlicer.wndMagnifier
    Friend WithEvents wndSliceLayout As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer3 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents WndSliceLayout1 As WebSlicer.wndSliceLayout
    Friend WithEvents DockContainerItem3 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer4 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem4 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents imageProcessor As AxSCRIBBLELib.AxImageViewer
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents SuperGridControl1 As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents statActiveRect As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
