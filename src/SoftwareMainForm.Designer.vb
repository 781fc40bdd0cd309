Partial Class SoftwareMainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoftwareMainForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JpegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SvgFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BmpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiffFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExifFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IcoFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.VisitGarretorcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitGarretornetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitGarretororgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitWelrenorcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AboutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBoxButton = New System.Windows.Forms.Button()
        Me.FillColorButton = New System.Windows.Forms.Button()
        Me.LineStyleButton = New System.Windows.Forms.Button()
        Me.AddConnectionPortsButton = New System.Windows.Forms.Button()
        Me.DeactivateActiveToolButton = New System.Windows.Forms.Button()
        Me.RotateRightButton = New System.Windows.Forms.Button()
        Me.RedoButton = New System.Windows.Forms.Button()
        Me.UndoButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.RotateLeftButton = New System.Windows.Forms.Button()
        Me.ZoomToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ZoominToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ZoomOutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ZoomResetToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PanToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanelLeft = New System.Windows.Forms.FlowLayoutPanel()
        Me.ConnectorsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.LineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DirectlineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OrthogonalLineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PolyLineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SplineCurveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BezierCurveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CommandsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SameHeightToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SameWidthToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SameSizeToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GridOptionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.RulerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GridToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DotToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SnapToGridToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NoGridToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PortraitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.LandscapeToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EnableLineBridgingStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EnabledBridgeSqToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EnableGapBridgelineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ZoomToolStrip.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanelLeft.SuspendLayout()
        Me.ConnectorsToolStrip.SuspendLayout()
        Me.CommandsToolStrip.SuspendLayout()
        Me.GridOptionsToolStrip.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.ToolsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(779, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PageSizeToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(143, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveAsToolStripMenuItem.Text = "&Save As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(143, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'PageSizeToolStripMenuItem
        '
        Me.PageSizeToolStripMenuItem.Name = "PageSizeToolStripMenuItem"
        Me.PageSizeToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.PageSizeToolStripMenuItem.Text = "Page Size"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(143, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = CType(resources.GetObject("UndoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UndoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = CType(resources.GetObject("RedoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RedoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(161, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(161, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.ZoomToolbarToolStripMenuItem, Me.GridOptionsToolStripMenuItem, Me.ConnectionsToolStripMenuItem, Me.CommandsToolStripMenuItem, Me.AdvancedPropertiesToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ToolBarToolStripMenuItem.Text = "&File Toolbar"
        '
        'ZoomToolbarToolStripMenuItem
        '
        Me.ZoomToolbarToolStripMenuItem.Checked = True
        Me.ZoomToolbarToolStripMenuItem.CheckOnClick = True
        Me.ZoomToolbarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ZoomToolbarToolStripMenuItem.Name = "ZoomToolbarToolStripMenuItem"
        Me.ZoomToolbarToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ZoomToolbarToolStripMenuItem.Text = "&Zoom Toolbar"
        '
        'GridOptionsToolStripMenuItem
        '
        Me.GridOptionsToolStripMenuItem.Checked = True
        Me.GridOptionsToolStripMenuItem.CheckOnClick = True
        Me.GridOptionsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GridOptionsToolStripMenuItem.Name = "GridOptionsToolStripMenuItem"
        Me.GridOptionsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.GridOptionsToolStripMenuItem.Text = "&Grid Options"
        '
        'ConnectionsToolStripMenuItem
        '
        Me.ConnectionsToolStripMenuItem.Checked = True
        Me.ConnectionsToolStripMenuItem.CheckOnClick = True
        Me.ConnectionsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ConnectionsToolStripMenuItem.Name = "ConnectionsToolStripMenuItem"
        Me.ConnectionsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ConnectionsToolStripMenuItem.Text = "&Connectors"
        '
        'CommandsToolStripMenuItem
        '
        Me.CommandsToolStripMenuItem.Checked = True
        Me.CommandsToolStripMenuItem.CheckOnClick = True
        Me.CommandsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CommandsToolStripMenuItem.Name = "CommandsToolStripMenuItem"
        Me.CommandsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CommandsToolStripMenuItem.Text = "&Commands"
        '
        'AdvancedPropertiesToolStripMenuItem
        '
        Me.AdvancedPropertiesToolStripMenuItem.CheckOnClick = True
        Me.AdvancedPropertiesToolStripMenuItem.Name = "AdvancedPropertiesToolStripMenuItem"
        Me.AdvancedPropertiesToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AdvancedPropertiesToolStripMenuItem.Text = "&Hide Advanced Properties"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(46, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JpegToolStripMenuItem, Me.GifToolStripMenuItem, Me.PngToolStripMenuItem, Me.SvgFileToolStripMenuItem, Me.BmpFileToolStripMenuItem, Me.TiffFileToolStripMenuItem, Me.ExifFileToolStripMenuItem, Me.IcoFileToolStripMenuItem})
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.Export
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ExportToolStripMenuItem.Text = "&Export Diagram"
        '
        'JpegToolStripMenuItem
        '
        Me.JpegToolStripMenuItem.Name = "JpegToolStripMenuItem"
        Me.JpegToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.JpegToolStripMenuItem.Text = ".jpeg file"
        '
        'GifToolStripMenuItem
        '
        Me.GifToolStripMenuItem.Name = "GifToolStripMenuItem"
        Me.GifToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.GifToolStripMenuItem.Text = ".gif file"
        '
        'PngToolStripMenuItem
        '
        Me.PngToolStripMenuItem.Name = "PngToolStripMenuItem"
        Me.PngToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PngToolStripMenuItem.Text = ".png file"
        '
        'SvgFileToolStripMenuItem
        '
        Me.SvgFileToolStripMenuItem.Name = "SvgFileToolStripMenuItem"
        Me.SvgFileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SvgFileToolStripMenuItem.Text = ".svg file"
        '
        'BmpFileToolStripMenuItem
        '
        Me.BmpFileToolStripMenuItem.Name = "BmpFileToolStripMenuItem"
        Me.BmpFileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.BmpFileToolStripMenuItem.Text = ".bmp file"
        '
        'TiffFileToolStripMenuItem
        '
        Me.TiffFileToolStripMenuItem.Name = "TiffFileToolStripMenuItem"
        Me.TiffFileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.TiffFileToolStripMenuItem.Text = ".tiff file"
        '
        'ExifFileToolStripMenuItem
        '
        Me.ExifFileToolStripMenuItem.Name = "ExifFileToolStripMenuItem"
        Me.ExifFileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ExifFileToolStripMenuItem.Text = ".exif file"
        '
        'IcoFileToolStripMenuItem
        '
        Me.IcoFileToolStripMenuItem.Name = "IcoFileToolStripMenuItem"
        Me.IcoFileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.IcoFileToolStripMenuItem.Text = ".ico file"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndexToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ToolStripSeparator8, Me.VisitGarretorcomToolStripMenuItem, Me.VisitGarretornetToolStripMenuItem, Me.VisitGarretororgToolStripMenuItem, Me.VisitWelrenorcomToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.IndexToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(263, 6)
        '
        'VisitGarretorcomToolStripMenuItem
        '
        Me.VisitGarretorcomToolStripMenuItem.Name = "VisitGarretorcomToolStripMenuItem"
        Me.VisitGarretorcomToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.VisitGarretorcomToolStripMenuItem.Text = "Visit Garretor.com"
        '
        'VisitGarretornetToolStripMenuItem
        '
        Me.VisitGarretornetToolStripMenuItem.Name = "VisitGarretornetToolStripMenuItem"
        Me.VisitGarretornetToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.VisitGarretornetToolStripMenuItem.Text = "Visit Garretor.net"
        '
        'VisitGarretororgToolStripMenuItem
        '
        Me.VisitGarretororgToolStripMenuItem.Name = "VisitGarretororgToolStripMenuItem"
        Me.VisitGarretororgToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.VisitGarretororgToolStripMenuItem.Text = "Visit Garretor.org"
        '
        'VisitWelrenorcomToolStripMenuItem
        '
        Me.VisitWelrenorcomToolStripMenuItem.Name = "VisitWelrenorcomToolStripMenuItem"
        Me.VisitWelrenorcomToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.VisitWelrenorcomToolStripMenuItem.Text = "Visit Thermalcalc.example"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton, Me.AboutToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(133, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = My.Resources.Resources.Form_06
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = My.Resources.Resources.Save_01_WF
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = My.Resources.Resources.Help
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        '
        'AboutToolStripButton
        '
        Me.AboutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutToolStripButton.Image = My.Resources.Resources.Product_Box_With_Disc
        Me.AboutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutToolStripButton.Name = "AboutToolStripButton"
        Me.AboutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AboutToolStripButton.Text = "About this software"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 545)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(779, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel.Text = "Quick P&&ID"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "-"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel4.Text = "-"
        '
        'TextBoxButton
        '
        Me.TextBoxButton.Image = My.Resources.Resources.Text_Edit
        Me.TextBoxButton.Location = New System.Drawing.Point(3, 3)
        Me.TextBoxButton.Name = "TextBoxButton"
        Me.TextBoxButton.Size = New System.Drawing.Size(40, 40)
        Me.TextBoxButton.TabIndex = 7
        Me.ToolTip.SetToolTip(Me.TextBoxButton, "Text box")
        Me.TextBoxButton.UseVisualStyleBackColor = True
        '
        'FillColorButton
        '
        Me.FillColorButton.Image = My.Resources.Resources.Paint_bucket_WF
        Me.FillColorButton.Location = New System.Drawing.Point(3, 49)
        Me.FillColorButton.Name = "FillColorButton"
        Me.FillColorButton.Size = New System.Drawing.Size(40, 40)
        Me.FillColorButton.TabIndex = 4
        Me.FillColorButton.Text = "  "
        Me.ToolTip.SetToolTip(Me.FillColorButton, "Fill Color")
        Me.FillColorButton.UseVisualStyleBackColor = True
        '
        'LineStyleButton
        '
        Me.LineStyleButton.Image = My.Resources.Resources.Brush_01
        Me.LineStyleButton.Location = New System.Drawing.Point(3, 95)
        Me.LineStyleButton.Name = "LineStyleButton"
        Me.LineStyleButton.Size = New System.Drawing.Size(40, 40)
        Me.LineStyleButton.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.LineStyleButton, "Line Color")
        Me.LineStyleButton.UseVisualStyleBackColor = True
        '
        'AddConnectionPortsButton
        '
        Me.AddConnectionPortsButton.Image = My.Resources.Resources.Connection_port
        Me.AddConnectionPortsButton.Location = New System.Drawing.Point(3, 141)
        Me.AddConnectionPortsButton.Name = "AddConnectionPortsButton"
        Me.AddConnectionPortsButton.Size = New System.Drawing.Size(40, 40)
        Me.AddConnectionPortsButton.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.AddConnectionPortsButton, "Add Connection Ports")
        Me.AddConnectionPortsButton.UseVisualStyleBackColor = True
        '
        'DeactivateActiveToolButton
        '
        Me.DeactivateActiveToolButton.Image = My.Resources.Resources.Shape_Square_2_WF
        Me.DeactivateActiveToolButton.Location = New System.Drawing.Point(3, 187)
        Me.DeactivateActiveToolButton.Name = "DeactivateActiveToolButton"
        Me.DeactivateActiveToolButton.Size = New System.Drawing.Size(40, 40)
        Me.DeactivateActiveToolButton.TabIndex = 1
        Me.DeactivateActiveToolButton.Text = "X"
        Me.ToolTip.SetToolTip(Me.DeactivateActiveToolButton, "Deactivate any active tool")
        Me.DeactivateActiveToolButton.UseVisualStyleBackColor = True
        '
        'RotateRightButton
        '
        Me.RotateRightButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.RotateRightButton.Image = My.Resources.Resources.rotate_right
        Me.RotateRightButton.Location = New System.Drawing.Point(3, 279)
        Me.RotateRightButton.Name = "RotateRightButton"
        Me.RotateRightButton.Size = New System.Drawing.Size(40, 40)
        Me.RotateRightButton.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.RotateRightButton, "Rotate selected shape right")
        Me.RotateRightButton.UseVisualStyleBackColor = True
        '
        'RedoButton
        '
        Me.RedoButton.Image = My.Resources.Resources.Redo
        Me.RedoButton.Location = New System.Drawing.Point(3, 325)
        Me.RedoButton.Name = "RedoButton"
        Me.RedoButton.Size = New System.Drawing.Size(40, 40)
        Me.RedoButton.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.RedoButton, "Redo")
        Me.RedoButton.UseVisualStyleBackColor = True
        '
        'UndoButton
        '
        Me.UndoButton.Image = My.Resources.Resources.Undo
        Me.UndoButton.Location = New System.Drawing.Point(3, 371)
        Me.UndoButton.Name = "UndoButton"
        Me.UndoButton.Size = New System.Drawing.Size(40, 40)
        Me.UndoButton.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.UndoButton, "Undo")
        Me.UndoButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExitButton.Image = CType(resources.GetObject("ExitButton.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(3, 417)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(40, 40)
        Me.ExitButton.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.ExitButton, "Exit")
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'RotateLeftButton
        '
        Me.RotateLeftButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.RotateLeftButton.Image = My.Resources.Resources.rotate_left
        Me.RotateLeftButton.Location = New System.Drawing.Point(3, 233)
        Me.RotateLeftButton.Name = "RotateLeftButton"
        Me.RotateLeftButton.Size = New System.Drawing.Size(40, 40)
        Me.RotateLeftButton.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.RotateLeftButton, "Rotate selected shape left")
        Me.RotateLeftButton.UseVisualStyleBackColor = True
        '
        'ZoomToolStrip
        '
        Me.ZoomToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ZoomToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoominToolStripButton, Me.ZoomOutToolStripButton, Me.ZoomResetToolStripButton, Me.PanToolStripButton})
        Me.ZoomToolStrip.Location = New System.Drawing.Point(133, 0)
        Me.ZoomToolStrip.Name = "ZoomToolStrip"
        Me.ZoomToolStrip.Size = New System.Drawing.Size(104, 25)
        Me.ZoomToolStrip.TabIndex = 9
        Me.ZoomToolStrip.Text = "ToolStrip1"
        '
        'ZoominToolStripButton
        '
        Me.ZoominToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ZoominToolStripButton.Image = CType(resources.GetObject("ZoominToolStripButton.Image"), System.Drawing.Image)
        Me.ZoominToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoominToolStripButton.Name = "ZoominToolStripButton"
        Me.ZoominToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ZoominToolStripButton.Text = "Zoom in"
        Me.ZoominToolStripButton.ToolTipText = "Zoom in"
        '
        'ZoomOutToolStripButton
        '
        Me.ZoomOutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ZoomOutToolStripButton.Image = CType(resources.GetObject("ZoomOutToolStripButton.Image"), System.Drawing.Image)
        Me.ZoomOutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomOutToolStripButton.Name = "ZoomOutToolStripButton"
        Me.ZoomOutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ZoomOutToolStripButton.Text = "Zoom out"
        Me.ZoomOutToolStripButton.ToolTipText = "Zoom out"
        '
        'ZoomResetToolStripButton
        '
        Me.ZoomResetToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ZoomResetToolStripButton.Image = My.Resources.Resources.Restore_01
        Me.ZoomResetToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomResetToolStripButton.Name = "ZoomResetToolStripButton"
        Me.ZoomResetToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ZoomResetToolStripButton.Text = "Reset"
        Me.ZoomResetToolStripButton.ToolTipText = "Reset"
        '
        'PanToolStripButton
        '
        Me.PanToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PanToolStripButton.Image = My.Resources.Resources.Hand_03
        Me.PanToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PanToolStripButton.Name = "PanToolStripButton"
        Me.PanToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PanToolStripButton.Text = "Pan"
        Me.PanToolStripButton.ToolTipText = "Pan"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.ToolStrip)
        Me.FlowLayoutPanel1.Controls.Add(Me.ZoomToolStrip)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(779, 25)
        Me.FlowLayoutPanel1.TabIndex = 10
        '
        'FlowLayoutPanelLeft
        '
        Me.FlowLayoutPanelLeft.AutoScroll = True
        Me.FlowLayoutPanelLeft.AutoSize = True
        Me.FlowLayoutPanelLeft.Controls.Add(Me.ConnectorsToolStrip)
        Me.FlowLayoutPanelLeft.Controls.Add(Me.CommandsToolStrip)
        Me.FlowLayoutPanelLeft.Controls.Add(Me.GridOptionsToolStrip)
        Me.FlowLayoutPanelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanelLeft.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelLeft.Location = New System.Drawing.Point(0, 49)
        Me.FlowLayoutPanelLeft.Name = "FlowLayoutPanelLeft"
        Me.FlowLayoutPanelLeft.Size = New System.Drawing.Size(74, 496)
        Me.FlowLayoutPanelLeft.TabIndex = 12
        '
        'ConnectorsToolStrip
        '
        Me.ConnectorsToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ConnectorsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ConnectorsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineToolStripButton, Me.DirectlineToolStripButton, Me.OrthogonalLineToolStripButton, Me.PolyLineToolStripButton, Me.SplineCurveToolStripButton, Me.BezierCurveToolStripButton})
        Me.ConnectorsToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ConnectorsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ConnectorsToolStrip.Name = "ConnectorsToolStrip"
        Me.ConnectorsToolStrip.Size = New System.Drawing.Size(37, 245)
        Me.ConnectorsToolStrip.TabIndex = 0
        Me.ConnectorsToolStrip.Text = "Connectors ToolStrip"
        '
        'LineToolStripButton
        '
        Me.LineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LineToolStripButton.Image = My.Resources.Resources.lineconnection
        Me.LineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LineToolStripButton.Name = "LineToolStripButton"
        Me.LineToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.LineToolStripButton.Text = "Line Link"
        '
        'DirectlineToolStripButton
        '
        Me.DirectlineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DirectlineToolStripButton.Image = My.Resources.Resources.directline
        Me.DirectlineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DirectlineToolStripButton.Name = "DirectlineToolStripButton"
        Me.DirectlineToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.DirectlineToolStripButton.Text = "Direct Line Link"
        '
        'OrthogonalLineToolStripButton
        '
        Me.OrthogonalLineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OrthogonalLineToolStripButton.Image = My.Resources.Resources.Orthogonal
        Me.OrthogonalLineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OrthogonalLineToolStripButton.Name = "OrthogonalLineToolStripButton"
        Me.OrthogonalLineToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.OrthogonalLineToolStripButton.Text = "Orthogonal Line Link"
        '
        'PolyLineToolStripButton
        '
        Me.PolyLineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PolyLineToolStripButton.Image = My.Resources.Resources.Polyline
        Me.PolyLineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PolyLineToolStripButton.Name = "PolyLineToolStripButton"
        Me.PolyLineToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.PolyLineToolStripButton.Text = "Poly Line Link"
        '
        'SplineCurveToolStripButton
        '
        Me.SplineCurveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SplineCurveToolStripButton.Image = My.Resources.Resources.SplineCurve
        Me.SplineCurveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SplineCurveToolStripButton.Name = "SplineCurveToolStripButton"
        Me.SplineCurveToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.SplineCurveToolStripButton.Text = "Spline Curve Link"
        '
        'BezierCurveToolStripButton
        '
        Me.BezierCurveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BezierCurveToolStripButton.Image = My.Resources.Resources.Bezier_Connector_WF
        Me.BezierCurveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BezierCurveToolStripButton.Name = "BezierCurveToolStripButton"
        Me.BezierCurveToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.BezierCurveToolStripButton.Text = "Bezier Curve Link"
        '
        'CommandsToolStrip
        '
        Me.CommandsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CommandsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripButton, Me.PasteToolStripButton, Me.CopyToolStripButton, Me.SameHeightToolStripButton, Me.SameWidthToolStripButton, Me.SameSizeToolStripButton})
        Me.CommandsToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.CommandsToolStrip.Location = New System.Drawing.Point(0, 245)
        Me.CommandsToolStrip.Name = "CommandsToolStrip"
        Me.CommandsToolStrip.Size = New System.Drawing.Size(37, 245)
        Me.CommandsToolStrip.TabIndex = 2
        Me.CommandsToolStrip.Text = "Commands ToolStrip"
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = My.Resources.Resources.Cut
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.CutToolStripButton.Text = "Cut"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = My.Resources.Resources.Paste
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.PasteToolStripButton.Text = "PasteToolStripButton"
        Me.PasteToolStripButton.ToolTipText = "Paste"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = My.Resources.Resources.Copy
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.CopyToolStripButton.Text = "CopyToolStripButton"
        Me.CopyToolStripButton.ToolTipText = "Copy"
        '
        'SameHeightToolStripButton
        '
        Me.SameHeightToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SameHeightToolStripButton.Image = CType(resources.GetObject("SameHeightToolStripButton.Image"), System.Drawing.Image)
        Me.SameHeightToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SameHeightToolStripButton.Name = "SameHeightToolStripButton"
        Me.SameHeightToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.SameHeightToolStripButton.Text = "SameHeightToolStripButton"
        Me.SameHeightToolStripButton.ToolTipText = "Same Height"
        '
        'SameWidthToolStripButton
        '
        Me.SameWidthToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SameWidthToolStripButton.Image = My.Resources.Resources.same_width
        Me.SameWidthToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SameWidthToolStripButton.Name = "SameWidthToolStripButton"
        Me.SameWidthToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.SameWidthToolStripButton.Text = "Same Width"
        '
        'SameSizeToolStripButton
        '
        Me.SameSizeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SameSizeToolStripButton.Image = My.Resources.Resources.same_size
        Me.SameSizeToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SameSizeToolStripButton.Name = "SameSizeToolStripButton"
        Me.SameSizeToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.SameSizeToolStripButton.Text = "SameSizeToolStripButton"
        Me.SameSizeToolStripButton.ToolTipText = "Same Size"
        '
        'GridOptionsToolStrip
        '
        Me.GridOptionsToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.GridOptionsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.GridOptionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RulerToolStripButton, Me.GridToolStripButton, Me.DotToolStripButton, Me.SnapToGridToolStripButton, Me.NoGridToolStripButton, Me.PortraitToolStripButton, Me.LandscapeToolStripButton, Me.EnableLineBridgingStripButton, Me.EnabledBridgeSqToolStripButton, Me.EnableGapBridgelineToolStripButton})
        Me.GridOptionsToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.GridOptionsToolStrip.Location = New System.Drawing.Point(37, 0)
        Me.GridOptionsToolStrip.Name = "GridOptionsToolStrip"
        Me.GridOptionsToolStrip.Size = New System.Drawing.Size(37, 401)
        Me.GridOptionsToolStrip.TabIndex = 1
        Me.GridOptionsToolStrip.Text = "Grid options ToolStrip"
        '
        'RulerToolStripButton
        '
        Me.RulerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RulerToolStripButton.Image = My.Resources.Resources.ruler
        Me.RulerToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RulerToolStripButton.Name = "RulerToolStripButton"
        Me.RulerToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.RulerToolStripButton.Text = "ToolStripButton1"
        Me.RulerToolStripButton.ToolTipText = "Show / Hide ruler"
        '
        'GridToolStripButton
        '
        Me.GridToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GridToolStripButton.Image = My.Resources.Resources.grid
        Me.GridToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GridToolStripButton.Name = "GridToolStripButton"
        Me.GridToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.GridToolStripButton.Text = "ToolStripButton2"
        Me.GridToolStripButton.ToolTipText = "Show Grid"
        '
        'DotToolStripButton
        '
        Me.DotToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DotToolStripButton.Image = My.Resources.Resources.dot
        Me.DotToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DotToolStripButton.Name = "DotToolStripButton"
        Me.DotToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.DotToolStripButton.Text = "ToolStripButton2"
        Me.DotToolStripButton.ToolTipText = "Remove Grid"
        '
        'SnapToGridToolStripButton
        '
        Me.SnapToGridToolStripButton.CheckOnClick = True
        Me.SnapToGridToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SnapToGridToolStripButton.Image = My.Resources.Resources.snap_to_grid
        Me.SnapToGridToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SnapToGridToolStripButton.Name = "SnapToGridToolStripButton"
        Me.SnapToGridToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.SnapToGridToolStripButton.Text = "Snap to grid"
        '
        'NoGridToolStripButton
        '
        Me.NoGridToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NoGridToolStripButton.Image = My.Resources.Resources.nogrid
        Me.NoGridToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NoGridToolStripButton.Name = "NoGridToolStripButton"
        Me.NoGridToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.NoGridToolStripButton.Text = "ToolStripButton2"
        Me.NoGridToolStripButton.ToolTipText = "Turn off Gridlines"
        '
        'PortraitToolStripButton
        '
        Me.PortraitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PortraitToolStripButton.Image = My.Resources.Resources.Portrait
        Me.PortraitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PortraitToolStripButton.Name = "PortraitToolStripButton"
        Me.PortraitToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.PortraitToolStripButton.Text = "ToolStripButton2"
        Me.PortraitToolStripButton.ToolTipText = "Portrait view"
        '
        'LandscapeToolStripButton
        '
        Me.LandscapeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LandscapeToolStripButton.Image = My.Resources.Resources.Landscape
        Me.LandscapeToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LandscapeToolStripButton.Name = "LandscapeToolStripButton"
        Me.LandscapeToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.LandscapeToolStripButton.Text = "ToolStripButton2"
        Me.LandscapeToolStripButton.ToolTipText = "Landscape view"
        '
        'EnableLineBridgingStripButton
        '
        Me.EnableLineBridgingStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EnableLineBridgingStripButton.Image = My.Resources.Resources.Astro_Libra__WF
        Me.EnableLineBridgingStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnableLineBridgingStripButton.Name = "EnableLineBridgingStripButton"
        Me.EnableLineBridgingStripButton.Size = New System.Drawing.Size(35, 36)
        Me.EnableLineBridgingStripButton.Text = "ToolStripButton2"
        Me.EnableLineBridgingStripButton.ToolTipText = "Enable/Disable Arc Line Bridging"
        '
        'EnabledBridgeSqToolStripButton
        '
        Me.EnabledBridgeSqToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EnabledBridgeSqToolStripButton.Image = CType(resources.GetObject("EnabledBridgeSqToolStripButton.Image"), System.Drawing.Image)
        Me.EnabledBridgeSqToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnabledBridgeSqToolStripButton.Name = "EnabledBridgeSqToolStripButton"
        Me.EnabledBridgeSqToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.EnabledBridgeSqToolStripButton.Text = "ToolStripButton2"
        Me.EnabledBridgeSqToolStripButton.ToolTipText = "Enable/Disable Square Line Bridging"
        '
        'EnableGapBridgelineToolStripButton
        '
        Me.EnableGapBridgelineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EnableGapBridgelineToolStripButton.Image = CType(resources.GetObject("EnableGapBridgelineToolStripButton.Image"), System.Drawing.Image)
        Me.EnableGapBridgelineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnableGapBridgelineToolStripButton.Name = "EnableGapBridgelineToolStripButton"
        Me.EnableGapBridgelineToolStripButton.Size = New System.Drawing.Size(35, 36)
        Me.EnableGapBridgelineToolStripButton.Text = "ToolStripButton2"
        Me.EnableGapBridgelineToolStripButton.ToolTipText = "Enable/Disable Gap Line Bridging"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoSize = True
        Me.FlowLayoutPanel2.Controls.Add(Me.TextBoxButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.FillColorButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.LineStyleButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.AddConnectionPortsButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.DeactivateActiveToolButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.RotateLeftButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.RotateRightButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.RedoButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.UndoButton)
        Me.FlowLayoutPanel2.Controls.Add(Me.ExitButton)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(733, 49)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(46, 496)
        Me.FlowLayoutPanel2.TabIndex = 14
        '
        'SoftwareMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(779, 567)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.FlowLayoutPanelLeft)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "SoftwareMainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Process & Instrumentation Diagram"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ZoomToolStrip.ResumeLayout(False)
        Me.ZoomToolStrip.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanelLeft.ResumeLayout(False)
        Me.FlowLayoutPanelLeft.PerformLayout()
        Me.ConnectorsToolStrip.ResumeLayout(False)
        Me.ConnectorsToolStrip.PerformLayout()
        Me.CommandsToolStrip.ResumeLayout(False)
        Me.CommandsToolStrip.PerformLayout()
        Me.GridOptionsToolStrip.ResumeLayout(False)
        Me.GridOptionsToolStrip.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
