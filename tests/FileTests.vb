Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization.Formatters.Soap
Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Checks the File commands against the running program: New answered Yes or No, Open of binary and
''' SOAP drawings, the save and export items, and Exit answered No. Each modal dialog is closed by
''' an Answer armed before the click, and Captions records which dialogs appeared and in what order.
''' AssertStampAndMessage checks the stamp and message nodes that a new page starts with.
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' Single makes the check fail if the stamp or the message is missing or appears twice.
    ''' </summary>
    Private Shared Sub AssertStampAndMessage()
        Assert.Equal({"Quick P&ID", "DEMO VERSION"}, LabelsOf(Nodes().OfType(Of RoundRect)().Single()))
        Assert.StartsWith("Demo version only allow access to", LabelsOf(Nodes().OfType(Of Syncfusion.Windows.Forms.Diagram.Rectangle)().Single()).Single())
    End Sub

    <Fact>
    Public Sub NewAnsweredYesClearsThePageAndPutsTheStampBack()
        OnUi(Sub()
                 Dim page = Program.Forms.PDF
                 page.Diagram1.Model.AppendChild(New Ellipse(New RectangleF(300, 300, 40, 40)))
                 ' Edit mode on the Valves group is switched off so the test can show that New
                 ' sets it back on.
                 page.ValvesPaletteGroupView.EditMode = False
                 Captions.Clear()
                 Answer(DialogResult.Yes)
                 ' New asks with a "New Project" dialog. Yes clears the added ellipse, leaving
                 ' only the two start nodes.
                 Program.Forms.SoftwareMainForm.NewToolStripButton.PerformClick()
                 Assert.Equal({"New Project"}, Captions)
                 Assert.Equal(2, Nodes().Count)
                 AssertStampAndMessage()
                 Assert.True(page.ValvesPaletteGroupView.EditMode)
             End Sub)
    End Sub

    <Fact>
    Public Sub NewAnsweredNoLeavesThePage()
        OnUi(Sub()
                 NewPage()
                 Dim added As New Ellipse(New RectangleF(300, 300, 40, 40))
                 Program.Forms.PDF.Diagram1.Model.AppendChild(added)
                 Answer(DialogResult.No)
                 Program.Forms.SoftwareMainForm.NewToolStripMenuItem.PerformClick()
                 Assert.Contains(added, Nodes())
                 ' Answering No keeps the page: two start nodes plus the ellipse, 3.
                 Assert.Equal(3, Nodes().Count)
             End Sub)
    End Sub

    <Theory>
    <InlineData(".pfd")>
    <InlineData(".xml")>
    Public Sub OpenLoadsTheDrawing(ByVal extension As String)
        ' The drawing is built and serialized before OnUi, into a temporary file named after the
        ' extension. Open must read both formats.
        Dim drawing As New NodeCollection
        Dim tank As New Syncfusion.Windows.Forms.Diagram.Rectangle(New RectangleF(100, 120, 80, 60))
        tank.Labels.Add(New Syncfusion.Windows.Forms.Diagram.Label(tank, "Tank T-1"))
        drawing.Add(tank)
        drawing.Add(New LineConnector(New PointF(180, 150), New PointF(300, 150)))
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "drawing" & extension)
        Using stream As FileStream = File.Create(path)
            ' The cast gives both branches of If the common type IFormatter.
            Dim formatter As IFormatter = If(extension = ".pfd", CType(New BinaryFormatter(), IFormatter), New SoapFormatter())
            formatter.Serialize(stream, drawing)
        End Using
        OnUi(Sub()
                 NewPage()
                 Answer(DialogResult.OK, Sub(dialog)
                                             ' The file name is typed into the first plain
                                             ' ComboBox (exact type, not a subclass) that is still
                                             ' empty, and the dialog's accept button is then
                                             ' clicked.
                                             dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.Text = "").Text = path
                                             CType(dialog.AcceptButton, Button).PerformClick()
                                         End Sub)
                 Program.Forms.SoftwareMainForm.OpenToolStripButton.PerformClick()
                 Dim loaded = Nodes()
                 ' The loaded drawing replaces the page, so only its two nodes remain, without the
                 ' stamp and message.
                 Assert.Equal(2, loaded.Count)
                 Assert.Equal({"Tank T-1"}, LabelsOf(loaded.OfType(Of Syncfusion.Windows.Forms.Diagram.Rectangle)().Single()))
                 ' The connector from (180, 150) to (300, 150) comes back with width 300 - 180 =
                 ' 120 and zero height.
                 Assert.Equal(New RectangleF(180, 150, 120, 0), loaded.OfType(Of LineConnector)().Single().Bounds)
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveSaveAsAndExportShowTheDemoMessageOnly()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim items As ToolStripItem() = {main.SaveToolStripMenuItem, main.SaveToolStripButton, main.SaveAsToolStripMenuItem,
                     main.JpegToolStripMenuItem, main.GifToolStripMenuItem, main.PngToolStripMenuItem, main.SvgFileToolStripMenuItem,
                     main.BmpFileToolStripMenuItem, main.TiffFileToolStripMenuItem, main.ExifFileToolStripMenuItem, main.IcoFileToolStripMenuItem}
                 Captions.Clear()
                 For Each item In items
                     ' Each Answer timer disposes itself after closing one dialog, so a new one is
                     ' armed for every item.
                     Answer(DialogResult.OK)
                     item.PerformClick()
                 Next
                 ' The expected list has one "Demo version limitation" caption per item, 11 in
                 ' all, and no other dialog appears in between.
                 Assert.Equal(Enumerable.Repeat("Demo version limitation", items.Length), Captions)
             End Sub)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsTheProgramRunning()
        OnUi(Sub()
                 Captions.Clear()
                 Answer(DialogResult.No)
                 Program.Forms.SoftwareMainForm.ExitButton.PerformClick()
                 Assert.Equal({"Exit Application"}, Captions)
                 ' Pumping lets any delayed close run before the form is checked for still being
                 ' alive and shown.
                 Pump(300)
                 Assert.False(Program.Forms.SoftwareMainForm.IsDisposed)
                 Assert.True(Program.Forms.SoftwareMainForm.Visible)
             End Sub)
    End Sub

End Class
