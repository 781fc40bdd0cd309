Imports Syncfusion.Windows.Forms.Diagram
Imports Syncfusion.Windows.Forms.Diagram.Controls

Public Class PDF

    Private Sub PDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any statement that throws is skipped and the rest of the setup still runs, so a failure
        ' here leaves the page partly set up with no message.
        On Error Resume Next

        Me.MdiParent = SoftwareMainForm


        Diagram1.Controller.InPlaceEditor.Enabled = True

        SoftwareMainForm.ZoominToolStripButton.Enabled = True
        SoftwareMainForm.ZoomOutToolStripButton.Enabled = True
        SoftwareMainForm.ZoomResetToolStripButton.Enabled = True
        SoftwareMainForm.PanToolStripButton.Enabled = True
        SoftwareMainForm.CutToolStripButton.Enabled = Diagram1.Controller.CanCut
        SoftwareMainForm.CopyToolStripButton.Enabled = Diagram1.Controller.CanCopy
        SoftwareMainForm.PasteToolStripButton.Enabled = Diagram1.Controller.CanPaste

        If Diagram1.View.SelectionList.Count > 1 Then

            SoftwareMainForm.SameWidthToolStripButton.Enabled = True
            SoftwareMainForm.SameHeightToolStripButton.Enabled = True
            SoftwareMainForm.SameSizeToolStripButton.Enabled = True

        Else

            SoftwareMainForm.SameWidthToolStripButton.Enabled = False
            SoftwareMainForm.SameHeightToolStripButton.Enabled = False
            SoftwareMainForm.SameSizeToolStripButton.Enabled = False

        End If

        Diagram1.View.PageSettings.Landscape = True
        ' These match the designer's document size of 1169 by 827, so the page keeps the same size
        ' it was laid out with.
        Diagram1.Model.DocumentSize.Width = 1169
        Diagram1.Model.DocumentSize.Height = 827
        Diagram1.View.PrintZoom.PrintingZoom = 90
        Diagram1.UpdateView()
        Me.WindowState = FormWindowState.Maximized

        ' The stamp sits at the page origin, 160 wide and 30 high.
        Dim n1 As Syncfusion.Windows.Forms.Diagram.RoundRect
        n1 = New Syncfusion.Windows.Forms.Diagram.RoundRect(0, 0, 160, 30)

        Dim textLabel As New Syncfusion.Windows.Forms.Diagram.Label(n1, "Quick P&ID")
        textLabel.Position = Position.Center
        textLabel.FontStyle.Bold = True
        textLabel.FontStyle.Family = "Corbel"
        textLabel.FontStyle.Size = 9
        n1.Labels.Add(textLabel)

        Dim DemoLabel As New Syncfusion.Windows.Forms.Diagram.Label(n1, "DEMO VERSION")
        DemoLabel.Position = Position.LowerCenter
        DemoLabel.OffsetX = 0
        DemoLabel.OffsetY = 0.0
        DemoLabel.FontStyle.Bold = True
        DemoLabel.FontStyle.Italic = True
        DemoLabel.FontStyle.Family = "Corbel"
        DemoLabel.FontStyle.Size = 16
        DemoLabel.Orientation = LabelOrientation.Horizontal
        DemoLabel.HorizontalAlignment = StringAlignment.Center
        DemoLabel.VerticalAlignment = StringAlignment.Far
        n1.Labels.Add(DemoLabel)

        DemoLabel.ReadOnly = True
        textLabel.ReadOnly = True

        ' Disable label drag
        n1.AllowLabelDrag = False
        ' Disable select option for node
        n1.EditStyle.AllowSelect = False
        ' Add shape to page
        Diagram1.Model.AppendChild(n1)

        ' These ten are every palette group except Basic Shapes, Connection Lines, Flow Chart
        ' Shapes and Tables.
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

        ' Starts at y = 50, which leaves 20 units of space below the 30-high stamp.
        Dim rect1 As New Syncfusion.Windows.Forms.Diagram.Rectangle(New RectangleF(10, 50, 200, 200))

        Dim textLabel1 As New Syncfusion.Windows.Forms.Diagram.Label()
        textLabel1.Constraints = LabelConstraints.Default Or LabelConstraints.Resize

        textLabel1.Text = "Demo version only allow access to" + Chr(13) + Chr(10) +
            "Basic Shapes, Connection Lines, Flow Chart Shapes and Tables Symbols" + Chr(13) + Chr(10) +
            "Other symbols are not available in this demo version"
        textLabel1.FontStyle.Family = "Corbel"
        textLabel1.FontStyle.Size = 12
        rect1.Labels.Add(textLabel1)
        Diagram1.Model.AppendChild(rect1)

    End Sub

    Private Sub Diagram1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Diagram1.KeyPress
        ' Escape leaves whichever tool is active.
        If e.KeyChar = Chr(Keys.Escape) Then
            Diagram1.Controller.DeactivateTool(Diagram1.Controller.ActiveTool)
        End If
    End Sub

    ''' <summary>
    ''' Runs when the mouse capture changes, so the main window's buttons are brought in line after
    ''' each press or release on the page.
    ''' </summary>
    Private Sub Diagram1_MouseCaptureChanged(sender As Object, e As EventArgs) Handles Diagram1.MouseCaptureChanged

        ' The same-width, same-height and same-size buttons need at least two selected shapes,
        ' while Cut and Copy follow the controller whatever the count.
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
