' Declares the controls and state of the program's main window. It has a menu strip with File,
' Edit, View, Tools and Help menus, a standard tool strip, separate zoom, connector and
' grid-option tool strips, a status strip with five labels, and two flow layout panels. Every
' control field is declared WithEvents, so a Handles clause in any part of this partial class can
' attach to its events. Alongside the controls, the class keeps three fields of document state.
' They start at their language defaults: zero, Nothing and False.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SoftwareMainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, a Handles clause can name them. Assigning a different
    ''' control to one of them moves those handlers to the new control, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents NewToolStripButton As ToolStripButton
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents NewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileMenu As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents EditMenu As ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewMenu As ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsMenu As ToolStripMenuItem
    ''' <summary>
    ''' This zoom strip and its four buttons are separate from the main ToolStrip, so it can be
    ''' shown or hidden on its own.
    ''' </summary>
    Friend WithEvents ZoomToolStrip As ToolStrip
    Friend WithEvents ZoominToolStripButton As ToolStripButton
    Friend WithEvents ZoomOutToolStripButton As ToolStripButton
    Friend WithEvents PanToolStripButton As ToolStripButton
    Friend WithEvents ZoomResetToolStripButton As ToolStripButton
    Friend WithEvents ZoomToolbarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanelLeft As FlowLayoutPanel
    Friend WithEvents ConnectorsToolStrip As ToolStrip
    Friend WithEvents AboutToolStripButton As ToolStripButton
    Friend WithEvents GridOptionsToolStrip As ToolStrip
    Friend WithEvents RulerToolStripButton As ToolStripButton
    Friend WithEvents GridToolStripButton As ToolStripButton
    Friend WithEvents DotToolStripButton As ToolStripButton
    Friend WithEvents PortraitToolStripButton As ToolStripButton
    Friend WithEvents LandscapeToolStripButton As ToolStripButton
    Friend WithEvents VisitGarretornetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VisitGarretororgToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VisitWelrenorcomToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' These four numbered labels sit beside the ToolStripStatusLabel declared above, giving the
    ''' status strip five labels in all.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents AdvancedPropertiesToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' As an Integer field, this counter starts at zero for each new instance of the form.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    'The open drawing's path, and whether it has changes to save
    Private MyFilename As String
    ''' <summary>
    ''' This is False on a new form, so nothing counts as needing a save until code in the class
    ''' sets it; MyFilename likewise starts as Nothing.
    ''' </summary>
    Private SavePrompt As Boolean

End Class
