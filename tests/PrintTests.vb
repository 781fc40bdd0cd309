Imports System.Drawing.Printing
Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Checks printing, print preview, page size and orientation against the running program. Printing
''' expects a printer that writes PDF files into a "PDF" folder under the user's profile, and
''' detects the output by a rise in that folder's file count. Dialogs are closed by Answer. Accept
''' presses the dialog's accept button, and print preview captures its document before the dialog
''' closes. The page-size tests change the model's document size and restore it at the end, because
''' the page is shared with every other test.
''' </summary>
Public Class PrintTests

    Private Shared Sub Accept(ByVal dialog As Form)
        ' If the dialog has no accept button, Answer still closes it by setting its DialogResult.
        If dialog.AcceptButton IsNot Nothing Then CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub PrintWritesThePageToThePrinter()
        Dim output As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(output)
        ' Output from earlier runs is counted first, so only a new file counts as success.
        Dim before As Integer = Directory.GetFiles(output).Length
        OnUi(Sub()
                 NewPage()
                 Dim pump As New Syncfusion.Windows.Forms.Diagram.Rectangle(New RectangleF(300, 300, 80, 60))
                 pump.Labels.Add(New Syncfusion.Windows.Forms.Diagram.Label(pump, "Pump P-1"))
                 Program.Forms.PDF.Diagram1.Model.AppendChild(pump)
                 Answer(DialogResult.OK, AddressOf Accept)
                 Program.Forms.SoftwareMainForm.PrintToolStripMenuItem.PerformClick()
             End Sub)
        ' The printer writes its file asynchronously. Polling every 500 ms for up to 60 s happens
        ' outside OnUi, which leaves the UI thread free.
        Dim until As Date = Date.Now.AddSeconds(60)
        While Directory.GetFiles(output).Length = before AndAlso Date.Now < until
            Threading.Thread.Sleep(500)
        End While
        Assert.True(Directory.GetFiles(output).Length > before, "no PDF came from the printer")
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsTheDiagramOnOnePage()
        OnUi(Sub()
                 Dim shown As PrintDocument = Nothing
                 ' Cancel closes the preview. The prepare step first keeps the document the
                 ' preview was showing.
                 Answer(DialogResult.Cancel, Sub(dialog) shown = CType(dialog, PrintPreviewDialog).Document)
                 Program.Forms.SoftwareMainForm.PrintPreviewToolStripMenuItem.PerformClick()
                 Assert.IsType(Of DiagramPrintDocument)(shown)
                 ' PreviewPrintController renders the pages in memory, so printing through it
                 ' counts the pages without using a printer.
                 Dim pages As New PreviewPrintController()
                 shown.PrintController = pages
                 shown.Print()
                 Assert.Single(pages.GetPreviewPageInfo())
             End Sub)
    End Sub

    <Fact>
    Public Sub PageSizeAnsweredOkSetsThePageAndCancelLeavesIt()
        OnUi(Sub()
                 Dim diagram = Program.Forms.PDF.Diagram1
                 ' The dialog's first two number boxes take width 800 and height 600, and clearing
                 ' its only check box switches off landscape.
                 Dim edit As Action(Of Form) = Sub(dialog)
                                                   Dim boxes = dialog.Controls.OfType(Of NumericUpDown)().ToArray()
                                                   boxes(0).Value = 800
                                                   boxes(1).Value = 600
                                                   dialog.Controls.OfType(Of CheckBox)().Single().Checked = False
                                               End Sub
                 Answer(DialogResult.OK, Sub(dialog)
                                             ' The dialog opens showing the current width, 1169.
                                             Assert.Equal(1169D, dialog.Controls.OfType(Of NumericUpDown)().First().Value)
                                             edit(dialog)
                                         End Sub)
                 diagram.Model.DocumentSize.Width = 1169
                 diagram.Model.DocumentSize.Height = 827
                 diagram.View.PageSettings.Landscape = True
                 Program.Forms.SoftwareMainForm.PageSizeToolStripMenuItem.PerformClick()
                 Assert.Equal(New SizeF(800, 600), New SizeF(diagram.Model.DocumentSize.Width, diagram.Model.DocumentSize.Height))
                 Assert.False(diagram.View.PageSettings.Landscape)

                 diagram.View.PageSettings.Landscape = True
                 ' The same edits are made, but Cancel must discard them. Only the width reset to
                 ' 1169 beforehand changes, giving 1169 x 600 and landscape still on.
                 Answer(DialogResult.Cancel, edit)
                 diagram.Model.DocumentSize.Width = 1169
                 Program.Forms.SoftwareMainForm.PageSizeToolStripMenuItem.PerformClick()
                 Assert.Equal(New SizeF(1169, 600), New SizeF(diagram.Model.DocumentSize.Width, diagram.Model.DocumentSize.Height))
                 Assert.True(diagram.View.PageSettings.Landscape)
                 ' Restores the start height so that later tests see 1169 x 827.
                 diagram.Model.DocumentSize.Height = 827
             End Sub)
    End Sub

    <Fact>
    Public Sub PortraitAndLandscapeTurnThePageOnlyWhenItLiesTheOtherWay()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim size = Program.Forms.PDF.Diagram1.Model.DocumentSize
                 size.Width = 1169
                 size.Height = 827
                 ' Portrait swaps a wider-than-tall page, 1169 x 827, into 827 x 1169. A second
                 ' press changes nothing, and Landscape behaves the same way in reverse.
                 main.PortraitToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(827, 1169), New SizeF(size.Width, size.Height))
                 main.PortraitToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(827, 1169), New SizeF(size.Width, size.Height))
                 main.LandscapeToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(1169, 827), New SizeF(size.Width, size.Height))
                 main.LandscapeToolStripButton.PerformClick()
                 Assert.Equal(New SizeF(1169, 827), New SizeF(size.Width, size.Height))
             End Sub)
    End Sub

End Class
