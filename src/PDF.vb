' Sets up a diagram editing window as an MDI child of SoftwareMainForm and keeps that main form's
' toolbar buttons in step with the diagram's clipboard and selection state. On load it enables the
' view tools, sizes a landscape page, and places a read-only banner and a message box onto the
' diagram model. Afterward, pressing Escape cancels the active tool. Each change of mouse capture
' re-evaluates which alignment and clipboard buttons apply, so the toolbar stays tied to whichever
' diagram window last updated it.
Imports Syncfusion.Windows.Forms.Diagram
Imports Syncfusion.Windows.Forms.Diagram.Controls

Public Class PDF

    Private Sub PDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any statement that throws is skipped and loading continues with the next one, so a
        ' failure in any step leaves the later setup still applied.
        On Error Resume Next

        ' Must run before the maximize step at the end, so the window maximizes inside the MDI
        ' parent.
        Me.MdiParent = SoftwareMainForm


        Diagram1.Controller.InPlaceEditor.Enabled = True

        SoftwareMainForm.ZoominToolStripButton.Enabled = True
        SoftwareMainForm.ZoomOutToolStripButton.Enabled = True
        SoftwareMainForm.ZoomResetToolStripButton.Enabled = True
        SoftwareMainForm.PanToolStripButton.Enabled = True
        SoftwareMainForm.CutToolStripButton.Enabled = Diagram1.Controller.CanCut
        SoftwareMainForm.CopyToolStripButton.Enabled = Diagram1.Controller.CanCopy
        SoftwareMainForm.PasteToolStripButton.Enabled = Diagram1.Controller.CanPaste

        ' The same-width, height and size commands need at least two selected nodes, e.g. 2
        ' selected enables them while 0 or 1 disables them; the mouse capture handler repeats this
        ' test.
        If Diagram1.View.SelectionList.Count > 1 Then

            SoftwareMainForm.SameWidthToolStripButton.Enabled = True
            SoftwareMainForm.SameHeightToolStripButton.Enabled = True
            SoftwareMainForm.SameSizeToolStripButton.Enabled = True

        Else

            SoftwareMainForm.SameWidthToolStripButton.Enabled = False
            SoftwareMainForm.SameHeightToolStripButton.Enabled = False
            SoftwareMainForm.SameSizeToolStripButton.Enabled = False

        End If

        ' Width is set larger than height to match the landscape orientation, and UpdateView then
        ' redraws with the new page and print settings.
        Diagram1.View.PageSettings.Landscape = True
        Diagram1.Model.DocumentSize.Width = 1169
        Diagram1.Model.DocumentSize.Height = 827
        Diagram1.View.PrintZoom.PrintingZoom = 90
        Diagram1.UpdateView()
        Me.WindowState = FormWindowState.Maximized

        Dim roundRect As Syncfusion.Windows.Forms.Diagram.RoundRect
        ' Banner node at the page origin, 160 wide and 30 high; its two labels are positioned
        ' inside these bounds.
        roundRect = New Syncfusion.Windows.Forms.Diagram.RoundRect(0, 0, 160, 30)

        Dim textLabel As New Syncfusion.Windows.Forms.Diagram.Label(roundRect, "Quick P&ID")
        textLabel.Position = Position.Center
        textLabel.FontStyle.Bold = True
        textLabel.FontStyle.Family = "Corbel"
        textLabel.FontStyle.Size = 9
        roundRect.Labels.Add(textLabel)

        Dim demoLabel As New Syncfusion.Windows.Forms.Diagram.Label(roundRect, "DEMO VERSION")
        demoLabel.Position = Position.LowerCenter
        demoLabel.OffsetX = 0
        demoLabel.OffsetY = 0.0
        demoLabel.FontStyle.Bold = True
        demoLabel.FontStyle.Italic = True
        demoLabel.FontStyle.Family = "Corbel"
        demoLabel.FontStyle.Size = 16
        demoLabel.Orientation = LabelOrientation.Horizontal
        demoLabel.HorizontalAlignment = StringAlignment.Center
        demoLabel.VerticalAlignment = StringAlignment.Far
        roundRect.Labels.Add(demoLabel)

        ' The in-place editor enabled above would otherwise let the user retype the banner text.
        demoLabel.ReadOnly = True
        textLabel.ReadOnly = True

        ' Disable label drag
        roundRect.AllowLabelDrag = False
        ' Disable select option for node
        roundRect.EditStyle.AllowSelect = False
        ' Add shape to page
        Diagram1.Model.AppendChild(roundRect)

        VesselsTanksPaletteGroupView.EditMode = True
        ValvesPaletteGroupView.EditMode = True
        SymbolsInstrumentsPaletteGroupView.EditMode = True
        PumpsPaletteGroupView.EditMode = True
        MixersPaletteGroupView.EditMode = True
        HeatExchangersPaletteGroupView.EditMode = True
        FiltersPaletteGroupView.EditMode = True
        DryersPaletteGroupView.EditMode = True
        DriversPaletteGroupView.EditMode = True
        CompressorsPaletteGroupView.EditMode = True

        ' Starts at y 50, below the 30-high banner, so the two shapes do not overlap.
        Dim messageRectangle As New Syncfusion.Windows.Forms.Diagram.Rectangle(New RectangleF(10, 50, 200, 200))

        Dim messageLabel As New Syncfusion.Windows.Forms.Diagram.Label()
        ' Resize is combined with the default constraints so the label can grow to fit the three
        ' lines of text.
        messageLabel.Constraints = LabelConstraints.Default Or LabelConstraints.Resize

        messageLabel.Text = "Demo version only allow access to" + vbNewLine +
            "Basic Shapes, Connection Lines, Flow Chart Shapes and Tables Symbols" + vbNewLine +
            "Other symbols are not available in this demo version"
        messageLabel.FontStyle.Family = "Corbel"
        messageLabel.FontStyle.Size = 12
        messageRectangle.Labels.Add(messageLabel)
        Diagram1.Model.AppendChild(messageRectangle)

    End Sub

    Private Sub Diagram1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Diagram1.KeyPress
        ' Keys.Escape is converted to its character so it can be compared with the typed key.
        If e.KeyChar = Chr(Keys.Escape) Then
            Diagram1.Controller.DeactivateTool(Diagram1.Controller.ActiveTool)
        End If
    End Sub

    ''' <summary>
    ''' Runs when a click or drag releases or takes capture, which is when the selection may have
    ''' changed. Cut and copy are refreshed from the controller in both branches, while paste is
    ''' only set at load.
    ''' </summary>
    Private Sub Diagram1_MouseCaptureChanged(sender As Object, e As EventArgs) Handles Diagram1.MouseCaptureChanged

        If Diagram1.View.SelectionList.Count > 1 Then

            SoftwareMainForm.SameWidthToolStripButton.Enabled = True
            SoftwareMainForm.SameHeightToolStripButton.Enabled = True
            SoftwareMainForm.SameSizeToolStripButton.Enabled = True
            SoftwareMainForm.CutToolStripButton.Enabled = Diagram1.Controller.CanCut
            SoftwareMainForm.CopyToolStripButton.Enabled = Diagram1.Controller.CanCopy

        Else

            SoftwareMainForm.SameWidthToolStripButton.Enabled = False
            SoftwareMainForm.SameHeightToolStripButton.Enabled = False
            SoftwareMainForm.SameSizeToolStripButton.Enabled = False
            SoftwareMainForm.CutToolStripButton.Enabled = Diagram1.Controller.CanCut
            SoftwareMainForm.CopyToolStripButton.Enabled = Diagram1.Controller.CanCopy

        End If

    End Sub

End Class
