' Plain stand-in for Syncfusion's Windows Forms controls (the diagram model: nodes, labels, styles,
' history and palettes), which no package registry serves here. Written from this program's calls,
' with only the members it uses; it keeps their state and does each operation in the simplest way.
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Syncfusion.Windows.Forms.Diagram

    Public Enum Position
        Center
        TopCenter
        BottomCenter
        LowerCenter
    End Enum

    Public Enum LabelOrientation
        Horizontal
        EightWay
    End Enum

    <Flags()> _
    Public Enum LabelConstraints
        [Default] = 1
        Resize = 2
        PointToPoint = 4
    End Enum

    Public Enum MeasureUnits
        Pixel
    End Enum

    Public Enum BridgeStyle
        SemiCircle
        Square
        Gap
    End Enum

    Public Enum Constraints
        ConstraintsAll
    End Enum

    Public Enum ConnectorTool
        Polyline
    End Enum

    Public Enum ZoomType
        Center
    End Enum

    Public Enum AlignmentType
        Left
    End Enum

    Public Enum PathGradientBrushStyle
        RectangleCenter
    End Enum

    Public Enum FillStyleType
        Solid
        Hatch
    End Enum

    <Serializable()> _
    Public Class LineStyle
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Single = 1
        Public Property DashPattern As Single()
    End Class

    ''' <summary>How a shape, a decorator or the page background is filled. Solid fills with Color,
    ''' Hatch with HatchBrushStyle in ForeColor over Color; the other settings are kept as given.</summary>
    <Serializable()> _
    Public Class FillStyle
        Public Property Color As Color = Color.White
        Public Property ForeColor As Color = Color.Black
        Public Property ColorAlphaFactor As Integer = 255
        Public Property ForeColorAlphaFactor As Integer = 255
        Public Property Type As FillStyleType
        Public Property GradientAngle As Single
        Public Property GradientCenter As Single
        Public Property PathBrushStyle As PathGradientBrushStyle
        Public Property HatchBrushStyle As HatchStyle
        Public Property Texture As Image
        Public Property TextureWrapMode As WrapMode

        ''' <summary>
        ''' Only solid and hatch fills reach the brush here, so gradient and texture settings never
        ''' show, while Syncfusion's fill style can paint gradients and textures.
        ''' </summary>
        Friend Function CreateBrush() As Brush
            Dim back As Color = Color.FromArgb(ColorAlphaFactor, Color)
            If Type = FillStyleType.Hatch Then
                Return New HatchBrush(HatchBrushStyle, Color.FromArgb(ForeColorAlphaFactor, ForeColor), back)
            End If
            Return New SolidBrush(back)
        End Function
    End Class

    <Serializable()> _
    Public Class FontStyle
        Public Property Family As String = "Arial"
        Public Property Size As Single = 8
        Public Property Bold As Boolean
        Public Property Italic As Boolean

        Friend Function CreateFont() As Font
            Dim style As System.Drawing.FontStyle = If(Bold, System.Drawing.FontStyle.Bold, 0) Or If(Italic, System.Drawing.FontStyle.Italic, 0)
            Return New Font(Family, Size, style)
        End Function
    End Class

    <Serializable()> _
    Public Class EditStyle
        Public Property AllowSelect As Boolean = True
    End Class

    <Serializable()> _
    Public Class Label
        Public Property Text As String = ""
        Public Property Position As Position = Position.Center
        Public Property FontStyle As New FontStyle
        Public Property OffsetX As Single
        Public Property OffsetY As Single
        Public Property Orientation As LabelOrientation
        Public Property HorizontalAlignment As StringAlignment = StringAlignment.Center
        Public Property VerticalAlignment As StringAlignment = StringAlignment.Center
        Public Property [ReadOnly] As Boolean
        Public Property Constraints As LabelConstraints = LabelConstraints.Default

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The container argument is ignored, so the label belongs to no node until it is added to
        ''' one's Labels, as TextNode does; Syncfusion's label keeps that node as its container.
        ''' </summary>
        Public Sub New(ByVal container As Node, ByVal text As String)
            Me.Text = text
        End Sub

        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As RectangleF)
            Using font As Font = FontStyle.CreateFont(), format As New StringFormat()
                format.Alignment = HorizontalAlignment
                Select Case Position
                    Case Position.TopCenter : format.LineAlignment = StringAlignment.Near
                    Case Position.BottomCenter, Position.LowerCenter : format.LineAlignment = StringAlignment.Far
                    Case Else : format.LineAlignment = StringAlignment.Center
                End Select
                bounds.Offset(OffsetX, OffsetY)
                g.DrawString(Text, font, Brushes.Black, bounds, format)
            End Using
        End Sub
    End Class

    ''' <summary>A list kept in an ArrayList, so that both the binary and the SOAP formatter can
    ''' write and read it.</summary>
    <Serializable()> _
    Public Class LabelCollection
        Inherits CollectionBase

        Public Sub Add(ByVal label As Label)
            List.Add(label)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Label
            Get
                Return CType(List(index), Label)
            End Get
        End Property
    End Class

    <Serializable()> _
    Public Class NodeCollection
        Inherits CollectionBase

        Public Sub Add(ByVal node As Node)
            List.Add(node)
        End Sub

        Public Sub Remove(ByVal node As Node)
            List.Remove(node)
        End Sub

        Public Function Contains(ByVal node As Node) As Boolean
            Return List.Contains(node)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Node
            Get
                Return CType(List(index), Node)
            End Get
        End Property
    End Class

    ''' <summary>Any item on the page. Bounds are in page units; a connector runs from the
    ''' bounds' top left corner to its bottom right one.</summary>
    <Serializable()> _
    Public MustInherit Class Node
        Public Property Name As String = ""
        Public Property Bounds As RectangleF
        Public Property RotationAngle As Single
        Public ReadOnly Property Labels As New LabelCollection
        Public Property AllowLabelDrag As Boolean = True
        Public ReadOnly Property EditStyle As New EditStyle
        Public ReadOnly Property LineStyle As New LineStyle
        ''' <summary>Connection ports, as offsets from the bounds' top left corner.</summary>
        Public ReadOnly Property Ports As New ArrayList

        Protected Sub New(ByVal bounds As RectangleF)
            Me.Bounds = bounds
            Name = Me.GetType().Name
        End Sub

        Friend MustOverride Function CreatePath() As GraphicsPath

        Friend Sub Offset(ByVal dx As Single, ByVal dy As Single)
            Bounds = New RectangleF(Bounds.X + dx, Bounds.Y + dy, Bounds.Width, Bounds.Height)
        End Sub

        Friend Function Center() As PointF
            Return New PointF(Bounds.X + Bounds.Width / 2, Bounds.Y + Bounds.Height / 2)
        End Function

        Private Function CreateTurnedPath() As GraphicsPath
            Dim path As GraphicsPath = CreatePath()
            Using turn As New Matrix()
                turn.RotateAt(-RotationAngle, Center())
                path.Transform(turn)
            End Using
            Return path
        End Function

        Friend Function Contains(ByVal point As PointF) As Boolean
            Using path As GraphicsPath = CreateTurnedPath(), pen As New Pen(Color.Black, 6)
                Return path.IsVisible(point) OrElse path.IsOutlineVisible(point, pen)
            End Using
        End Function

        Friend Sub Draw(ByVal g As Graphics, ByVal selected As Boolean)
            Using path As GraphicsPath = CreateTurnedPath(), pen As New Pen(LineStyle.LineColor, LineStyle.LineWidth)
                If TypeOf Me Is FilledPath Then
                    Using brush As Brush = CType(Me, FilledPath).FillStyle.CreateBrush()
                        g.FillPath(brush, path)
                    End Using
                End If
                g.DrawPath(pen, path)
                If selected Then
                    Using mark As New Pen(Color.Blue, 1)
                        mark.DashStyle = DashStyle.Dash
                        g.DrawRectangle(mark, System.Drawing.Rectangle.Round(path.GetBounds()))
                    End Using
                End If
            End Using
            For Each port As PointF In Ports
                g.DrawLine(Pens.Blue, Bounds.X + port.X - 3, Bounds.Y + port.Y - 3, Bounds.X + port.X + 3, Bounds.Y + port.Y + 3)
                g.DrawLine(Pens.Blue, Bounds.X + port.X - 3, Bounds.Y + port.Y + 3, Bounds.X + port.X + 3, Bounds.Y + port.Y - 3)
            Next
            For Each label As Label In Labels
                label.Draw(g, Bounds)
            Next
        End Sub

        Friend Function Copy() As Node
            Using stream As New MemoryStream()
                Dim formatter As New BinaryFormatter()
                formatter.Serialize(stream, Me)
                stream.Position = 0
                Return CType(formatter.Deserialize(stream), Node)
            End Using
        End Function
    End Class

    <Serializable()> _
    Public MustInherit Class FilledPath
        Inherits Node

        Public ReadOnly Property FillStyle As New FillStyle

        Protected Sub New(ByVal bounds As RectangleF)
            MyBase.New(bounds)
        End Sub
    End Class

    <Serializable()> _
    Public Class Rectangle
        Inherits FilledPath

        Public Sub New(ByVal bounds As RectangleF)
            MyBase.New(bounds)
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddRectangle(Bounds)
            Return path
        End Function
    End Class

    <Serializable()> _
    Public Class RoundRect
        Inherits FilledPath

        Public Sub New(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            MyBase.New(New RectangleF(x, y, width, height))
        End Sub

        ''' <summary>
        ''' The units argument is ignored, so the numbers are taken as page units, unlike
        ''' Syncfusion's shapes, which read them in the given measure units.
        ''' </summary>
        Public Sub New(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal units As MeasureUnits)
            Me.New(x, y, width, height)
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            Dim r As Single = Math.Max(1, Math.Min(8, Math.Min(Bounds.Width, Bounds.Height) / 2))
            path.AddArc(Bounds.X, Bounds.Y, 2 * r, 2 * r, 180, 90)
            path.AddArc(Bounds.Right - 2 * r, Bounds.Y, 2 * r, 2 * r, 270, 90)
            path.AddArc(Bounds.Right - 2 * r, Bounds.Bottom - 2 * r, 2 * r, 2 * r, 0, 90)
            path.AddArc(Bounds.X, Bounds.Bottom - 2 * r, 2 * r, 2 * r, 90, 90)
            path.CloseFigure()
            Return path
        End Function
    End Class

    <Serializable()> _
    Public Class Ellipse
        Inherits FilledPath

        Public Sub New(ByVal bounds As RectangleF)
            MyBase.New(bounds)
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddEllipse(Bounds)
            Return path
        End Function
    End Class

    ''' <summary>A text on the page, drawn as its label with no outline.</summary>
    <Serializable()> _
    Public Class TextNode
        Inherits Node

        Public Sub New(ByVal text As String, ByVal bounds As RectangleF)
            MyBase.New(bounds)
            Labels.Add(New Label(Me, text))
            LineStyle.LineColor = Color.Transparent
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddRectangle(Bounds)
            Return path
        End Function
    End Class

    <Serializable()> _
    Public Class Decorator
        Public ReadOnly Property FillStyle As New FillStyle
        Public ReadOnly Property LineStyle As New LineStyle
    End Class

    <Serializable()> _
    Public MustInherit Class ConnectorBase
        Inherits Node

        ''' <summary>
        ''' HeadDecorator is never drawn in this stub, so its fill and line styles show nothing,
        ''' unlike Syncfusion's connectors, which draw the head decorator at their end point.
        ''' </summary>
        Public ReadOnly Property HeadDecorator As New Decorator

        Protected Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(New RectangleF(start.X, start.Y, [end].X - start.X, [end].Y - start.Y))
        End Sub

        Protected ReadOnly Property StartPoint As PointF
            Get
                Return Bounds.Location
            End Get
        End Property

        Protected ReadOnly Property EndPoint As PointF
            Get
                Return New PointF(Bounds.Right, Bounds.Bottom)
            End Get
        End Property
    End Class

    <Serializable()> _
    Public Class LineConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddLine(StartPoint, EndPoint)
            Return path
        End Function
    End Class

    ''' <summary>A straight line with an arrow head at its end.</summary>
    <Serializable()> _
    Public Class DirectedLineConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddLine(StartPoint, EndPoint)
            Dim angle As Double = Math.Atan2(EndPoint.Y - StartPoint.Y, EndPoint.X - StartPoint.X)
            path.StartFigure()
            path.AddLines(New PointF() {
                New PointF(CSng(EndPoint.X - 10 * Math.Cos(angle - 0.4)), CSng(EndPoint.Y - 10 * Math.Sin(angle - 0.4))),
                EndPoint,
                New PointF(CSng(EndPoint.X - 10 * Math.Cos(angle + 0.4)), CSng(EndPoint.Y - 10 * Math.Sin(angle + 0.4)))})
            Return path
        End Function
    End Class

    ''' <summary>Runs across, then down, with one right angle.</summary>
    <Serializable()> _
    Public Class OrthogonalConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddLines(New PointF() {StartPoint, New PointF(EndPoint.X, StartPoint.Y), EndPoint})
            Return path
        End Function
    End Class

    ''' <summary>Runs across half way, down, then across again.</summary>
    <Serializable()> _
    Public Class PolyLineConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim middle As Single = (StartPoint.X + EndPoint.X) / 2
            Dim path As New GraphicsPath()
            path.AddLines(New PointF() {StartPoint, New PointF(middle, StartPoint.Y), New PointF(middle, EndPoint.Y), EndPoint})
            Return path
        End Function
    End Class

    <Serializable()> _
    Public Class SplineConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddCurve(New PointF() {StartPoint, New PointF(Bounds.X + Bounds.Width / 2, Bounds.Y), EndPoint})
            Return path
        End Function
    End Class

    <Serializable()> _
    Public Class BezierConnector
        Inherits ConnectorBase

        Public Sub New(ByVal start As PointF, ByVal [end] As PointF)
            MyBase.New(start, [end])
        End Sub

        Friend Overrides Function CreatePath() As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddBezier(StartPoint, New PointF(EndPoint.X, StartPoint.Y), New PointF(StartPoint.X, EndPoint.Y), EndPoint)
            Return path
        End Function
    End Class

    ''' <summary>Width and height of the page, or of its scale.</summary>
    Public Class PageSize
        Implements ICloneable

        Private m_Width, m_Height As Single
        Friend Owner As Model

        Public Property DisplayName As String

        Public Property Width As Single
            Get
                Return m_Width
            End Get
            Set(ByVal value As Single)
                m_Width = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public Property Height As Single
            Get
                Return m_Height
            End Get
            Set(ByVal value As Single)
                m_Height = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy As PageSize = CType(MemberwiseClone(), PageSize)
            copy.Owner = Nothing
            Return copy
        End Function
    End Class

    ''' <summary>Keeps each change to the page as a pair of steps, one that takes it back and one
    ''' that makes it again.</summary>
    Public Class HistoryManager
        Private ReadOnly undoSteps As New Stack(Of Action())
        Private ReadOnly redoSteps As New Stack(Of Action())
        Private replaying As Boolean

        ''' <summary>
        ''' Here steps are recorded only by Model.Add and Model.Remove; Diagram.MoveNodes,
        ''' SizeSelection and Rotate change nodes without recording, so those changes are not
        ''' undone, unlike Syncfusion's history manager, which records them.
        ''' </summary>
        Friend Sub Record(ByVal undo As Action, ByVal redo As Action)
            If replaying Then Return
            undoSteps.Push(New Action() {undo, redo})
            redoSteps.Clear()
        End Sub

        Friend Sub Clear()
            undoSteps.Clear()
            redoSteps.Clear()
        End Sub

        Public Sub Undo()
            Replay(undoSteps, redoSteps, 0)
        End Sub

        Public Sub Redo()
            Replay(redoSteps, undoSteps, 1)
        End Sub

        Private Sub Replay(ByVal from As Stack(Of Action()), ByVal [to] As Stack(Of Action()), ByVal stepIndex As Integer)
            If from.Count = 0 Then Return
            Dim change As Action() = from.Pop()
            replaying = True
            Try
                change(stepIndex)()
            Finally
                replaying = False
            End Try
            [to].Push(change)
        End Sub
    End Class

    Public Class Binding
        Public Property DefaultConnector As Object
        Public Property DefaultNode As Object
        Public Property Diagram As Controls.Diagram
        Public Property Id As String
        Public Property Label As List(Of String)
        Public Property ParentId As String
    End Class

    ''' <summary>A named group of symbols. A resource gives it as text, "Name: Kind, Kind", each
    ''' kind a node class of this namespace.</summary>
    <TypeConverter(GetType(SymbolPaletteConverter))> _
    Public Class SymbolPalette
        Public Property Name As String
        Public ReadOnly Property Nodes As New NodeCollection
    End Class

    Public Class SymbolPaletteConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object) As Object
            If Not TypeOf value Is String Then Return MyBase.ConvertFrom(context, culture, value)
            Dim parts As String() = CStr(value).Split(":"c)
            Dim palette As New SymbolPalette With {.Name = parts(0).Trim()}
            For Each kind As String In parts(1).Split(","c)
                palette.Nodes.Add(CreateSymbol(kind.Trim()))
            Next
            Return palette
        End Function

        Private Shared Function CreateSymbol(ByVal kind As String) As Node
            Dim type As Type = GetType(Node).Assembly.GetType("Syncfusion.Windows.Forms.Diagram." & kind, True)
            If GetType(ConnectorBase).IsAssignableFrom(type) Then
                Return CType(Activator.CreateInstance(type, New PointF(0, 0), New PointF(100, 0)), Node)
            ElseIf type Is GetType(RoundRect) Then
                Return New RoundRect(0, 0, 100, 60)
            ElseIf type Is GetType(TextNode) Then
                Return New TextNode("Text", New RectangleF(0, 0, 100, 20))
            End If
            Return CType(Activator.CreateInstance(type, New RectangleF(0, 0, 100, 60)), Node)
        End Function
    End Class

    Public Class Model
        Inherits Component
        Implements ISupportInitialize

        Private m_DocumentSize As PageSize
        Friend Event Changed As EventHandler

        Public Property AlignmentType As AlignmentType
        ''' <summary>
        ''' BackgroundStyle is only kept; DrawPage fills the page white whatever it holds, unlike
        ''' Syncfusion's model, whose page background is filled in this style.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New FillStyle
        Public ReadOnly Property DocumentScale As New PageSize
        Public ReadOnly Property LineStyle As New LineStyle
        Public Property LogicalSize As SizeF
        Public Property Padding As Padding
        Public ReadOnly Property ShadowStyle As New FillStyle
        ''' <summary>
        ''' LineBridgingEnabled and BridgeStyle are only kept; crossing connectors are drawn
        ''' plainly, unlike Syncfusion's model, which draws a bridge where connectors cross.
        ''' </summary>
        Public Property LineBridgingEnabled As Boolean
        Public Property BridgeStyle As BridgeStyle
        Public ReadOnly Property HistoryManager As New HistoryManager
        Public ReadOnly Property Nodes As New NodeCollection

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            DocumentSize = New PageSize()
        End Sub

        Public Property DocumentSize As PageSize
            Get
                Return m_DocumentSize
            End Get
            Set(ByVal value As PageSize)
                m_DocumentSize = value
                value.Owner = Me
                OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub AppendChild(ByVal node As Node)
            Add(New Node() {node})
        End Sub

        ''' <summary>Adds the nodes as one change that Undo takes back.</summary>
        Friend Sub Add(ByVal added As IList(Of Node))
            For Each node As Node In added
                Nodes.Add(node)
            Next
            HistoryManager.Record(Sub() Remove(added), Sub() Add(added))
            OnChanged()
        End Sub

        Friend Sub Remove(ByVal removed As IList(Of Node))
            For Each node As Node In removed
                Nodes.Remove(node)
            Next
            HistoryManager.Record(Sub() Add(removed), Sub() Remove(removed))
            OnChanged()
        End Sub

        Public Sub Clear()
            Nodes.Clear()
            HistoryManager.Clear()
            OnChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
