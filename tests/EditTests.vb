Imports System.Reflection
Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Exercises the running program's editing commands: palette drops, connector, text and port tools,
''' selection, the clipboard, undo and redo, line and fill colour, rotation and same size. Each test
''' runs its body on the program's UI thread through OnUi and first starts a fresh page with NewPage
''' or PageWithTwoShapes, because every test shares the one program instance and its page. Input is
''' simulated with Click, Drag and Mouse, and commands with PerformClick on the main form's buttons
''' and menu items. Results are read back from the diagram model's nodes and the view's selection
''' list.
''' </summary>
Public Class EditTests

    ''' <summary>A new page with two ellipses, A at (300, 300) 40 x 40 and B at (400, 300) 80 x 20.</summary>
    Private Shared Function PageWithTwoShapes() As Ellipse()
        ' NewPage answers the confirmation with Yes and leaves the page with its two start nodes,
        ' the stamp and the message. After the two ellipses are added, the page holds four nodes,
        ' and the node counts in the tests below rely on that.
        NewPage()
        Dim shapes = {New Ellipse(New RectangleF(300, 300, 40, 40)), New Ellipse(New RectangleF(400, 300, 80, 20))}
        For Each shape In shapes
            ' The shapes are appended to the model directly rather than drawn with a tool, so they
            ' keep exactly the bounds given above.
            Program.Forms.PDF.Diagram1.Model.AppendChild(shape)
        Next
        Return shapes
    End Function

    ''' <summary>
    ''' Builds a new list from the view's selection on each call, so a list kept across a click does
    ''' not show later changes.
    ''' </summary>
    Private Shared Function Selection() As List(Of Node)
        Return Program.Forms.PDF.Diagram1.View.SelectionList.Cast(Of Node)().ToList()
    End Function

    ''' <summary>
    ''' Captions only grows when an Answer timer closes a dialog. Pumping for 300 ms gives pending
    ''' messages and timers time to run before the list is checked for being empty.
    ''' </summary>
    Private Shared Sub AssertShowsNoDialog(ByVal button As Button)
        Captions.Clear()
        button.PerformClick()
        Pump(300)
        Assert.Empty(Captions)
    End Sub

    ''' <summary>Presses a palette's first symbol and releases it over the diagram's client point.</summary>
    Private Shared Sub DragFromPalette(ByVal group As Control, ByVal target As Point)
        Dim diagram = Program.Forms.PDF.Diagram1
        ' The target is in the diagram's client coordinates, but the release is sent to the
        ' palette control where the press began, so the point is mapped through the screen. For
        ' example, with the diagram's client origin at screen (200, 100) and the palette's at (10,
        ' 100), a target of (250, 300) becomes (440, 300).
        Dim release As Point = group.PointToClient(diagram.PointToScreen(target))
        ' (10, 10) lies inside the palette's first symbol cell.
        Mouse(group, "Down", 10, 10)
        Mouse(group, "Up", release.X, release.Y)
    End Sub

    <Fact>
    Public Sub PaletteSymbolsDropOntoThePageButLockedGroupsRefuse()
        OnUi(Sub()
                 Dim page = Program.Forms.PDF
                 NewPage()
                 ' Clicking at (20, 10) on the group bar's header selects group 0, which shows the
                 ' Basic Shapes view.
                 Click(page.PaletteGroupBar1, 20, 10)
                 Assert.Equal(0, page.PaletteGroupBar1.SelectedItem)
                 Assert.True(page.BasicShapesPaletteGroupView.Visible)
                 Assert.Equal("Basic Shapes", page.BasicShapesPaletteGroupView.Palette.Name)

                 ' The drop lands with its top-left corner at the release point (250, 300) and is
                 ' a new node, not the palette's own node.
                 DragFromPalette(page.BasicShapesPaletteGroupView, New Point(250, 300))
                 Dim dropped = Nodes().Last()
                 Assert.IsType(Of Syncfusion.Windows.Forms.Diagram.Rectangle)(dropped)
                 Assert.Equal(New PointF(250, 300), dropped.Bounds.Location)
                 Assert.NotSame(page.BasicShapesPaletteGroupView.Palette.Nodes(0), dropped)

                 ' The Valves group is in edit mode, and the drop is refused: the count stays at
                 ' the two start nodes plus the dropped rectangle, 3.
                 DragFromPalette(page.ValvesPaletteGroupView, New Point(300, 300))
                 Assert.Equal(3, Nodes().Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ConnectorToolsDrawTheirKindOfConnector()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 NewPage()
                 ' Maps each connector tool button to the connector type it should draw.
                 Dim tools As New Dictionary(Of ToolStripButton, Type) From {
                     {main.LineToolStripButton, GetType(LineConnector)}, {main.DirectlineToolStripButton, GetType(DirectedLineConnector)},
                     {main.OrthogonalLineToolStripButton, GetType(OrthogonalConnector)}, {main.PolyLineToolStripButton, GetType(PolyLineConnector)},
                     {main.SplineCurveToolStripButton, GetType(SplineConnector)}, {main.BezierCurveToolStripButton, GetType(BezierConnector)}}
                 For Each tool In tools
                     tool.Key.PerformClick()
                     ' Dragging from (100, 400) to (200, 450) spans 200 - 100 = 100 by 450 - 400 =
                     ' 50, giving bounds (100, 400, 100, 50) for every kind of connector.
                     Drag(diagram, New Point(100, 400), New Point(200, 450))
                     Dim drawn = Nodes().Last()
                     Assert.IsType(tool.Value, drawn)
                     Assert.Equal(New RectangleF(100, 400, 100, 50), drawn.Bounds)
                 Next
                 ' Puts the select tool back so that later tests sharing the program do not start
                 ' with a drawing tool active.
                 main.DeactivateActiveToolButton.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub TextToolPortsToolAndDeactivation()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 main.TextBoxButton.PerformClick()
                 ' With the text tool active, a single click places a TextNode with its top-left
                 ' corner at the click. Single also proves that only one was made.
                 Click(diagram, 500, 500)
                 Assert.Equal(New PointF(500, 500), Nodes().OfType(Of TextNode)().Single().Bounds.Location)

                 main.DeactivateActiveToolButton.PerformClick()
                 Assert.Equal("SelectTool", diagram.Controller.ActiveTool.Name)
                 main.AddConnectionPortsButton.PerformClick()
                 Assert.Equal("ConnectionPointTool", diagram.Controller.ActiveTool.Name)
                 ' The click at (310, 320) falls inside ellipse A at (300, 300). The port is
                 ' stored relative to the shape, as (310 - 300, 320 - 300) = (10, 20).
                 Click(diagram, 310, 320)
                 Assert.Equal({New PointF(10, 20)}, shapes(0).Ports.Cast(Of PointF)().ToArray())

                 ' OnKeyPress is protected, so it is reached by reflection. Sending Escape must
                 ' hand the controller back to the select tool.
                 Dim keyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
                 keyPress.Invoke(diagram, New Object() {New KeyPressEventArgs(Chr(Keys.Escape))})
                 Assert.Equal("SelectTool", diagram.Controller.ActiveTool.Name)
             End Sub)
    End Sub

    <Fact>
    Public Sub SelectionFollowsClicksAndSelectAllAndTheCommandsStripFollows()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 ' (80, 15) is away from every node, so the selection is empty and Cut is
                 ' disabled.
                 Click(diagram, 80, 15)
                 Assert.Empty(Selection())
                 Assert.False(main.CutToolStripButton.Enabled)

                 ' (320, 320) is inside A. One selected node enables Cut, but the same-size
                 ' commands need at least two nodes.
                 Click(diagram, 320, 320)
                 Assert.Equal({shapes(0)}, Selection())
                 Assert.True(main.CutToolStripButton.Enabled)
                 Assert.False(main.SameWidthToolStripButton.Enabled)
                 ' The property editor hosts a PropertyGrid, and that grid follows the selection.
                 Dim properties = Program.Forms.PDF.PropertyEditor1.Controls.OfType(Of PropertyGrid)().Single()
                 Assert.Same(shapes(0), properties.SelectedObject)

                 ' Select all picks up three of the four nodes. The stamp RoundRect is left out
                 ' because its EditStyle does not allow selection.
                 main.SelectAllToolStripMenuItem.PerformClick()
                 Assert.Equal(3, Selection().Count)
                 Assert.DoesNotContain(Nodes().OfType(Of RoundRect)().Single(), Selection())
                 ' Clicking a node that is already selected keeps the whole three-node selection,
                 ' which then enables the same-size commands.
                 Click(diagram, 320, 320)
                 Assert.Equal(3, Selection().Count)
                 Assert.True(main.SameWidthToolStripButton.Enabled)
                 Assert.True(main.SameSizeToolStripButton.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyPasteGoThroughTheClipboard()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 Click(diagram, 320, 320)
                 ' Paste is disabled by hand first, so that its becoming enabled proves Copy
                 ' enabled it.
                 main.PasteToolStripButton.Enabled = False
                 main.CopyToolStripButton.PerformClick()
                 Assert.True(main.PasteToolStripButton.Enabled)
                 main.PasteToolStripMenuItem.PerformClick()
                 ' The pasted copy is offset by 10 in each direction from A's (300, 300, 40, 40).
                 ' The page now holds four nodes plus the copy, 5.
                 Assert.Equal(New RectangleF(310, 310, 40, 40), Nodes().Last().Bounds)
                 Assert.Equal(5, Nodes().Count)

                 ' (440, 310) is inside B, which spans 400 to 480 across and 300 to 320 down.
                 Click(diagram, 440, 310)
                 main.CutToolStripMenuItem.PerformClick()
                 Assert.DoesNotContain(shapes(1), Nodes())
                 main.PasteToolStripButton.PerformClick()
                 ' After Cut removes B, Paste brings back a copy offset by 10, at (410, 310, 80,
                 ' 20).
                 Assert.Equal(New RectangleF(410, 310, 80, 20), Nodes().Last().Bounds)
             End Sub)
    End Sub

    <Fact>
    Public Sub UndoAndRedoTakeBackAndRemakeMovesAndPastes()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 ' The drag both selects A and moves it by (30, 40), from (300, 300) to (330,
                 ' 340). Copy and Paste then act on A.
                 Drag(diagram, New Point(320, 320), New Point(350, 360))
                 Assert.Equal(New PointF(330, 340), shapes(0).Bounds.Location)
                 main.CopyToolStripMenuItem.PerformClick()
                 main.PasteToolStripMenuItem.PerformClick()
                 Assert.Equal(5, Nodes().Count)

                 ' Undo steps back in reverse order. The first undo removes the paste (5 to 4
                 ' nodes), and the second undoes the move. Redo then replays the move and then the
                 ' paste.
                 main.UndoButton.PerformClick()
                 Assert.Equal(4, Nodes().Count)
                 main.UndoToolStripMenuItem.PerformClick()
                 Assert.Equal(New PointF(300, 300), shapes(0).Bounds.Location)
                 main.RedoButton.PerformClick()
                 Assert.Equal(New PointF(330, 340), shapes(0).Bounds.Location)
                 main.RedoToolStripMenuItem.PerformClick()
                 Assert.Equal(5, Nodes().Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub LineColourColoursTheSelectionOnlyWhenThereIsOne()
        OnUi(Sub()
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 AssertShowsNoDialog(Program.Forms.SoftwareMainForm.LineStyleButton)

                 Click(diagram, 320, 320)
                 ' The form's ColorDialog1 is preset to red and answered OK, so the chosen colour
                 ' is red.
                 Program.Forms.PDF.ColorDialog1.Color = Color.Red
                 Answer(DialogResult.OK)
                 Program.Forms.SoftwareMainForm.LineStyleButton.PerformClick()
                 ' The colours are compared as ARGB values, because the named Color.Red is not
                 ' equal to an unnamed color with the same ARGB.
                 Assert.Equal(Color.Red.ToArgb(), shapes(0).LineStyle.LineColor.ToArgb())
                 ' B was not selected and keeps its default black line.
                 Assert.Equal(Color.Black, shapes(1).LineStyle.LineColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub FillColourFillsShapesAndColoursConnectors()
        OnUi(Sub()
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 AssertShowsNoDialog(Program.Forms.SoftwareMainForm.FillColorButton)

                 Dim pipe As New LineConnector(New PointF(100, 500), New PointF(200, 500))
                 diagram.Model.AppendChild(pipe)
                 Click(diagram, 320, 320)
                 ' The selection holds ellipse A and the connector, so the test can check how
                 ' shapes and connectors are each handled.
                 diagram.View.SelectionList.Add(pipe)
                 ' The fill dialog is a FillStyleDialog. Its FillStyle colour is set to green
                 ' before the dialog is closed with OK.
                 Answer(DialogResult.OK, Sub(dialog) CType(dialog, FillStyleDialog).FillStyle.Color = Color.Green)
                 Program.Forms.SoftwareMainForm.FillColorButton.PerformClick()
                 Assert.Equal(Color.Green, shapes(0).FillStyle.Color)
                 ' Shapes get the colour as their fill. Connectors get it as their line colour and
                 ' on both the fill and line of their head decorator. B was not selected and stays
                 ' white.
                 Assert.Equal(Color.White, shapes(1).FillStyle.Color)
                 Assert.Equal(Color.Green, pipe.LineStyle.LineColor)
                 Assert.Equal(Color.Green, pipe.HeadDecorator.FillStyle.Color)
                 Assert.Equal(Color.Green, pipe.HeadDecorator.LineStyle.LineColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub RotateAndSameSizeWorkOnTheSelection()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim diagram = Program.Forms.PDF.Diagram1
                 Dim shapes = PageWithTwoShapes()
                 Click(diagram, 320, 320)
                 main.RotateLeftButton.PerformClick()
                 ' Rotate left adds 90 degrees. Rotating right twice then takes 90 off each time:
                 ' 90 - 180 = -90.
                 Assert.Equal(90.0F, shapes(0).RotationAngle)
                 main.RotateRightButton.PerformClick()
                 main.RotateRightButton.PerformClick()
                 Assert.Equal(-90.0F, shapes(0).RotationAngle)
                 Assert.Equal(0.0F, shapes(1).RotationAngle)

                 ' The selection is now A (40 x 40) and then B (80 x 20). The same-size commands
                 ' copy A's dimension to B, so width goes to 40 and then height goes to 40.
                 diagram.View.SelectionList.Add(shapes(1))
                 main.SameWidthToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(40, 20), shapes(1).Bounds.Size)
                 main.SameHeightToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(40, 40), shapes(1).Bounds.Size)
                 ' B is reset to 80 x 20 so that Same Size is shown setting both dimensions at
                 ' once.
                 shapes(1).Bounds = New RectangleF(400, 300, 80, 20)
                 main.SameSizeToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(40, 40), shapes(1).Bounds.Size)
             End Sub)
    End Sub

End Class
