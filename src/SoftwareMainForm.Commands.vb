Imports Syncfusion.Windows.Forms.Diagram
Imports System.IO
Partial Public Class SoftwareMainForm
    Inherits System.Windows.Forms.Form

    'New file
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        ' The project is reset only when the user answers Yes; No leaves the diagram, file name
        ' and flags as they were.
        If MsgBox("Are you sure you want to start a new project?", Title:="New Project", Buttons:=MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Clearing the model first means the two notice shapes added below are the only
            ' content of the new diagram.
            PDF.Diagram1.Model.Clear()
            ' The new diagram is no longer tied to a file on disk, and SavePrompt is set True
            ' here, while OpenFile sets it False after a load.
            MyFilename = Nothing
            SavePrompt = True
            ' Shows the diagram page again if it was hidden, so the new empty diagram is visible.
            PDF.Visible = True

            'This part add demo version message
            Dim roundRect As RoundRect = New RoundRect(0, 0, 160, 30, MeasureUnits.Pixel)
            'TextLabel
            Dim textLabel As Label = New Label(roundRect, "Quick P&ID")
            ' The 160 by 30 pixel banner has two labels: this 9 pt one at the top centre and a 16
            ' pt one at the bottom centre.
            textLabel.Position = Position.TopCenter
            textLabel.FontStyle.Bold = True
            textLabel.FontStyle.Family = "Corbel"
            textLabel.FontStyle.Size = 9
            roundRect.Labels.Add(textLabel)
            ' This second label is added to the same rectangle as the first, so the two labels
            ' share one banner shape.
            Dim demoLabel As Label = New Label(roundRect, "DEMO VERSION")
            demoLabel.Position = Syncfusion.Windows.Forms.Diagram.Position.BottomCenter
            demoLabel.OffsetX = 0
            demoLabel.OffsetY = 0
            demoLabel.FontStyle.Bold = True
            demoLabel.FontStyle.Italic = True
            demoLabel.FontStyle.Family = "Corbel"
            demoLabel.FontStyle.Size = 16
            demoLabel.Orientation = LabelOrientation.EightWay
            demoLabel.HorizontalAlignment = StringAlignment.Center
            demoLabel.VerticalAlignment = StringAlignment.Far
            roundRect.Labels.Add(demoLabel)
            ' The labels are made read-only, label dragging is turned off and selection is
            ' disabled, so the user cannot edit or pick the banner through normal editing.
            demoLabel.ReadOnly = True
            textLabel.ReadOnly = True
            roundRect.AllowLabelDrag = False
            roundRect.EditStyle.AllowSelect = False
            ' AppendChild adds the banner to the cleared model, and the message rectangle is
            ' appended after it.
            PDF.Diagram1.Model.AppendChild(roundRect)

            ' EditMode is set True on each of the ten palette group views every time a new project
            ' is started.
            PDF.VesselsTanksPaletteGroupView.EditMode = True
            PDF.ValvesPaletteGroupView.EditMode = True
            PDF.SymbolsInstrumentsPaletteGroupView.EditMode = True
            PDF.PumpsPaletteGroupView.EditMode = True
            PDF.MixersPaletteGroupView.EditMode = True
            PDF.HeatExchangersPaletteGroupView.EditMode = True
            PDF.FiltersPaletteGroupView.EditMode = True
            PDF.DryersPaletteGroupView.EditMode = True
            PDF.DriversPaletteGroupView.EditMode = True
            PDF.CompressorsPaletteGroupView.EditMode = True

            ' The rectangle starts at x 10, y 50, below the 30-unit-high banner at the origin, so
            ' the two shapes do not overlap.
            Dim messageRectangle As Rectangle = New Rectangle(New Drawing.RectangleF(10, 50, 200, 200))
            Dim messageLabel As New Label
            messageLabel.Constraints = LabelConstraints.PointToPoint
            ' vbNewLine splits the notice into three text lines inside the 200 by 200 rectangle.
            messageLabel.Text = "Demo version only allow access to" & vbNewLine & "Basic Shapes, Connection Lines, Flow Chart Shapes and Tables Symbols" & vbNewLine & "Other symbols are not available in this demo version"
            messageLabel.FontStyle.Family = "Corbel"
            messageLabel.FontStyle.Size = 12
            messageRectangle.Labels.Add(messageLabel)
            PDF.Diagram1.Model.AppendChild(messageRectangle)
        End If
    End Sub


    'Open file
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim OpenDrawing As New OpenFileDialog
        ' The filter offers two entries, and the extension of the chosen file decides which loader
        ' runs below.
        OpenDrawing.Filter = "PFD file(*.pfd)|*.pfd|XML file(*.xml)|*.xml"

        If OpenDrawing.ShowDialog(Me) = DialogResult.OK Then
            Dim Filename As String = OpenDrawing.FileName
            Dim FileInfo As New FileInfo(Filename)
            ' MyFilename is set before the extension is checked, so a name with another extension
            ' still replaces it, but nothing is loaded and SavePrompt keeps its value.
            MyFilename = Filename

            ' ToLower lets ".PFD" and ".pfd" both match; .pfd files go through the binary loader
            ' and .xml files through the SOAP loader.
            If FileInfo.Extension.ToLower() = ".pfd" Then
                ' This handler has no On Error Resume Next, so an exception thrown while loading
                ' leaves the handler before SavePrompt and Refresh are reached.
                PDF.Diagram1.LoadBinary(Filename)
                SavePrompt = False
            ElseIf FileInfo.Extension.ToLower() = ".xml" Then
                PDF.Diagram1.LoadSoap(Filename)
                SavePrompt = False
            End If
            ' Refresh runs after any confirmed dialog, including when neither loader ran.
            PDF.Diagram1.Refresh()
        End If
    End Sub


    'Exit application form
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click, ExitButton.Click
        ' Exit happens only after a Yes answer.
        If MsgBox("Are you sure you want to exit?", Title:="Exit Application", Buttons:=MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    'Cut
    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CutToolStripMenuItem.Click
        ' With On Error Resume Next, any exception from the controller is skipped and the click
        ' has no visible effect; the copy, paste, zoom and tool handlers below follow the same
        ' pattern.
        On Error Resume Next
        PDF.Diagram1.Controller.Cut()
    End Sub
    'Copy
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyToolStripMenuItem.Click
        On Error Resume Next
        PDF.Diagram1.Controller.Copy()

    End Sub
    'Paste
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteToolStripMenuItem.Click
        On Error Resume Next
        PDF.Diagram1.Controller.Paste()
    End Sub


    'ToolBar menu
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Toolbar visibility follows the menu item's Checked state at the moment of the click.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub


    'Load the main form
    Private Sub SoftwareMainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Errors while setting up the main form are skipped, so the page is still shown even if a
        ' step fails.
        On Error Resume Next
        'disable bottons if the diagram is not open
        If PDF.Diagram1 IsNot Nothing AndAlso PDF.Diagram1.Model IsNot Nothing Then
            ' Zoom and pan buttons are enabled only when both the diagram control and its model
            ' exist; this check runs before the page is shown below.
            ZoominToolStripButton.Enabled = True
            ZoomOutToolStripButton.Enabled = True
            ZoomResetToolStripButton.Enabled = True
            PanToolStripButton.Enabled = True
        Else
            ZoominToolStripButton.Enabled = False
            ZoomOutToolStripButton.Enabled = False
            ZoomResetToolStripButton.Enabled = False
            PanToolStripButton.Enabled = False
        End If
        ' The page is made a child before it is shown: under Mono, PDF_Load setting MdiParent on a
        ' shown form raises Load a second time.
        PDF.MdiParent = Me
        PDF.Show()
        Me.Text = "Quick Process & Instrumentation Diagram - DEMO VERSION - Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision


        ToolStripStatusLabel2.Text = "v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        ' The year comes from the system clock at load time, not from the assembly.
        ToolStripStatusLabel4.Text = "Copyright © " & Today.Year & " by Syribex Brinerel MSc. BEng Chemical Engineering AMIChemE"
    End Sub
    'close the form
    Private Sub SoftwareMainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next
        ' Under Mono, Application.Exit raises Closing on this form again: it is let run once.
        RemoveHandler MyBase.Closing, AddressOf SoftwareMainForm_Closing
        ' Exiting the application here closes every form, including the MDI child page.
        Application.Exit()
    End Sub

    Private Sub ZoomToolbarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZoomToolbarToolStripMenuItem.Click
        ' Zoom toolbar visibility follows the menu item's Checked state.
        ZoomToolStrip.Visible = ZoomToolbarToolStripMenuItem.Checked
    End Sub
    'ZoomIn
    Private Sub ZoominToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZoominToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.View.ZoomIn()
    End Sub
    'Zoom out
    Private Sub ZoomOutToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZoomOutToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.View.ZoomOut()
    End Sub
    'Zoom Reset
    Private Sub ZoomResetToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ZoomResetToolStripButton.Click
        On Error Resume Next
        ' ZoomToActual resets the scale, and setting Origin to (0, 0) scrolls the view back to the
        ' diagram's top-left corner.
        PDF.Diagram1.View.ZoomToActual()
        PDF.Diagram1.View.Origin = New PointF(0, 0)
        ' Reactivating the select tool also ends a pan started with the Pan button.
        PDF.Diagram1.Controller.ActivateTool("SelectTool")
    End Sub

    'Pan option
    Private Sub PanToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PanToolStripButton.Click
        On Error Resume Next
        ' The pan tool stays active until another tool is activated, for example by Zoom Reset.
        PDF.Diagram1.Controller.ActivateTool("PanTool")
    End Sub

    'view grid options
    Private Sub GridOptionsToolStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles GridOptionsToolStrip.ItemClicked
        On Error Resume Next
        ' ItemClicked fires for a click on any item of GridOptionsToolStrip; the grid is made
        ' visible if hidden and then switched to line style.
        If PDF.Diagram1.View.Grid.Visible = False Then
            PDF.Diagram1.View.Grid.Visible = True
        End If
        PDF.Diagram1.View.Grid.GridStyle = GridStyle.Line
    End Sub
    'Dot style
    Private Sub DotToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DotToolStripButton.Click
        On Error Resume Next
        ' Showing the grid first means picking a style from a hidden grid also makes it appear.
        If PDF.Diagram1.View.Grid.Visible = False Then
            PDF.Diagram1.View.Grid.Visible = True
        End If
        PDF.Diagram1.View.Grid.GridStyle = GridStyle.Point
    End Sub
    'View RulerToolStrip
    Private Sub RulerToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RulerToolStripButton.Click
        On Error Resume Next
        ' Each click flips the rulers between shown and hidden.
        If PDF.Diagram1.ShowRulers = True Then
            PDF.Diagram1.ShowRulers = False
        Else
            PDF.Diagram1.ShowRulers = True
        End If
    End Sub
    ' No grid
    Private Sub NoGridToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NoGridToolStripButton.Click
        On Error Resume Next
        ' Hiding the grid keeps its style, so Line or Dot brings it back as it was.
        If PDF.Diagram1.View.Grid.Visible = True Then
            PDF.Diagram1.View.Grid.Visible = False
        End If
    End Sub
    'Portrait style
    Private Sub PortraitToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PortraitToolStripButton.Click
        On Error Resume Next
        ' The size is swapped only when wider than tall, so 1100 by 850 becomes 850 by 1100; a
        ' square or portrait page is unchanged.
        If PDF.Diagram1.Model.DocumentSize.Width > PDF.Diagram1.Model.DocumentSize.Height Then
            ' The old height is kept in temp because it is overwritten on the next line.
            Dim temp As Double = PDF.Diagram1.Model.DocumentSize.Height
            PDF.Diagram1.Model.DocumentSize.Height = PDF.Diagram1.Model.DocumentSize.Width
            PDF.Diagram1.Model.DocumentSize.Width = temp
        End If
    End Sub
    'Landscape style
    Private Sub LandscapeToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LandscapeToolStripButton.Click
        On Error Resume Next
        ' The mirror of Portrait: 850 by 1100 becomes 1100 by 850, and a square or landscape page
        ' is unchanged.
        If PDF.Diagram1.Model.DocumentSize.Width < PDF.Diagram1.Model.DocumentSize.Height Then
            Dim temp As Double = PDF.Diagram1.Model.DocumentSize.Width
            PDF.Diagram1.Model.DocumentSize.Width = PDF.Diagram1.Model.DocumentSize.Height
            PDF.Diagram1.Model.DocumentSize.Height = temp
        End If
    End Sub

    'Bridgelines
    Private Sub LineBridgingStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableLineBridgingStripButton.Click
        On Error Resume Next
        ' Clicking this button again while semicircle bridging is on turns bridging off; with
        ' bridging off or another style active, it turns bridging on with semicircles, so it
        ' switches styles rather than turning bridging off.
        If PDF.Diagram1.Model.LineBridgingEnabled = True And PDF.Diagram1.Model.BridgeStyle = BridgeStyle.SemiCircle Then
            PDF.Diagram1.Model.LineBridgingEnabled = False
        Else
            PDF.Diagram1.Model.LineBridgingEnabled = True
            PDF.Diagram1.Model.BridgeStyle = BridgeStyle.SemiCircle
        End If
    End Sub

    Private Sub EnabledBridgeSqToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnabledBridgeSqToolStripButton.Click
        On Error Resume Next
        ' Same toggle rule as the semicircle button, for the square bridge style.
        If PDF.Diagram1.Model.LineBridgingEnabled = True And PDF.Diagram1.Model.BridgeStyle = BridgeStyle.Square Then
            PDF.Diagram1.Model.LineBridgingEnabled = False
        Else
            PDF.Diagram1.Model.LineBridgingEnabled = True
            PDF.Diagram1.Model.BridgeStyle = BridgeStyle.Square
        End If
    End Sub

    Private Sub EnableGapBridgelineToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnableGapBridgelineToolStripButton.Click
        On Error Resume Next
        ' Same toggle rule as the semicircle button, for the gap bridge style.
        If PDF.Diagram1.Model.LineBridgingEnabled = True And PDF.Diagram1.Model.BridgeStyle = BridgeStyle.Gap Then
            PDF.Diagram1.Model.LineBridgingEnabled = False
        Else
            PDF.Diagram1.Model.LineBridgingEnabled = True
            PDF.Diagram1.Model.BridgeStyle = BridgeStyle.Gap
        End If
    End Sub

    ' Lines
    Private Sub LineToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LineToolStripButton.Click
        On Error Resume Next
        ' Each drawing button activates one tool by its name string, and that tool stays active
        ' until another is activated.
        PDF.Diagram1.Controller.ActivateTool("LineLinkTool")
    End Sub
    ' direct line
    Private Sub DirectlineToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DirectlineToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("DirectedLineLinkTool")
    End Sub
    ' Orthogonal line
    Private Sub OrthogonalLineToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OrthogonalLineToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("OrthogonalLinkTool")
    End Sub
    'Polyline
    Private Sub PolyLineToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PolyLineToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("PolylineLinkTool")
    End Sub

    ' Insert spline curve
    Private Sub SplineCurveToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SplineCurveToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("SplineTool")
    End Sub
    'Bezier curve
    Private Sub BezierCurveToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BezierCurveToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("BezierTool")
    End Sub



    'Menu bar
    Private Sub GridOptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridOptionsToolStripMenuItem.Click
        On Error Resume Next
        ' Grid toolbar visibility follows the menu item's Checked state.
        GridOptionsToolStrip.Visible = GridOptionsToolStripMenuItem.Checked

    End Sub

    Private Sub ConnectionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConnectionsToolStripMenuItem.Click
        On Error Resume Next
        ' Connectors toolbar visibility follows the menu item's Checked state.
        ConnectorsToolStrip.Visible = ConnectionsToolStripMenuItem.Checked
    End Sub

    Private Sub CommandsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsToolStripMenuItem.Click
        On Error Resume Next
        ' Commands toolbar visibility follows the menu item's Checked state.
        CommandsToolStrip.Visible = CommandsToolStripMenuItem.Checked
    End Sub
    Private Sub AdvancedPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedPropertiesToolStripMenuItem.Click
        On Error Resume Next
        If PDF.Visible = True Then
            ' Unlike the toolbar items, Checked here collapses the second panel, so a checked item
            ' hides it; nothing changes while the page is hidden.
            PDF.SplitContainer2.Panel2Collapsed = AdvancedPropertiesToolStripMenuItem.Checked
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        On Error Resume Next
        ' Save only shows this message and does not write MyFilename or any other file.
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub


    'Deactivate
    Private Sub DeactivateActiveToolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivateActiveToolButton.Click
        On Error Resume Next
        ' With no active tool, tool is Nothing, the next line raises a null reference, and On
        ' Error Resume Next skips it, so nothing is deactivated.
        Dim tool As Tool = PDF.Diagram1.Controller.ActiveTool
        tool.Controller.DeactivateTool(tool)
    End Sub
    'Add connection ports
    Private Sub AddConnectionPortsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddConnectionPortsButton.Click
        On Error Resume Next
        ' The connection-point tool is reached through the active tool's controller, so with no
        ' active tool the call fails, is skipped, and no tool is activated.
        Dim tool As Tool = PDF.Diagram1.Controller.ActiveTool
        tool.Controller.ActivateTool("ConnectionPointTool")
    End Sub

    'SnapToGridToolStripButton
    Private Sub SnapToGridToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnapToGridToolStripButton.Click
        On Error Resume Next
        ' Snapping follows the button's Checked state at the moment of the click.
        PDF.Diagram1.View.Grid.SnapToGrid = SnapToGridToolStripButton.Checked
    End Sub

    'Undo and Redo
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click, UndoButton.Click
        On Error Resume Next
        ' Undo and Redo act on the model's history, so they cover changes recorded by the diagram
        ' model.
        PDF.Diagram1.Model.HistoryManager.Undo()
    End Sub
    'Redo 
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click, RedoButton.Click
        On Error Resume Next
        PDF.Diagram1.Model.HistoryManager.Redo()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        On Error Resume Next
        ' Selects every node in the diagram through the controller.
        PDF.Diagram1.Controller.SelectAll()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintToolStripMenuItem.Click
        On Error Resume Next
        ' The print dialog is bound to the document so that its printer and page-range choices
        ' apply to this document.
        Dim document As DiagramPrintDocument = PDF.Diagram1.CreatePrintDocument()
        PDF.PrintDialog1.Document = document
        PDF.PrintDialog1.UseEXDialog = True
        ' AllowSomePages lets the user enter a from-to page range in the dialog.
        PDF.PrintDialog1.AllowSomePages = True
        If PDF.PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen settings are copied onto the document before printing, after the user
            ' confirms with OK.
            document.PrinterSettings = PDF.PrintDialog1.PrinterSettings
            document.Print()
            ' Err holds the most recent error skipped in this handler, so the message also appears
            ' if an earlier statement, not only Print, failed.
            If Err.Number <> 0 Then MsgBox("Can't print the diagram: " & Err.Description, MsgBoxStyle.Critical, "Error printing")
        End If
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        On Error Resume Next
        Dim document As System.Drawing.Printing.PrintDocument = PDF.Diagram1.CreatePrintDocument()
        Dim preview As PrintPreviewDialog = New PrintPreviewDialog()
        ' FromPage and ToPage are zeroed and the range is set to all pages, so the preview always
        ' shows the whole diagram.
        document.PrinterSettings.FromPage = 0
        document.PrinterSettings.ToPage = 0
        document.PrinterSettings.PrintRange = Printing.PrintRange.AllPages
        preview.Document = document
        preview.ShowDialog()
        ' The preview dialog is disposed after the modal ShowDialog returns.
        preview.Dispose()


    End Sub
End Class
