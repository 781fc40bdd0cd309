<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Binding1 As Syncfusion.Windows.Forms.Diagram.Binding = New Syncfusion.Windows.Forms.Diagram.Binding()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PDF))
        Me.Diagram1 = New Syncfusion.Windows.Forms.Diagram.Controls.Diagram(Me.components)
        Me.Model1 = New Syncfusion.Windows.Forms.Diagram.Model(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PaletteGroupBar1 = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupBar(Me.components)
        Me.VesselsTanksPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.SymbolsInstrumentsPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.BasicShapesPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.CompressorsPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.FlowChartShapesPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.FiltersPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.ValvesPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.ConnectionLinesPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.DryersPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.DriversPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.HeatExchangersPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.TablesPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.PumpsPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.MixersPaletteGroupView = New Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView(Me.components)
        Me.BasicShapesGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.ConnectionLinesGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.CompressorsGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.DriversGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.DryersGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.FiltersGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.FlowChartShapesGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.HeatExchangersGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.MixersGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.PumpsGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.SymbolsInstrumentsGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.TablesGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.ValvesGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.VesselsTanksGroupBarItem = New Syncfusion.Windows.Forms.Tools.GroupBarItem()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.PropertyEditor1 = New Syncfusion.Windows.Forms.Diagram.Controls.PropertyEditor(Me.components)
        Me.OverviewControl1 = New Syncfusion.Windows.Forms.Diagram.Controls.OverviewControl(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.Diagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Model1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PaletteGroupBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaletteGroupBar1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Diagram1
        '
        Me.Diagram1.BackColor = System.Drawing.SystemColors.Control
        Binding1.DefaultConnector = Nothing
        Binding1.DefaultNode = Nothing
        Binding1.Diagram = Me.Diagram1
        Binding1.Id = Nothing
        Binding1.Label = CType(resources.GetObject("Binding1.Label"), System.Collections.Generic.List(Of String))
        Binding1.ParentId = Nothing
        Me.Diagram1.Binding = Binding1
        Me.Diagram1.Controller.Constraint = Syncfusion.Windows.Forms.Diagram.Constraints.ConstraintsAll
        Me.Diagram1.Controller.DefaultConnectorTool = Syncfusion.Windows.Forms.Diagram.ConnectorTool.Polyline
        Me.Diagram1.Controller.PasteOffset = New System.Drawing.SizeF(10.0!, 10.0!)
        Me.Diagram1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Diagram1.EnableTouchMode = False
        Me.Diagram1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Diagram1.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Office2007
        Me.Diagram1.HScroll = True
        Me.Diagram1.LayoutManager = Nothing
        Me.Diagram1.Location = New System.Drawing.Point(0, 0)
        Me.Diagram1.Model = Me.Model1
        Me.Diagram1.Name = "Diagram1"
        Me.Diagram1.Office2007ScrollBars = True
        Me.Diagram1.ScrollVirtualBounds = CType(resources.GetObject("Diagram1.ScrollVirtualBounds"), System.Drawing.RectangleF)
        Me.Diagram1.Size = New System.Drawing.Size(406, 561)
        Me.Diagram1.SmartSizeBox = False
        Me.Diagram1.TabIndex = 0
        Me.Diagram1.Text = "Diagram1"
        Me.Diagram1.View.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Diagram1.View.ClientRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.Diagram1.View.Controller = Me.Diagram1.Controller
        Me.Diagram1.View.Grid.Color = System.Drawing.Color.Gainsboro
        Me.Diagram1.View.Grid.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Diagram1.View.Grid.MinPixelSpacing = 4!
        Me.Diagram1.View.ScrollVirtualBounds = CType(resources.GetObject("resource.ScrollVirtualBounds"), System.Drawing.RectangleF)
        Me.Diagram1.View.ZoomType = Syncfusion.Windows.Forms.Diagram.ZoomType.Center
        Me.Diagram1.VScroll = True
        '
        'Model1
        '
        Me.Model1.AlignmentType = Syncfusion.Windows.Forms.Diagram.AlignmentType.Left
        Me.Model1.BackgroundStyle.PathBrushStyle = Syncfusion.Windows.Forms.Diagram.PathGradientBrushStyle.RectangleCenter
        Me.Model1.DocumentScale.DisplayName = "No Scale"
        Me.Model1.DocumentScale.Height = 1.0!
        Me.Model1.DocumentScale.Width = 1.0!
        Me.Model1.DocumentSize.DisplayName = "SameAsPrinter"
        Me.Model1.DocumentSize.Height = 827.0!
        Me.Model1.DocumentSize.Width = 1169.0!
        Me.Model1.LineStyle.DashPattern = Nothing
        Me.Model1.LineStyle.LineColor = System.Drawing.Color.Transparent
        Me.Model1.LineStyle.LineWidth = 0.9999999!
        Me.Model1.LogicalSize = New System.Drawing.SizeF(1169.0!, 827.0!)
        Me.Model1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Model1.ShadowStyle.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.Model1.ShadowStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 561)
        Me.Panel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PaletteGroupBar1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(784, 561)
        Me.SplitContainer1.SplitterDistance = 212
        Me.SplitContainer1.TabIndex = 0
        '
        'PaletteGroupBar1
        '
        Me.PaletteGroupBar1.AllowCollapse = True
        Me.PaletteGroupBar1.AllowDrop = True
        Me.PaletteGroupBar1.AnimatedSelection = False
        Me.PaletteGroupBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PaletteGroupBar1.BeforeTouchSize = New System.Drawing.Size(209, 561)
        Me.PaletteGroupBar1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.PaletteGroupBar1.CollapsedText = "Navigation Panel"
        Me.PaletteGroupBar1.CollapseImage = CType(resources.GetObject("PaletteGroupBar1.CollapseImage"), System.Drawing.Image)
        Me.PaletteGroupBar1.Controls.Add(Me.FlowChartShapesPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.BasicShapesPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.ConnectionLinesPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.FiltersPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.HeatExchangersPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.MixersPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.PumpsPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.SymbolsInstrumentsPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.TablesPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.ValvesPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.VesselsTanksPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.CompressorsPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.DryersPaletteGroupView)
        Me.PaletteGroupBar1.Controls.Add(Me.DriversPaletteGroupView)
        Me.PaletteGroupBar1.Diagram = Me.Diagram1
        Me.PaletteGroupBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PaletteGroupBar1.EditMode = False
        Me.PaletteGroupBar1.ExpandButtonToolTip = Nothing
        Me.PaletteGroupBar1.ExpandImage = CType(resources.GetObject("PaletteGroupBar1.ExpandImage"), System.Drawing.Image)
        Me.PaletteGroupBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PaletteGroupBar1.ForeColor = System.Drawing.Color.Black
        Me.PaletteGroupBar1.GridOfficeScrollBars = Syncfusion.Windows.Forms.OfficeScrollBars.Office2007
        Me.PaletteGroupBar1.GroupBarDropDownToolTip = Nothing
        Me.PaletteGroupBar1.GroupBarItemHeight = 30
        Me.PaletteGroupBar1.GroupBarItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupBarItem() {Me.BasicShapesGroupBarItem, Me.ConnectionLinesGroupBarItem, Me.CompressorsGroupBarItem, Me.DriversGroupBarItem, Me.DryersGroupBarItem, Me.FiltersGroupBarItem, Me.FlowChartShapesGroupBarItem, Me.HeatExchangersGroupBarItem, Me.MixersGroupBarItem, Me.PumpsGroupBarItem, Me.SymbolsInstrumentsGroupBarItem, Me.TablesGroupBarItem, Me.ValvesGroupBarItem, Me.VesselsTanksGroupBarItem})
        Me.PaletteGroupBar1.IndexOnVisibleItems = True
        Me.PaletteGroupBar1.Location = New System.Drawing.Point(0, 0)
        Me.PaletteGroupBar1.MinimizeButtonToolTip = Nothing
        Me.PaletteGroupBar1.Name = "PaletteGroupBar1"
        Me.PaletteGroupBar1.NavigationPaneTooltip = Nothing
        Me.PaletteGroupBar1.Office2007ScrollBars = True
        Me.PaletteGroupBar1.PopupClientSize = New System.Drawing.Size(0, 0)
        Me.PaletteGroupBar1.SelectedItem = 6
        Me.PaletteGroupBar1.Size = New System.Drawing.Size(209, 561)
        Me.PaletteGroupBar1.SmartSizeBox = False
        Me.PaletteGroupBar1.Splittercolor = System.Drawing.Color.Red
        Me.PaletteGroupBar1.TabIndex = 1
        Me.PaletteGroupBar1.Text = "PaletteGroupBar1"
        Me.PaletteGroupBar1.TextAlign = Syncfusion.Windows.Forms.Tools.TextAlignment.Center
        Me.PaletteGroupBar1.ThemeName = "Default"
        Me.PaletteGroupBar1.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.PaletteGroupBar1.ThemeStyle.CollapsedViewStyle.ForeColor = System.Drawing.Color.DimGray
        Me.PaletteGroupBar1.ThemeStyle.CollapsedViewStyle.ItemStyle.SelectedForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.PaletteGroupBar1.ThemeStyle.CollapsedViewStyle.SelectedForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaletteGroupBar1.ThemeStyle.ItemStyle.ForeColor = System.Drawing.Color.Gray
        Me.PaletteGroupBar1.ThemeStyle.ItemStyle.HoverForeColor = System.Drawing.Color.DimGray
        Me.PaletteGroupBar1.ThemeStyle.ItemStyle.SelectedForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.PaletteGroupBar1.ThemeStyle.StackedViewStyle.CollapsedItemStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaletteGroupBar1.ThemeStyle.StackedViewStyle.CollapsedItemStyle.SelectedForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.PaletteGroupBar1.ThemeStyle.StackedViewStyle.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaletteGroupBar1.VisualStyle = Syncfusion.Windows.Forms.VisualStyle.Default
        '
        'VesselsTanksPaletteGroupView
        '
        Me.VesselsTanksPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VesselsTanksPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.VesselsTanksPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VesselsTanksPaletteGroupView.ButtonView = True
        Me.VesselsTanksPaletteGroupView.Diagram = Me.Diagram1
        Me.VesselsTanksPaletteGroupView.FlatLook = True
        Me.VesselsTanksPaletteGroupView.FlowView = True
        Me.VesselsTanksPaletteGroupView.Location = New System.Drawing.Point(2, 422)
        Me.VesselsTanksPaletteGroupView.Name = "VesselsTanksPaletteGroupView"
        Me.VesselsTanksPaletteGroupView.Palette = CType(resources.GetObject("VesselsTanksPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.VesselsTanksPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.VesselsTanksPaletteGroupView.SelectedItem = 0
        Me.VesselsTanksPaletteGroupView.ShowFlowViewItemText = True
        Me.VesselsTanksPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.VesselsTanksPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.VesselsTanksPaletteGroupView.TabIndex = 15
        Me.VesselsTanksPaletteGroupView.Text = "PaletteGroupView1"
        Me.VesselsTanksPaletteGroupView.TextWrap = True
        Me.VesselsTanksPaletteGroupView.ThemeName = "Office2016"
        '
        'SymbolsInstrumentsPaletteGroupView
        '
        Me.SymbolsInstrumentsPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SymbolsInstrumentsPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.SymbolsInstrumentsPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SymbolsInstrumentsPaletteGroupView.ButtonView = True
        Me.SymbolsInstrumentsPaletteGroupView.Diagram = Me.Diagram1
        Me.SymbolsInstrumentsPaletteGroupView.FlatLook = True
        Me.SymbolsInstrumentsPaletteGroupView.FlowView = True
        Me.SymbolsInstrumentsPaletteGroupView.Location = New System.Drawing.Point(2, 332)
        Me.SymbolsInstrumentsPaletteGroupView.Name = "SymbolsInstrumentsPaletteGroupView"
        Me.SymbolsInstrumentsPaletteGroupView.Palette = CType(resources.GetObject("SymbolsInstrumentsPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.SymbolsInstrumentsPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.SymbolsInstrumentsPaletteGroupView.SelectedItem = 0
        Me.SymbolsInstrumentsPaletteGroupView.ShowFlowViewItemText = True
        Me.SymbolsInstrumentsPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.SymbolsInstrumentsPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.SymbolsInstrumentsPaletteGroupView.TabIndex = 7
        Me.SymbolsInstrumentsPaletteGroupView.Text = "PaletteGroupView2"
        Me.SymbolsInstrumentsPaletteGroupView.TextWrap = True
        Me.SymbolsInstrumentsPaletteGroupView.ThemeName = "Office2016"
        '
        'BasicShapesPaletteGroupView
        '
        Me.BasicShapesPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BasicShapesPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.BasicShapesPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BasicShapesPaletteGroupView.ButtonView = True
        Me.BasicShapesPaletteGroupView.Diagram = Me.Diagram1
        Me.BasicShapesPaletteGroupView.FlatLook = True
        Me.BasicShapesPaletteGroupView.FlowView = True
        Me.BasicShapesPaletteGroupView.Location = New System.Drawing.Point(2, 32)
        Me.BasicShapesPaletteGroupView.Name = "BasicShapesPaletteGroupView"
        Me.BasicShapesPaletteGroupView.Palette = CType(resources.GetObject("BasicShapesPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.BasicShapesPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.BasicShapesPaletteGroupView.SelectedItem = 0
        Me.BasicShapesPaletteGroupView.ShowFlowViewItemText = True
        Me.BasicShapesPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.BasicShapesPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.BasicShapesPaletteGroupView.TabIndex = 3
        Me.BasicShapesPaletteGroupView.Text = "PaletteGroupView1"
        Me.BasicShapesPaletteGroupView.TextWrap = True
        Me.BasicShapesPaletteGroupView.ThemeName = "Office2016"
        '
        'CompressorsPaletteGroupView
        '
        Me.CompressorsPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CompressorsPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.CompressorsPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CompressorsPaletteGroupView.ButtonView = True
        Me.CompressorsPaletteGroupView.Diagram = Me.Diagram1
        Me.CompressorsPaletteGroupView.FlatLook = True
        Me.CompressorsPaletteGroupView.FlowView = True
        Me.CompressorsPaletteGroupView.Location = New System.Drawing.Point(2, 92)
        Me.CompressorsPaletteGroupView.Name = "CompressorsPaletteGroupView"
        Me.CompressorsPaletteGroupView.Palette = CType(resources.GetObject("CompressorsPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.CompressorsPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.CompressorsPaletteGroupView.SelectedItem = 0
        Me.CompressorsPaletteGroupView.ShowFlowViewItemText = True
        Me.CompressorsPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.CompressorsPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.CompressorsPaletteGroupView.TabIndex = 9
        Me.CompressorsPaletteGroupView.Text = "PaletteGroupView1"
        Me.CompressorsPaletteGroupView.TextWrap = True
        Me.CompressorsPaletteGroupView.ThemeName = "Office2016"
        '
        'FlowChartShapesPaletteGroupView
        '
        Me.FlowChartShapesPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FlowChartShapesPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.FlowChartShapesPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FlowChartShapesPaletteGroupView.ButtonView = True
        Me.FlowChartShapesPaletteGroupView.Diagram = Me.Diagram1
        Me.FlowChartShapesPaletteGroupView.FlatLook = True
        Me.FlowChartShapesPaletteGroupView.FlowView = True
        Me.FlowChartShapesPaletteGroupView.Location = New System.Drawing.Point(2, 212)
        Me.FlowChartShapesPaletteGroupView.Name = "FlowChartShapesPaletteGroupView"
        Me.FlowChartShapesPaletteGroupView.Palette = CType(resources.GetObject("FlowChartShapesPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.FlowChartShapesPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.FlowChartShapesPaletteGroupView.SelectedItem = 0
        Me.FlowChartShapesPaletteGroupView.ShowFlowViewItemText = True
        Me.FlowChartShapesPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.FlowChartShapesPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.FlowChartShapesPaletteGroupView.TabIndex = 2
        Me.FlowChartShapesPaletteGroupView.Text = "Flow Chart Shapes"
        Me.FlowChartShapesPaletteGroupView.TextWrap = True
        Me.FlowChartShapesPaletteGroupView.ThemeName = "Office2016"
        '
        'FiltersPaletteGroupView
        '
        Me.FiltersPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FiltersPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.FiltersPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FiltersPaletteGroupView.ButtonView = True
        Me.FiltersPaletteGroupView.Diagram = Me.Diagram1
        Me.FiltersPaletteGroupView.FlatLook = True
        Me.FiltersPaletteGroupView.FlowView = True
        Me.FiltersPaletteGroupView.Location = New System.Drawing.Point(2, 182)
        Me.FiltersPaletteGroupView.Name = "FiltersPaletteGroupView"
        Me.FiltersPaletteGroupView.Palette = CType(resources.GetObject("FiltersPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.FiltersPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.FiltersPaletteGroupView.SelectedItem = 0
        Me.FiltersPaletteGroupView.ShowFlowViewItemText = True
        Me.FiltersPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.FiltersPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.FiltersPaletteGroupView.TabIndex = 12
        Me.FiltersPaletteGroupView.Text = "PaletteGroupView1"
        Me.FiltersPaletteGroupView.TextWrap = True
        Me.FiltersPaletteGroupView.ThemeName = "Office2016"
        '
        'ValvesPaletteGroupView
        '
        Me.ValvesPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ValvesPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.ValvesPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValvesPaletteGroupView.ButtonView = True
        Me.ValvesPaletteGroupView.Diagram = Me.Diagram1
        Me.ValvesPaletteGroupView.FlatLook = True
        Me.ValvesPaletteGroupView.FlowView = True
        Me.ValvesPaletteGroupView.Location = New System.Drawing.Point(2, 392)
        Me.ValvesPaletteGroupView.Name = "ValvesPaletteGroupView"
        Me.ValvesPaletteGroupView.Palette = CType(resources.GetObject("ValvesPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.ValvesPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.ValvesPaletteGroupView.SelectedItem = 0
        Me.ValvesPaletteGroupView.ShowFlowViewItemText = True
        Me.ValvesPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.ValvesPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.ValvesPaletteGroupView.TabIndex = 6
        Me.ValvesPaletteGroupView.Text = "PaletteGroupView1"
        Me.ValvesPaletteGroupView.TextWrap = True
        Me.ValvesPaletteGroupView.ThemeName = "Office2016"
        '
        'ConnectionLinesPaletteGroupView
        '
        Me.ConnectionLinesPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ConnectionLinesPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.ConnectionLinesPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConnectionLinesPaletteGroupView.ButtonView = True
        Me.ConnectionLinesPaletteGroupView.Diagram = Me.Diagram1
        Me.ConnectionLinesPaletteGroupView.FlatLook = True
        Me.ConnectionLinesPaletteGroupView.FlowView = True
        Me.ConnectionLinesPaletteGroupView.Location = New System.Drawing.Point(2, 62)
        Me.ConnectionLinesPaletteGroupView.Name = "ConnectionLinesPaletteGroupView"
        Me.ConnectionLinesPaletteGroupView.Palette = CType(resources.GetObject("ConnectionLinesPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.ConnectionLinesPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.ConnectionLinesPaletteGroupView.SelectedItem = 0
        Me.ConnectionLinesPaletteGroupView.ShowFlowViewItemText = True
        Me.ConnectionLinesPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.ConnectionLinesPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.ConnectionLinesPaletteGroupView.TabIndex = 4
        Me.ConnectionLinesPaletteGroupView.Text = "PaletteGroupView1"
        Me.ConnectionLinesPaletteGroupView.TextWrap = True
        Me.ConnectionLinesPaletteGroupView.ThemeName = "Office2016"
        '
        'DryersPaletteGroupView
        '
        Me.DryersPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DryersPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.DryersPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DryersPaletteGroupView.ButtonView = True
        Me.DryersPaletteGroupView.Diagram = Me.Diagram1
        Me.DryersPaletteGroupView.FlatLook = True
        Me.DryersPaletteGroupView.FlowView = True
        Me.DryersPaletteGroupView.Location = New System.Drawing.Point(2, 152)
        Me.DryersPaletteGroupView.Name = "DryersPaletteGroupView"
        Me.DryersPaletteGroupView.Palette = CType(resources.GetObject("DryersPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.DryersPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.DryersPaletteGroupView.SelectedItem = 0
        Me.DryersPaletteGroupView.ShowFlowViewItemText = True
        Me.DryersPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.DryersPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.DryersPaletteGroupView.TabIndex = 11
        Me.DryersPaletteGroupView.Text = "PaletteGroupView1"
        Me.DryersPaletteGroupView.TextWrap = True
        Me.DryersPaletteGroupView.ThemeName = "Office2016"
        '
        'DriversPaletteGroupView
        '
        Me.DriversPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DriversPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.DriversPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DriversPaletteGroupView.ButtonView = True
        Me.DriversPaletteGroupView.Diagram = Me.Diagram1
        Me.DriversPaletteGroupView.FlatLook = True
        Me.DriversPaletteGroupView.FlowView = True
        Me.DriversPaletteGroupView.Location = New System.Drawing.Point(2, 122)
        Me.DriversPaletteGroupView.Name = "DriversPaletteGroupView"
        Me.DriversPaletteGroupView.Palette = CType(resources.GetObject("DriversPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.DriversPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.DriversPaletteGroupView.SelectedItem = 0
        Me.DriversPaletteGroupView.ShowFlowViewItemText = True
        Me.DriversPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.DriversPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.DriversPaletteGroupView.TabIndex = 10
        Me.DriversPaletteGroupView.Text = "PaletteGroupView1"
        Me.DriversPaletteGroupView.TextWrap = True
        Me.DriversPaletteGroupView.ThemeName = "Office2016"
        '
        'HeatExchangersPaletteGroupView
        '
        Me.HeatExchangersPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HeatExchangersPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.HeatExchangersPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HeatExchangersPaletteGroupView.ButtonView = True
        Me.HeatExchangersPaletteGroupView.Diagram = Me.Diagram1
        Me.HeatExchangersPaletteGroupView.FlatLook = True
        Me.HeatExchangersPaletteGroupView.FlowView = True
        Me.HeatExchangersPaletteGroupView.Location = New System.Drawing.Point(2, 242)
        Me.HeatExchangersPaletteGroupView.Name = "HeatExchangersPaletteGroupView"
        Me.HeatExchangersPaletteGroupView.Palette = CType(resources.GetObject("HeatExchangersPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.HeatExchangersPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.HeatExchangersPaletteGroupView.SelectedItem = 0
        Me.HeatExchangersPaletteGroupView.ShowFlowViewItemText = True
        Me.HeatExchangersPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.HeatExchangersPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.HeatExchangersPaletteGroupView.TabIndex = 13
        Me.HeatExchangersPaletteGroupView.Text = "PaletteGroupView1"
        Me.HeatExchangersPaletteGroupView.TextWrap = True
        Me.HeatExchangersPaletteGroupView.ThemeName = "Office2016"
        '
        'TablesPaletteGroupView
        '
        Me.TablesPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TablesPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.TablesPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TablesPaletteGroupView.ButtonView = True
        Me.TablesPaletteGroupView.Diagram = Me.Diagram1
        Me.TablesPaletteGroupView.FlatLook = True
        Me.TablesPaletteGroupView.Location = New System.Drawing.Point(2, 362)
        Me.TablesPaletteGroupView.Name = "TablesPaletteGroupView"
        Me.TablesPaletteGroupView.Palette = CType(resources.GetObject("TablesPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.TablesPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.TablesPaletteGroupView.SelectedItem = 0
        Me.TablesPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.TablesPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.TablesPaletteGroupView.TabIndex = 5
        Me.TablesPaletteGroupView.Text = "PaletteGroupView1"
        Me.TablesPaletteGroupView.TextWrap = True
        Me.TablesPaletteGroupView.ThemeName = "Office2016"
        Me.TablesPaletteGroupView.ThemesEnabled = True
        '
        'PumpsPaletteGroupView
        '
        Me.PumpsPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PumpsPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.PumpsPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PumpsPaletteGroupView.ButtonView = True
        Me.PumpsPaletteGroupView.Diagram = Me.Diagram1
        Me.PumpsPaletteGroupView.FlatLook = True
        Me.PumpsPaletteGroupView.FlowView = True
        Me.PumpsPaletteGroupView.Location = New System.Drawing.Point(2, 302)
        Me.PumpsPaletteGroupView.Name = "PumpsPaletteGroupView"
        Me.PumpsPaletteGroupView.Palette = CType(resources.GetObject("PumpsPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.PumpsPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.PumpsPaletteGroupView.SelectedItem = 0
        Me.PumpsPaletteGroupView.ShowFlowViewItemText = True
        Me.PumpsPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.PumpsPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.PumpsPaletteGroupView.TabIndex = 8
        Me.PumpsPaletteGroupView.Text = "PaletteGroupView1"
        Me.PumpsPaletteGroupView.TextWrap = True
        Me.PumpsPaletteGroupView.ThemeName = "Office2016"
        '
        'MixersPaletteGroupView
        '
        Me.MixersPaletteGroupView.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MixersPaletteGroupView.BeforeTouchSize = New System.Drawing.Size(205, 137)
        Me.MixersPaletteGroupView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MixersPaletteGroupView.ButtonView = True
        Me.MixersPaletteGroupView.Diagram = Me.Diagram1
        Me.MixersPaletteGroupView.FlatLook = True
        Me.MixersPaletteGroupView.FlowView = True
        Me.MixersPaletteGroupView.Location = New System.Drawing.Point(2, 272)
        Me.MixersPaletteGroupView.Name = "MixersPaletteGroupView"
        Me.MixersPaletteGroupView.Palette = CType(resources.GetObject("MixersPaletteGroupView.Palette"), Syncfusion.Windows.Forms.Diagram.SymbolPalette)
        Me.MixersPaletteGroupView.PaletteItemSize = New System.Drawing.Size(0, 0)
        Me.MixersPaletteGroupView.SelectedItem = 0
        Me.MixersPaletteGroupView.ShowFlowViewItemText = True
        Me.MixersPaletteGroupView.Size = New System.Drawing.Size(205, 137)
        Me.MixersPaletteGroupView.Style = Syncfusion.Windows.Forms.Appearance.Office2016
        Me.MixersPaletteGroupView.TabIndex = 14
        Me.MixersPaletteGroupView.Text = "PaletteGroupView1"
        Me.MixersPaletteGroupView.TextWrap = True
        Me.MixersPaletteGroupView.ThemeName = "Office2016"
        '
        'BasicShapesGroupBarItem
        '
        Me.BasicShapesGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.BasicShapesGroupBarItem.Client = Me.BasicShapesPaletteGroupView
        Me.BasicShapesGroupBarItem.Text = "Basic Shapes"
        '
        'ConnectionLinesGroupBarItem
        '
        Me.ConnectionLinesGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.ConnectionLinesGroupBarItem.Client = Me.ConnectionLinesPaletteGroupView
        Me.ConnectionLinesGroupBarItem.Text = "Connection Lines"
        '
        'CompressorsGroupBarItem
        '
        Me.CompressorsGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.CompressorsGroupBarItem.Client = Me.CompressorsPaletteGroupView
        Me.CompressorsGroupBarItem.Text = "Compressors"
        '
        'DriversGroupBarItem
        '
        Me.DriversGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.DriversGroupBarItem.Client = Me.DriversPaletteGroupView
        Me.DriversGroupBarItem.Text = "Drivers"
        '
        'DryersGroupBarItem
        '
        Me.DryersGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.DryersGroupBarItem.Client = Me.DryersPaletteGroupView
        Me.DryersGroupBarItem.Text = "Dryers"
        '
        'FiltersGroupBarItem
        '
        Me.FiltersGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.FiltersGroupBarItem.Client = Me.FiltersPaletteGroupView
        Me.FiltersGroupBarItem.Text = "Filters"
        '
        'FlowChartShapesGroupBarItem
        '
        Me.FlowChartShapesGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.FlowChartShapesGroupBarItem.Client = Me.FlowChartShapesPaletteGroupView
        Me.FlowChartShapesGroupBarItem.Text = "Flow Chart Shapes"
        '
        'HeatExchangersGroupBarItem
        '
        Me.HeatExchangersGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.HeatExchangersGroupBarItem.Client = Me.HeatExchangersPaletteGroupView
        Me.HeatExchangersGroupBarItem.Text = "Heat Exchangers"
        '
        'MixersGroupBarItem
        '
        Me.MixersGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.MixersGroupBarItem.Client = Me.MixersPaletteGroupView
        Me.MixersGroupBarItem.Text = "Mixers"
        '
        'PumpsGroupBarItem
        '
        Me.PumpsGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.PumpsGroupBarItem.Client = Me.PumpsPaletteGroupView
        Me.PumpsGroupBarItem.Text = "Pumps"
        '
        'SymbolsInstrumentsGroupBarItem
        '
        Me.SymbolsInstrumentsGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.SymbolsInstrumentsGroupBarItem.Client = Me.SymbolsInstrumentsPaletteGroupView
        Me.SymbolsInstrumentsGroupBarItem.Text = "Symbols && Instruments"
        '
        'TablesGroupBarItem
        '
        Me.TablesGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.TablesGroupBarItem.Client = Me.TablesPaletteGroupView
        Me.TablesGroupBarItem.Text = "Tables"
        '
        'ValvesGroupBarItem
        '
        Me.ValvesGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.ValvesGroupBarItem.Client = Me.ValvesPaletteGroupView
        Me.ValvesGroupBarItem.Text = "Valves"
        '
        'VesselsTanksGroupBarItem
        '
        Me.VesselsTanksGroupBarItem.BackColor = System.Drawing.Color.Gold
        Me.VesselsTanksGroupBarItem.Client = Me.VesselsTanksPaletteGroupView
        Me.VesselsTanksGroupBarItem.Text = "Vessels and Tanks"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Diagram1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(568, 561)
        Me.SplitContainer2.SplitterDistance = 406
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.PropertyEditor1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.OverviewControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(158, 561)
        Me.SplitContainer3.SplitterDistance = 383
        Me.SplitContainer3.TabIndex = 2
        '
        'PropertyEditor1
        '
        Me.PropertyEditor1.Diagram = Me.Diagram1
        Me.PropertyEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyEditor1.Location = New System.Drawing.Point(0, 0)
        Me.PropertyEditor1.Name = "PropertyEditor1"
        Me.PropertyEditor1.Size = New System.Drawing.Size(158, 383)
        Me.PropertyEditor1.TabIndex = 0
        '
        'OverviewControl1
        '
        Me.OverviewControl1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.OverviewControl1.Diagram = Me.Diagram1
        Me.OverviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OverviewControl1.ForeColor = System.Drawing.Color.Blue
        Me.OverviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.OverviewControl1.Name = "OverviewControl1"
        Me.OverviewControl1.Size = New System.Drawing.Size(158, 174)
        Me.OverviewControl1.TabIndex = 1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick P&ID"
        CType(Me.Diagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Model1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PaletteGroupBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaletteGroupBar1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents PropertyEditor1 As Syncfusion.Windows.Forms.Diagram.Controls.PropertyEditor
    Friend WithEvents PaletteGroupBar1 As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupBar
    Friend WithEvents BasicShapesGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents ConnectionLinesGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents OverviewControl1 As Syncfusion.Windows.Forms.Diagram.Controls.OverviewControl
    Friend WithEvents Diagram1 As Syncfusion.Windows.Forms.Diagram.Controls.Diagram
    Friend WithEvents Model1 As Syncfusion.Windows.Forms.Diagram.Model
    Friend WithEvents FlowChartShapesGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents FlowChartShapesPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents BasicShapesPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents ConnectionLinesPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TablesPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents TablesGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents SymbolsInstrumentsPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents ValvesPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents ValvesGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents SymbolsInstrumentsGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents PumpsPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents PumpsGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents DriversPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents CompressorsPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents CompressorsGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents DriversGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents DryersPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents DryersGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents FiltersPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents FiltersGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents HeatExchangersPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents HeatExchangersGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents MixersPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents MixersGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents VesselsTanksPaletteGroupView As Syncfusion.Windows.Forms.Diagram.Controls.PaletteGroupView
    Friend WithEvents VesselsTanksGroupBarItem As Syncfusion.Windows.Forms.Tools.GroupBarItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
End Class
