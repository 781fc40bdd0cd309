Partial Class SoftwareMainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NoGridToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EnableLineBridgingStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EnabledBridgeSqToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EnableGapBridgelineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents LineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DirectlineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OrthogonalLineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PolyLineToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplineCurveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents BezierCurveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeactivateActiveToolButton As System.Windows.Forms.Button
    Friend WithEvents AddConnectionPortsButton As System.Windows.Forms.Button
    Friend WithEvents SnapToGridToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PageSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineStyleButton As System.Windows.Forms.Button
    Friend WithEvents FillColorButton As System.Windows.Forms.Button
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JpegToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SvgFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoButton As System.Windows.Forms.Button
    Friend WithEvents UndoButton As System.Windows.Forms.Button
    Friend WithEvents TextBoxButton As System.Windows.Forms.Button
    Friend WithEvents BmpFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiffFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExifFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IcoFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SameHeightToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SameWidthToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SameSizeToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CommandsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateRightButton As System.Windows.Forms.Button
    Friend WithEvents RotateLeftButton As System.Windows.Forms.Button
    Friend WithEvents VisitGarretorcomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
