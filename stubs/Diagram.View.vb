' Plain stand-in for Syncfusion's Windows Forms controls (the view, its grid, the controller and its
' tools, printing), which no package registry serves here. Written from this program's calls, with
' only the members it uses.
Imports System.Drawing.Printing

Namespace Syncfusion.Windows.Forms.Diagram

    Public Enum GridStyle
        Point = 0
        Line = 1
    End Enum

    Public Class Grid
        ''' <summary>
        ''' This stub draws every grid line or dot a fixed 20 page units apart, whatever
        ''' MinPixelSpacing holds, so the grid does not thin out as the view zooms out; Syncfusion's
        ''' grid instead uses MinPixelSpacing to keep its lines at least that many pixels apart on
        ''' screen.
        ''' </summary>
        Friend Const Spacing As Single = 20
        Friend Owner As Controls.Diagram
        Private m_Visible As Boolean = True
        Private m_GridStyle As GridStyle = GridStyle.Line

        Public Property Color As Color = Color.Gainsboro
        Public Property DashStyle As DashStyle
        Public Property MinPixelSpacing As Single
        Public Property SnapToGrid As Boolean

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                Owner.Invalidate()
            End Set
        End Property

        Public Property GridStyle As GridStyle
            Get
                Return m_GridStyle
            End Get
            Set(ByVal value As GridStyle)
                m_GridStyle = value
                Owner.Invalidate()
            End Set
        End Property

        Friend Function Snap(ByVal value As Single) As Single
            Return CSng(Math.Round(value / Spacing) * Spacing)
        End Function

        Friend Sub Draw(ByVal g As Graphics, ByVal page As SizeF)
            If Not Visible Then Return
            If GridStyle = GridStyle.Point Then
                For x As Single = 0 To page.Width Step Spacing
                    For y As Single = 0 To page.Height Step Spacing
                        g.FillRectangle(Brushes.Gray, x, y, 1, 1)
                    Next
                Next
                Return
            End If
            Using pen As New Pen(Color)
                pen.DashStyle = DashStyle
                For x As Single = 0 To page.Width Step Spacing
                    g.DrawLine(pen, x, 0, x, page.Height)
                Next
                For y As Single = 0 To page.Height Step Spacing
                    g.DrawLine(pen, 0, y, page.Width, y)
                Next
            End Using
        End Sub
    End Class

    Public Class PrintZoom
        ''' <summary>Percent of the page's size that a printed page shows it at.</summary>
        Public Property PrintingZoom As Integer = 100
    End Class

    Public Class View
        Private Const ZoomStep As Single = 25
        Private ReadOnly m_Diagram As Controls.Diagram
        Private m_Origin As PointF
        Private m_Magnification As Single = 100

        Public Property BackgroundColor As Color
        Public Property ClientRectangle As System.Drawing.Rectangle
        Public Property Controller As DiagramController
        Public ReadOnly Property Grid As New Grid
        Public Property ScrollVirtualBounds As RectangleF
        Public Property ZoomType As ZoomType
        Public ReadOnly Property SelectionList As New NodeCollection
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property PrintZoom As New PrintZoom

        Friend Sub New(ByVal diagram As Controls.Diagram)
            m_Diagram = diagram
            Grid.Owner = diagram
        End Sub

        ''' <summary>The page point shown at the control's top left corner.</summary>
        Public Property Origin As PointF
            Get
                Return m_Origin
            End Get
            Set(ByVal value As PointF)
                m_Origin = value
                m_Diagram.Invalidate()
            End Set
        End Property

        ''' <summary>The zoom, in percent.</summary>
        Public Property Magnification As Single
            Get
                Return m_Magnification
            End Get
            Set(ByVal value As Single)
                m_Magnification = value
                m_Diagram.Invalidate()
            End Set
        End Property

        Public Sub ZoomIn()
            Magnification += ZoomStep
        End Sub

        Public Sub ZoomOut()
            Magnification = Math.Max(ZoomStep, Magnification - ZoomStep)
        End Sub

        Public Sub ZoomToActual()
            Magnification = 100
        End Sub

        Friend Function ToPage(ByVal client As Point) As PointF
            Return New PointF(client.X * 100 / Magnification + Origin.X, client.Y * 100 / Magnification + Origin.Y)
        End Function

        Public Function ExportDiagramAsImage(ByVal withGrid As Boolean) As Image
            Dim page As SizeF = m_Diagram.PageSizeF
            Dim image As New Bitmap(CInt(page.Width), CInt(page.Height))
            Using g As Graphics = Graphics.FromImage(image)
                m_Diagram.DrawPage(g, withGrid)
            End Using
            Return image
        End Function
    End Class

    ''' <summary>Prints the page on one sheet, scaled by the view's PrintZoom, on the view's page
    ''' settings.</summary>
    Public Class DiagramPrintDocument
        Inherits PrintDocument

        Private ReadOnly m_Diagram As Controls.Diagram

        Friend Sub New(ByVal diagram As Controls.Diagram)
            m_Diagram = diagram
            DefaultPageSettings.Landscape = diagram.View.PageSettings.Landscape
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim zoom As Single = m_Diagram.View.PrintZoom.PrintingZoom / 100.0F
            e.Graphics.TranslateTransform(e.MarginBounds.Left, e.MarginBounds.Top)
            e.Graphics.ScaleTransform(zoom, zoom)
            m_Diagram.DrawPage(e.Graphics, False)
            e.HasMorePages = False
        End Sub
    End Class

    Public Class InPlaceEditor
        Public Property Enabled As Boolean
    End Class

    ''' <summary>Something the mouse does on the page while it is active.</summary>
    Public Class Tool
        Public ReadOnly Property Name As String
        Public ReadOnly Property Controller As DiagramController

        Friend Sub New(ByVal name As String, ByVal controller As DiagramController)
            Me.Name = name
            Me.Controller = controller
        End Sub

        Protected ReadOnly Property Diagram As Controls.Diagram
            Get
                Return Controller.Diagram
            End Get
        End Property

        Friend Overridable Sub MouseDown(ByVal point As PointF, ByVal modifiers As Keys)
        End Sub

        Friend Overridable Sub MouseMove(ByVal point As PointF)
        End Sub

        Friend Overridable Sub MouseUp(ByVal point As PointF)
        End Sub
    End Class

    ''' <summary>Selects what is clicked (Shift or Control adds to the selection) and moves the
    ''' selection by a drag, onto the grid when it snaps; a move is one change that Undo takes back.</summary>
    Friend Class SelectTool
        Inherits Tool

        Private last As PointF
        Private moved As Node()
        Private startLocation As PointF

        Friend Sub New(ByVal controller As DiagramController)
            MyBase.New("SelectTool", controller)
        End Sub

        Friend Overrides Sub MouseDown(ByVal point As PointF, ByVal modifiers As Keys)
            Dim selection As List(Of Node) = Diagram.View.SelectionList.Cast(Of Node)().ToList()
            Dim hit As Node = Diagram.NodeAt(point)
            If hit Is Nothing Then
                selection.Clear()
            ElseIf Not selection.Contains(hit) Then
                If modifiers = Keys.None Then selection.Clear()
                selection.Add(hit)
            End If
            Diagram.SelectNodes(selection)
            moved = If(hit Is Nothing, Nothing, selection.ToArray())
            If moved IsNot Nothing Then startLocation = moved(0).Bounds.Location
            last = point
        End Sub

        Friend Overrides Sub MouseMove(ByVal point As PointF)
            If moved Is Nothing Then Return
            Diagram.MoveNodes(moved, point.X - last.X, point.Y - last.Y)
            last = point
        End Sub

        Friend Overrides Sub MouseUp(ByVal point As PointF)
            If moved Is Nothing Then Return
            MouseMove(point)
            Dim nodes As Node() = moved
            Dim first As PointF = nodes(0).Bounds.Location
            Dim snapped As PointF = Diagram.SnapPoint(first)
            Diagram.MoveNodes(nodes, snapped.X - first.X, snapped.Y - first.Y)
            Dim dx As Single = snapped.X - startLocation.X, dy As Single = snapped.Y - startLocation.Y
            If dx <> 0 OrElse dy <> 0 Then
                Diagram.Model.HistoryManager.Record(Sub() Diagram.MoveNodes(nodes, -dx, -dy), Sub() Diagram.MoveNodes(nodes, dx, dy))
            End If
            moved = Nothing
        End Sub
    End Class

    ''' <summary>Moves the page under the mouse.</summary>
    Friend Class PanTool
        Inherits Tool

        Private last As Point
        Private dragging As Boolean

        Friend Sub New(ByVal controller As DiagramController)
            MyBase.New("PanTool", controller)
        End Sub

        Friend Overrides Sub MouseDown(ByVal point As PointF, ByVal modifiers As Keys)
            dragging = True
            last = Diagram.LastClientPoint
        End Sub

        Friend Overrides Sub MouseMove(ByVal point As PointF)
            If Not dragging Then Return
            Dim now As Point = Diagram.LastClientPoint
            Dim view As View = Diagram.View
            view.Origin = New PointF(view.Origin.X - (now.X - last.X) * 100 / view.Magnification, view.Origin.Y - (now.Y - last.Y) * 100 / view.Magnification)
            last = now
        End Sub

        Friend Overrides Sub MouseUp(ByVal point As PointF)
            MouseMove(point)
            dragging = False
        End Sub
    End Class

    ''' <summary>Draws a connector of its kind from where the mouse is pressed to where it is
    ''' released.</summary>
    Friend Class LinkTool
        Inherits Tool

        Private ReadOnly m_Kind As Type
        Private start As PointF

        Friend Sub New(ByVal name As String, ByVal kind As Type, ByVal controller As DiagramController)
            MyBase.New(name, controller)
            m_Kind = kind
        End Sub

        Friend Overrides Sub MouseDown(ByVal point As PointF, ByVal modifiers As Keys)
            start = Diagram.SnapPoint(point)
        End Sub

        Friend Overrides Sub MouseUp(ByVal point As PointF)
            Diagram.Model.AppendChild(CType(Activator.CreateInstance(m_Kind, start, Diagram.SnapPoint(point)), Node))
        End Sub
    End Class

    ''' <summary>A click adds a text node there.</summary>
    Friend Class TextTool
        Inherits Tool

        Friend Sub New(ByVal controller As DiagramController)
            MyBase.New("TextTool", controller)
        End Sub

        Friend Overrides Sub MouseUp(ByVal point As PointF)
            point = Diagram.SnapPoint(point)
            Diagram.Model.AppendChild(New TextNode("Text", New RectangleF(point.X, point.Y, 100, 20)))
        End Sub
    End Class

    ''' <summary>A click on a node adds a connection port to it there.</summary>
    Friend Class ConnectionPointTool
        Inherits Tool

        Friend Sub New(ByVal controller As DiagramController)
            MyBase.New("ConnectionPointTool", controller)
        End Sub

        Friend Overrides Sub MouseUp(ByVal point As PointF)
            Dim hit As Node = Diagram.NodeAt(point)
            If hit Is Nothing Then Return
            hit.Ports.Add(New PointF(point.X - hit.Bounds.X, point.Y - hit.Bounds.Y))
            Diagram.Invalidate()
        End Sub
    End Class

    Public Class DiagramController
        Private ReadOnly m_Tools As New Dictionary(Of String, Tool)
        Private ReadOnly m_SelectTool As Tool
        Private ReadOnly clipboard As New List(Of Node)
        Private m_ActiveTool As Tool
        Friend ReadOnly Diagram As Controls.Diagram

        Public Property Constraint As Constraints
        Public Property DefaultConnectorTool As ConnectorTool
        Public Property PasteOffset As SizeF
        Public ReadOnly Property InPlaceEditor As New InPlaceEditor

        Friend Sub New(ByVal diagram As Controls.Diagram)
            Me.Diagram = diagram
            m_SelectTool = New SelectTool(Me)
            For Each tool As Tool In New Tool() {m_SelectTool, New PanTool(Me), New TextTool(Me), New ConnectionPointTool(Me),
                    New LinkTool("LineLinkTool", GetType(LineConnector), Me),
                    New LinkTool("DirectedLineLinkTool", GetType(DirectedLineConnector), Me),
                    New LinkTool("OrthogonalLinkTool", GetType(OrthogonalConnector), Me),
                    New LinkTool("PolylineLinkTool", GetType(PolyLineConnector), Me),
                    New LinkTool("SplineTool", GetType(SplineConnector), Me),
                    New LinkTool("BezierTool", GetType(BezierConnector), Me)}
                m_Tools.Add(tool.Name, tool)
            Next
            m_ActiveTool = m_SelectTool
        End Sub

        ''' <summary>The tool that the mouse works with: the select tool unless another is active.</summary>
        Public ReadOnly Property ActiveTool As Tool
            Get
                Return m_ActiveTool
            End Get
        End Property

        Public Sub ActivateTool(ByVal name As String)
            m_ActiveTool = m_Tools(name)
        End Sub

        Public Sub DeactivateTool(ByVal tool As Tool)
            If tool Is m_ActiveTool Then m_ActiveTool = m_SelectTool
        End Sub

        Public ReadOnly Property CanCut As Boolean
            Get
                Return Diagram.View.SelectionList.Count > 0
            End Get
        End Property

        Public ReadOnly Property CanCopy As Boolean
            Get
                Return CanCut
            End Get
        End Property

        Public ReadOnly Property CanPaste As Boolean
            Get
                Return clipboard.Count > 0
            End Get
        End Property

        Public Sub Copy()
            clipboard.Clear()
            For Each node As Node In Diagram.View.SelectionList
                clipboard.Add(node.Copy())
            Next
        End Sub

        Public Sub Cut()
            Copy()
            Dim removed As Node() = Diagram.View.SelectionList.Cast(Of Node)().ToArray()
            Diagram.Model.Remove(removed)
        End Sub

        ''' <summary>Adds copies of what was cut or copied, moved by PasteOffset, and selects them.</summary>
        Public Sub Paste()
            If Not CanPaste Then Return
            Dim pasted As New List(Of Node)
            For Each node As Node In clipboard
                Dim copy As Node = node.Copy()
                copy.Offset(PasteOffset.Width, PasteOffset.Height)
                pasted.Add(copy)
            Next
            Diagram.Model.Add(pasted)
            Diagram.SelectNodes(pasted)
        End Sub

        Public Sub SelectAll()
            Diagram.SelectNodes(Diagram.Model.Nodes.Cast(Of Node)().Where(Function(n) n.EditStyle.AllowSelect))
        End Sub
    End Class

End Namespace
