' Plain stand-in for Syncfusion's Windows Forms controls (the shared settings, the group bar item's
' styles and the splash panel), which no package registry serves here. Written from this
' program's calls, with only the members it uses.

Namespace Syncfusion.Windows.Forms

    Public Enum OfficeScrollBars
        Office2007
    End Enum

    Public Enum VisualStyle
        [Default]
    End Enum

    Public Enum Appearance
        Office2016
    End Enum

End Namespace

Namespace Syncfusion.Drawing

    Public Enum GradientStyle
        Vertical
    End Enum

    ''' <summary>A two colour gradient, from top to bottom.</summary>
    Public Class BrushInfo
        Private ReadOnly m_From, m_To As Color

        Public Sub New(ByVal style As GradientStyle, ByVal from As Color, ByVal [to] As Color)
            m_From = from
            m_To = [to]
        End Sub

        Friend Function CreateBrush(ByVal area As System.Drawing.Rectangle) As Brush
            Return New LinearGradientBrush(area, m_From, m_To, LinearGradientMode.Vertical)
        End Function
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    Public Enum TextAlignment
        Center
    End Enum

    Public Enum SplashAlignment
        Center
        MousePosition
    End Enum

    ''' <summary>A group bar's header: its text and colour, and the control it shows.</summary>
    Public Class GroupBarItem
        Public Property BackColor As Color
        Public Property Client As Control
        Public Property Text As String
    End Class

    Public Class GroupBarItemStyle
        Public Property ForeColor As Color
        Public Property HoverForeColor As Color
        Public Property SelectedForeColor As Color
    End Class

    Public Class GroupBarCollapsedViewStyle
        Public Property ForeColor As Color
        Public Property SelectedForeColor As Color
        Public ReadOnly Property ItemStyle As New GroupBarItemStyle
    End Class

    Public Class GroupBarStackedViewStyle
        Public Property HeaderForeColor As Color
        Public ReadOnly Property CollapsedItemStyle As New GroupBarItemStyle
    End Class

    Public Class GroupBarThemeStyle
        Public Property BackColor As Color
        Public ReadOnly Property CollapsedViewStyle As New GroupBarCollapsedViewStyle
        Public ReadOnly Property ItemStyle As New GroupBarItemStyle
        Public ReadOnly Property StackedViewStyle As New GroupBarStackedViewStyle
    End Class

    Public Class SplashControl
        Inherits Component

        Public Property HideHostForm As Boolean
    End Class

    ''' <summary>A panel shown in a borderless window of its own, over its owner, that closes by
    ''' itself after TimerInterval milliseconds.</summary>
    Public Class SplashPanel
        Inherits Panel

        Public Property AnimationSpeed As Integer
        Public Property BackgroundColor As Syncfusion.Drawing.BrushInfo
        Public Property DesktopAlignment As SplashAlignment
        Public Property DiscreetLocation As Point
        Public Property ShowAnimation As Boolean
        Public Property SuspendAutoCloseWhenMouseOver As Boolean
        Public Property TimerInterval As Integer

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If BackgroundColor Is Nothing OrElse ClientRectangle.IsEmpty Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            Using brush As Brush = BackgroundColor.CreateBrush(ClientRectangle)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
        End Sub

        ''' <summary>Shows the panel at the position, or centred over the owner when the position is
        ''' empty; a modal splash returns only once it has closed.</summary>
        Public Sub ShowSplash(ByVal position As Point, ByVal owner As Form, ByVal modal As Boolean)
            Dim window As New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False,
                .ClientSize = New Size(Math.Max(Width, 320), Math.Max(Height, 200))}
            window.StartPosition = FormStartPosition.Manual
            window.Location = If(position.IsEmpty, New Point(owner.Left + (owner.Width - window.Width) \ 2, owner.Top + (owner.Height - window.Height) \ 2), position)
            Dock = DockStyle.Fill
            window.Controls.Add(Me)
            Dim closer As New Timer With {.Interval = TimerInterval}
            AddHandler closer.Tick, Sub()
                                        closer.Dispose()
                                        window.Close()
                                    End Sub
            ' The panel is taken back out, so that closing the window does not dispose it.
            AddHandler window.FormClosed, Sub() window.Controls.Remove(Me)
            closer.Start()
            If modal Then
                window.ShowDialog(owner)
                window.Dispose()
            Else
                window.Show(owner)
            End If
        End Sub
    End Class

End Namespace
