' Plain stand-in for Syncfusion's Windows Forms controls (the diagram control, the palettes, the
' property editor and the overview), which no package registry serves here. Written from this
' program's calls, with only the members it uses; it draws the page plainly.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization.Formatters.Soap

Namespace Syncfusion.Windows.Forms.Diagram.Controls

    ''' <summary>Shows a model's page: its grid, its nodes with their labels, and rulers along the
    ''' edges; the mouse works on it through the controller's active tool.</summary>
    Public Class Diagram
        Inherits Control
        Implements ISupportInitialize

        Private Const RulerWidth As Integer = 20
        Private m_Model As Model
        Private m_ShowRulers As Boolean
        Private updating As Integer
        Friend LastClientPoint As Point
        Friend Event SelectionChanged As EventHandler

        Public ReadOnly Property Controller As DiagramController
        Public ReadOnly Property View As View
        Public Property Binding As Binding
        Public Property EnableTouchMode As Boolean
        Public Property GridOfficeScrollBars As OfficeScrollBars
        ''' <summary>
        ''' HScroll and VScroll are only kept; this stub draws no scroll bars and scrolls only
        ''' through the View.Origin that OnPaint applies, unlike Syncfusion's diagram, which shows
        ''' scroll bars.
        ''' </summary>
        Public Property HScroll As Boolean
        Public Property VScroll As Boolean
        ''' <summary>
        ''' LayoutManager is only kept in this stub and never arranges the nodes, unlike
        ''' Syncfusion's diagram, where an assigned layout manager positions them.
        ''' </summary>
        Public Property LayoutManager As Object
        Public Property Office2007ScrollBars As Boolean
        Public Property ScrollVirtualBounds As RectangleF
        Public Property SmartSizeBox As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Controller = New DiagramController(Me)
            View = New View(Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Property Model As Model
            Get
                Return m_Model
            End Get
            Set(ByVal value As Model)
                If m_Model IsNot Nothing Then RemoveHandler m_Model.Changed, AddressOf Model_Changed
                m_Model = value
                AddHandler m_Model.Changed, AddressOf Model_Changed
                Invalidate()
            End Set
        End Property

        Public Property ShowRulers As Boolean
            Get
                Return m_ShowRulers
            End Get
            Set(ByVal value As Boolean)
                m_ShowRulers = value
                Invalidate()
            End Set
        End Property

        Private Sub Model_Changed(ByVal sender As Object, ByVal e As EventArgs)
            Dim gone As Node() = View.SelectionList.Cast(Of Node)().Where(Function(n) Not Model.Nodes.Contains(n)).ToArray()
            For Each node As Node In gone
                View.SelectionList.Remove(node)
            Next
            If gone.Length > 0 Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Public Sub UpdateView()
            Invalidate()
        End Sub

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating -= 1
            Invalidate()
        End Sub

        ''' <summary>Reads a page written with the binary formatter: the model's node collection.</summary>
        Public Sub LoadBinary(ByVal path As String)
            Load(New BinaryFormatter(), path)
        End Sub

        ''' <summary>Reads a page written with the SOAP formatter: the model's node collection.</summary>
        Public Sub LoadSoap(ByVal path As String)
            Load(New SoapFormatter(), path)
        End Sub

        Private Sub Load(ByVal formatter As IFormatter, ByVal path As String)
            Dim nodes As NodeCollection
            Using stream As FileStream = File.OpenRead(path)
                nodes = CType(formatter.Deserialize(stream), NodeCollection)
            End Using
            Model.Clear()
            Model.Add(nodes.Cast(Of Node)().ToList())
            Model.HistoryManager.Clear()
        End Sub

        Public Function CreatePrintDocument() As DiagramPrintDocument
            Return New DiagramPrintDocument(Me)
        End Function

        Public Sub SameWidth()
            SizeSelection(True, False)
        End Sub

        Public Sub SameHeight()
            SizeSelection(False, True)
        End Sub

        Public Sub SameSize()
            SizeSelection(True, True)
        End Sub

        ''' <summary>Gives the selected nodes the first selected one's width, height or both.</summary>
        Private Sub SizeSelection(ByVal width As Boolean, ByVal height As Boolean)
            If View.SelectionList.Count = 0 Then Return
            Dim first As RectangleF = View.SelectionList(0).Bounds
            For Each node As Node In View.SelectionList
                Dim b As RectangleF = node.Bounds
                node.Bounds = New RectangleF(b.X, b.Y, If(width, first.Width, b.Width), If(height, first.Height, b.Height))
            Next
            Invalidate()
        End Sub

        ''' <summary>Turns the selected nodes by the angle in degrees, a positive one to the left.</summary>
        Public Sub Rotate(ByVal angle As Single)
            For Each node As Node In View.SelectionList
                node.RotationAngle = (node.RotationAngle + angle) Mod 360
            Next
            Invalidate()
        End Sub

        Friend ReadOnly Property PageSizeF As SizeF
            Get
                Return New SizeF(Model.DocumentSize.Width, Model.DocumentSize.Height)
            End Get
        End Property

        Friend Function NodeAt(ByVal point As PointF) As Node
            Return Model.Nodes.Cast(Of Node)().LastOrDefault(Function(n) n.EditStyle.AllowSelect AndAlso n.Contains(point))
        End Function

        Friend Sub SelectNodes(ByVal nodes As IEnumerable(Of Node))
            Dim chosen As Node() = nodes.ToArray()
            View.SelectionList.Clear()
            For Each node As Node In chosen
                View.SelectionList.Add(node)
            Next
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Friend Sub MoveNodes(ByVal nodes As IEnumerable(Of Node), ByVal dx As Single, ByVal dy As Single)
            For Each node As Node In nodes
                node.Offset(dx, dy)
            Next
            Invalidate()
        End Sub

        ''' <summary>The point, moved onto the grid when the grid snaps.</summary>
        Friend Function SnapPoint(ByVal point As PointF) As PointF
            If Not View.Grid.SnapToGrid Then Return point
            Return New PointF(View.Grid.Snap(point.X), View.Grid.Snap(point.Y))
        End Function

        ''' <summary>Adds a copy of a palette's symbol with its top left corner at the client point.</summary>
        Friend Sub DropSymbol(ByVal symbol As Node, ByVal client As Point)
            Dim copy As Node = symbol.Copy()
            Dim place As PointF = SnapPoint(View.ToPage(client))
            copy.Offset(place.X - copy.Bounds.X, place.Y - copy.Bounds.Y)
            Model.AppendChild(copy)
            SelectNodes(New Node() {copy})
        End Sub

        ''' <summary>Draws the page, its nodes and, on screen, the grid and the selection.</summary>
        Friend Sub DrawPage(ByVal g As Graphics, ByVal onScreen As Boolean)
            Dim page As SizeF = PageSizeF
            g.FillRectangle(Brushes.White, 0, 0, page.Width, page.Height)
            If onScreen Then View.Grid.Draw(g, page)
            g.DrawRectangle(Pens.DimGray, 0, 0, page.Width, page.Height)
            For Each node As Node In Model.Nodes
                node.Draw(g, onScreen AndAlso View.SelectionList.Contains(node))
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If updating > 0 OrElse Model Is Nothing Then Return
            Dim g As Graphics = e.Graphics
            g.Clear(View.BackgroundColor)
            Dim zoom As Single = View.Magnification / 100
            g.ScaleTransform(zoom, zoom)
            g.TranslateTransform(-View.Origin.X, -View.Origin.Y)
            DrawPage(g, True)
            g.ResetTransform()
            If ShowRulers Then DrawRulers(g, zoom)
        End Sub

        Private Sub DrawRulers(ByVal g As Graphics, ByVal zoom As Single)
            g.FillRectangle(Brushes.WhiteSmoke, 0, 0, Width, RulerWidth)
            g.FillRectangle(Brushes.WhiteSmoke, 0, 0, RulerWidth, Height)
            For unit As Integer = 0 To CInt(Math.Max(PageSizeF.Width, PageSizeF.Height)) Step 50
                Dim x As Single = (unit - View.Origin.X) * zoom, y As Single = (unit - View.Origin.Y) * zoom
                g.DrawLine(Pens.Black, x, RulerWidth - 6, x, RulerWidth)
                g.DrawString(unit.ToString(), Font, Brushes.Black, x + 1, 0)
                g.DrawLine(Pens.Black, RulerWidth - 6, y, RulerWidth, y)
                g.DrawString(unit.ToString(), Font, Brushes.Black, 0, y + 1)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Capture = True
            LastClientPoint = e.Location
            Controller.ActiveTool.MouseDown(View.ToPage(e.Location), ModifierKeys)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.None Then Return
            LastClientPoint = e.Location
            Controller.ActiveTool.MouseMove(View.ToPage(e.Location))
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            LastClientPoint = e.Location
            Controller.ActiveTool.MouseUp(View.ToPage(e.Location))
            Capture = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Stacks its groups' headers; a click on one shows that group's view below it.</summary>
    Public Class PaletteGroupBar
        Inherits Control
        Implements ISupportInitialize

        Private m_SelectedItem As Integer

        ''' <summary>
        ''' AllowCollapse and AnimatedSelection are only kept; this stub's bar never collapses and
        ''' switches groups at once, unlike Syncfusion's group bar, which can collapse and animate
        ''' the change.
        ''' </summary>
        Public Property AllowCollapse As Boolean
        Public Property AnimatedSelection As Boolean
        Public Property BeforeTouchSize As Size
        Public Property BorderColor As Color
        Public Property CollapsedText As String
        Public Property CollapseImage As Image
        Public Property Diagram As Diagram
        Public Property EditMode As Boolean
        Public Property ExpandButtonToolTip As String
        Public Property ExpandImage As Image
        Public Property GridOfficeScrollBars As OfficeScrollBars
        Public Property GroupBarDropDownToolTip As String
        Public Property GroupBarItemHeight As Integer = 30
        Public ReadOnly Property GroupBarItems As New List(Of Tools.GroupBarItem)
        Public Property IndexOnVisibleItems As Boolean
        Public Property MinimizeButtonToolTip As String
        Public Property NavigationPaneTooltip As String
        Public Property Office2007ScrollBars As Boolean
        Public Property PopupClientSize As Size
        Public Property SmartSizeBox As Boolean
        Public Property Splittercolor As Color
        Public Property TextAlign As Tools.TextAlignment
        Public Property ThemeName As String
        Public ReadOnly Property ThemeStyle As New Tools.GroupBarThemeStyle
        Public Property VisualStyle As VisualStyle

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            ResizeRedraw = True
        End Sub

        Public Property SelectedItem As Integer
            Get
                Return m_SelectedItem
            End Get
            Set(ByVal value As Integer)
                m_SelectedItem = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        ''' <summary>The headers up to the selected one stand at the top, the others at the bottom.</summary>
        Private Function HeaderBounds(ByVal index As Integer) As System.Drawing.Rectangle
            Dim y As Integer = If(index <= SelectedItem, index * GroupBarItemHeight, Height - (GroupBarItems.Count - index) * GroupBarItemHeight)
            Return New System.Drawing.Rectangle(0, y, Width, GroupBarItemHeight)
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            For index As Integer = 0 To GroupBarItems.Count - 1
                Dim client As Control = GroupBarItems(index).Client
                client.Visible = index = SelectedItem
                If client.Visible Then
                    Dim top As Integer = (index + 1) * GroupBarItemHeight
                    client.Bounds = New System.Drawing.Rectangle(0, top, Width, Math.Max(0, Height - GroupBarItems.Count * GroupBarItemHeight))
                End If
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For index As Integer = 0 To GroupBarItems.Count - 1
                Dim header As System.Drawing.Rectangle = HeaderBounds(index)
                Using back As New SolidBrush(GroupBarItems(index).BackColor)
                    e.Graphics.FillRectangle(back, header)
                End Using
                e.Graphics.DrawRectangle(Pens.Gray, header)
                TextRenderer.DrawText(e.Graphics, GroupBarItems(index).Text, Font, header, ForeColor)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For index As Integer = 0 To GroupBarItems.Count - 1
                If HeaderBounds(index).Contains(e.Location) Then SelectedItem = index
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Lists a palette's symbols by name. A symbol pressed here and released over the
    ''' diagram is dropped there, unless the view is in EditMode.</summary>
    Public Class PaletteGroupView
        Inherits Control

        Private Const ItemHeight As Integer = 24
        Private m_Palette As SymbolPalette
        Private pressed As Integer = -1

        Public Property BeforeTouchSize As Size
        Public Property BorderStyle As BorderStyle
        Public Property ButtonView As Boolean
        Public Property Diagram As Diagram
        Public Property EditMode As Boolean
        Public Property FlatLook As Boolean
        Public Property FlowView As Boolean
        Public Property PaletteItemSize As Size
        Public Property SelectedItem As Integer
        Public Property ShowFlowViewItemText As Boolean
        Public Property Style As Appearance
        Public Property TextWrap As Boolean
        Public Property ThemeName As String
        Public Property ThemesEnabled As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Palette As SymbolPalette
            Get
                Return m_Palette
            End Get
            Set(ByVal value As SymbolPalette)
                m_Palette = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Symbols are listed by name only, with no picture, unlike Syncfusion's palette view,
        ''' which shows each symbol's image.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Palette Is Nothing Then Return
            For index As Integer = 0 To Palette.Nodes.Count - 1
                Dim row As New System.Drawing.Rectangle(0, index * ItemHeight, Width - 1, ItemHeight - 1)
                e.Graphics.DrawRectangle(Pens.LightGray, row)
                TextRenderer.DrawText(e.Graphics, Palette.Nodes(index).Name, Font, row, If(EditMode, Color.Gray, ForeColor))
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim index As Integer = e.Y \ ItemHeight
            pressed = If(Palette IsNot Nothing AndAlso index < Palette.Nodes.Count, index, -1)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If pressed >= 0 AndAlso Not EditMode Then
                Dim client As Point = Diagram.PointToClient(PointToScreen(e.Location))
                If Diagram.ClientRectangle.Contains(client) Then Diagram.DropSymbol(Palette.Nodes(pressed), client)
            End If
            pressed = -1
        End Sub
    End Class

    ''' <summary>Shows the properties of the diagram's first selected node.</summary>
    Public Class PropertyEditor
        Inherits Control

        Private m_Diagram As Diagram
        Private ReadOnly grid As New PropertyGrid With {.Dock = DockStyle.Fill}

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Controls.Add(grid)
        End Sub

        Public Property Diagram As Diagram
            Get
                Return m_Diagram
            End Get
            Set(ByVal value As Diagram)
                m_Diagram = value
                AddHandler value.SelectionChanged, Sub() grid.SelectedObject = If(value.View.SelectionList.Count > 0, value.View.SelectionList(0), Nothing)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The overview draws nothing in this stub and does nothing with Diagram, unlike Syncfusion's
    ''' overview control, which shows a reduced picture of the diagram's page.
    ''' </summary>
    Public Class OverviewControl
        Inherits Control

        Public Property Diagram As Diagram

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
