Imports System.Reflection
Imports System.Threading
Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs the program once, through its own start, on one thread of its own; each test's UI
''' work is done on that thread, where the program's default form instances live.</summary>
Friend Module TheProgram

    Private ReadOnly started As New ManualResetEvent(False)
    Private uiThread As Thread
    Private mainForm As Form

    ''' <summary>The page's nodes as the program's start left them.</summary>
    Friend StartNodes As List(Of Node)

    ''' <summary>The captions of the dialogs that Answer closed, in order.</summary>
    Friend ReadOnly Captions As New List(Of String)

    Friend Sub OnUi(ByVal work As Action)
        SyncLock started
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf RunProgram) With {.IsBackground = True}
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
                AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf EndProgram
                Assert.True(started.WaitOne(60000), "the program did not start")
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        mainForm.Invoke(Sub()
                            Try
                                work()
                            Catch ex As Exception
                                failure = ex
                            End Try
                        End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Ends the program's message loop, so that the test domain can unload.</summary>
    Private Sub EndProgram(ByVal sender As Object, ByVal e As EventArgs)
        mainForm.BeginInvoke(New Action(AddressOf Application.ExitThread))
        uiThread.Join(10000)
    End Sub

    Private Sub RunProgram()
        Dim ready As EventHandler = Nothing
        ready = Sub()
                    RemoveHandler Application.Idle, ready
                    mainForm = Program.Forms.SoftwareMainForm
                    StartNodes = Program.Forms.PDF.Diagram1.Model.Nodes.Cast(Of Node)().ToList()
                    started.Set()
                End Sub
        AddHandler Application.Idle, ready
        Program.Application.Run(New String() {})
    End Sub

    ''' <summary>Answers the next modal dialog: prepare, when given, works on it first, then it is
    ''' closed with the result.</summary>
    Friend Sub Answer(ByVal result As DialogResult, Optional ByVal prepare As Action(Of Form) = Nothing)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   Captions.Add(dialog.Text)
                                   If prepare IsNot Nothing Then prepare(dialog)
                                   If dialog.Visible Then dialog.DialogResult = result
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Lets the program handle what is waiting, timers and painting included, for a while.</summary>
    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Sends a mouse event ("Down", "Move" or "Up") to a control, as Windows Forms would.</summary>
    Friend Sub Mouse(ByVal target As Control, ByVal kind As String, ByVal x As Integer, ByVal y As Integer)
        Dim handler As MethodInfo = GetType(Control).GetMethod("OnMouse" & kind, BindingFlags.Instance Or BindingFlags.NonPublic)
        handler.Invoke(target, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Friend Sub Drag(ByVal target As Control, ByVal from As Point, ByVal [to] As Point)
        Mouse(target, "Down", from.X, from.Y)
        Mouse(target, "Move", [to].X, [to].Y)
        Mouse(target, "Up", [to].X, [to].Y)
    End Sub

    Friend Sub Click(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        Drag(target, New Point(x, y), New Point(x, y))
    End Sub

    ''' <summary>Clicks a tool strip's item with the mouse, as a user does.</summary>
    Friend Sub ClickItem(ByVal item As ToolStripItem)
        Dim center As New Point(item.Bounds.X + item.Bounds.Width \ 2, item.Bounds.Y + item.Bounds.Height \ 2)
        Mouse(item.Owner, "Move", center.X, center.Y)
        Click(item.Owner, center.X, center.Y)
    End Sub

    ''' <summary>Starts a new page through File > New answered Yes, at 100 % with the select tool.</summary>
    Friend Sub NewPage()
        Answer(DialogResult.Yes)
        Program.Forms.SoftwareMainForm.NewToolStripMenuItem.PerformClick()
        Program.Forms.SoftwareMainForm.ZoomResetToolStripButton.PerformClick()
    End Sub

    Friend Function Nodes() As List(Of Node)
        Return Program.Forms.PDF.Diagram1.Model.Nodes.Cast(Of Node)().ToList()
    End Function

    Friend Function LabelsOf(ByVal node As Node) As String()
        Return Enumerable.Range(0, node.Labels.Count).Select(Function(i) node.Labels(i).Text).ToArray()
    End Function

End Module
