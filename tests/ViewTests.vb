Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Automated UI tests that click the main form's toolbar and menu items and then check the
''' diagram's view, grid and model state. Each test runs its body through OnUi, and the ones
''' sensitive to page contents or view position call NewPage first. All tests share the same form
''' instances from My.Forms, so any state a test leaves behind is seen by the next one. For that
''' reason, several tests click each toggle twice or reset the zoom before they finish.
''' </summary>
Public Class ViewTests

    <Fact>
    Public Sub ZoomInOutAndResetChangeTheViewsZoom()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim view = Program.Forms.PDF.Diagram1.View
                 NewPage()
                 ' The expected 150 and 125 mean each zoom click moves the magnification by 25
                 ' from a start of 100.
                 main.ZoominToolStripButton.PerformClick()
                 main.ZoominToolStripButton.PerformClick()
                 Assert.Equal(150.0F, view.Magnification)
                 main.ZoomOutToolStripButton.PerformClick()
                 Assert.Equal(125.0F, view.Magnification)
                 main.PanToolStripButton.PerformClick()
                 view.Origin = New PointF(40, 30)
                 main.ZoomResetToolStripButton.PerformClick()
                 Assert.Equal(100.0F, view.Magnification)
                 Assert.Equal(PointF.Empty, view.Origin)
                 Assert.Equal("SelectTool", Program.Forms.PDF.Diagram1.Controller.ActiveTool.Name)
             End Sub)
    End Sub

    <Fact>
    Public Sub PanDragsTheOrigin()
        OnUi(Sub()
                 NewPage()
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Program.Forms.SoftwareMainForm.PanToolStripButton.PerformClick()
                 Drag(diagram, New Point(300, 300), New Point(250, 220))
                 ' The drag moves the pointer by (-50, -80), and the origin moves the opposite
                 ' way, from empty to (50, 80).
                 Assert.Equal(New PointF(50, 80), diagram.View.Origin)
                 ' Resets the origin, magnification and tool so later tests don't start panned.
                 Program.Forms.SoftwareMainForm.ZoomResetToolStripButton.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub GridButtonsShowLinesDotsOrNoGridAndRulers()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 ClickItem(main.NoGridToolStripButton)
                 Assert.False(diagram.View.Grid.Visible)
                 ClickItem(main.DotToolStripButton)
                 Assert.True(diagram.View.Grid.Visible)
                 Assert.Equal(GridStyle.Point, diagram.View.Grid.GridStyle)
                 ClickItem(main.GridToolStripButton)
                 Assert.Equal(GridStyle.Line, diagram.View.Grid.GridStyle)
                 ' The starting ruler state is unknown here, so it is captured and the two clicks
                 ' must flip it and then restore it.
                 Dim rulers As Boolean = diagram.ShowRulers
                 ClickItem(main.RulerToolStripButton)
                 Assert.Equal(Not rulers, diagram.ShowRulers)
                 ClickItem(main.RulerToolStripButton)
                 Assert.Equal(rulers, diagram.ShowRulers)
             End Sub)
    End Sub

    <Fact>
    Public Sub SnapToGridPutsWhatIsMovedOnTheGrid()
        OnUi(Sub()
                 NewPage()
                 Dim diagram = Program.Forms.PDF.Diagram1
                 ' The ellipse spans 300 to 340, so its centre (320, 320) is where the first drag
                 ' grabs it.
                 Dim shape As New Ellipse(New RectangleF(300, 300, 40, 40))
                 diagram.Model.AppendChild(shape)
                 ClickItem(Program.Forms.SoftwareMainForm.SnapToGridToolStripButton)
                 Assert.True(diagram.View.Grid.SnapToGrid)
                 ' Unsnapped, this drag by (13, 27) would put the corner at (313, 327); with
                 ' snapping on it rounds back to (320, 320).
                 Drag(diagram, New Point(320, 320), New Point(333, 347))
                 Assert.Equal(New PointF(320, 320), shape.Bounds.Location)
                 ClickItem(Program.Forms.SoftwareMainForm.SnapToGridToolStripButton)
                 Assert.False(diagram.View.Grid.SnapToGrid)
                 ' The shape now spans 320 to 360, so (340, 340) hits it, and the drag by (13, 7)
                 ' gives exactly (333, 327) because nothing is snapped.
                 Drag(diagram, New Point(340, 340), New Point(353, 347))
                 Assert.Equal(New PointF(333, 327), shape.Bounds.Location)
             End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenuShowsAndHidesTheStripsAndThePropertyPanel()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 ' Each View menu item is paired with the strip it toggles; the item's Text labels
                 ' any failed assertion.
                 Dim pairs As New Dictionary(Of ToolStripMenuItem, ToolStrip) From {
                     {main.ToolBarToolStripMenuItem, main.ToolStrip}, {main.ZoomToolbarToolStripMenuItem, main.ZoomToolStrip},
                     {main.GridOptionsToolStripMenuItem, main.GridOptionsToolStrip}, {main.ConnectionsToolStripMenuItem, main.ConnectorsToolStrip},
                     {main.CommandsToolStripMenuItem, main.CommandsToolStrip}}
                 ' Assumes every strip starts visible; the second click makes sure each strip is
                 ' visible again at the end.
                 For Each pair In pairs
                     pair.Key.PerformClick()
                     Assert.False(pair.Value.Visible, pair.Key.Text)
                     pair.Key.PerformClick()
                     Assert.True(pair.Value.Visible, pair.Key.Text)
                 Next
                 ' This item collapses and expands the second panel of SplitContainer2, and the
                 ' test leaves it expanded.
                 main.AdvancedPropertiesToolStripMenuItem.PerformClick()
                 Assert.True(Program.Forms.PDF.SplitContainer2.Panel2Collapsed)
                 main.AdvancedPropertiesToolStripMenuItem.PerformClick()
                 Assert.False(Program.Forms.PDF.SplitContainer2.Panel2Collapsed)
             End Sub)
    End Sub

    <Fact>
    Public Sub EachBridgeButtonTurnsItsStyleOnAndOff()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim model = Program.Forms.PDF.Diagram1.Model
                 main.EnableLineBridgingStripButton.PerformClick()
                 Assert.True(model.LineBridgingEnabled)
                 Assert.Equal(BridgeStyle.SemiCircle, model.BridgeStyle)
                 ' Switching styles keeps bridging on, but clicking the active style's button
                 ' again turns bridging off.
                 main.EnabledBridgeSqToolStripButton.PerformClick()
                 Assert.True(model.LineBridgingEnabled)
                 Assert.Equal(BridgeStyle.Square, model.BridgeStyle)
                 main.EnabledBridgeSqToolStripButton.PerformClick()
                 Assert.False(model.LineBridgingEnabled)
                 ' Gap is clicked while bridging is off, so this click sets the style and turns
                 ' bridging back on before its second click turns it off.
                 main.EnableGapBridgelineToolStripButton.PerformClick()
                 Assert.Equal(BridgeStyle.Gap, model.BridgeStyle)
                 main.EnableGapBridgelineToolStripButton.PerformClick()
                 Assert.False(model.LineBridgingEnabled)
             End Sub)
    End Sub

End Class
