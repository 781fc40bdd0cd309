' Event handlers for the main form's diagram toolbar and menus, all acting on the diagram held by
' PDF.Diagram1: page setup, line and fill colours for the current selection, clipboard commands,
' sizing and rotation, image export, the about splash and the help and web links. Most handlers
' begin with On Error Resume Next, so any failing statement is skipped and the handler carries on
' with the next one instead of raising. The colour handlers share one pattern: check that the
' selection is non-empty, show a dialog, and only on OK change each selected item between
' BeginUpdate and EndUpdate. Each export menu item shows an information message box; the only code
' here that writes an image is SaveImage.
Imports Syncfusion.Windows.Forms.Diagram
Imports Syncfusion.Windows.Forms.Tools
Imports System.Reflection
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.IO

Partial Public Class SoftwareMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the page size dialog on copies of the current document size and page settings, so
    ''' edits made in the dialog reach the diagram only when the user confirms with OK.
    ''' </summary>
    Private Sub PageSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSizeToolStripMenuItem.Click
        On Error Resume Next
        ' The Using block disposes the dialog on every exit path, including Cancel.
        Using pageSizeDialog As New PageSizeDialog()
            'Assigns the page size dialog box with that selected in design. 
            pageSizeDialog.PageSize = CType(PDF.Diagram1.Model.DocumentSize.Clone, PageSize)
            ' Only the Landscape flag of these cloned settings is written back below; other
            ' printer settings the user changes in the dialog are not applied.
            pageSizeDialog.PrinterSettings = CType(PDF.Diagram1.View.PageSettings.Clone, PageSettings)
            ' Passing the diagram as owner keeps the dialog modal over it.
            If (pageSizeDialog.ShowDialog(PDF.Diagram1)) = DialogResult.OK Then
                'Assigns the diagrams in design with changed PageSize in setup dialogbox. 
                PDF.Diagram1.Model.DocumentSize = pageSizeDialog.PageSize
                PDF.Diagram1.View.PageSettings.Landscape = pageSizeDialog.PrinterSettings.Landscape
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Applies one colour picked in the shared ColorDialog to the line style of every selected
    ''' item. Nothing happens when the selection is missing or empty, or when the dialog is
    ''' cancelled.
    ''' </summary>
    Private Sub LineStyleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineStyleButton.Click
        On Error Resume Next
        If (Not PDF.Diagram1.View.SelectionList Is Nothing) AndAlso _
        (PDF.Diagram1.View.SelectionList.Count > 0) Then
            If PDF.ColorDialog1.ShowDialog = DialogResult.OK Then
                'Assigns the line color to the selected nodes in the diagram. 
                PDF.Diagram1.BeginUpdate()
                Dim enumerator As IEnumerator = PDF.Diagram1.View.SelectionList.GetEnumerator
                While enumerator.MoveNext
                    ' Each selected item is cast to Node; under On Error Resume Next, a failed
                    ' cast or assignment skips that statement and the loop moves on to the next
                    ' item.
                    Dim selectedNode As Node = CType(enumerator.Current, Node)
                    selectedNode.LineStyle.LineColor = PDF.ColorDialog1.Color
                End While
                ' The enumerator is disposed only when it implements IDisposable, which is the
                ' disposal a For Each loop would perform.
                If TypeOf enumerator Is IDisposable Then
                    TryCast(enumerator, IDisposable).Dispose()
                End If
                PDF.Diagram1.EndUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies a fill chosen in FillStyleDialog onto the selected items. Filled shapes take the
    ''' whole fill style, connectors take only its main colour, and items of any other type are left
    ''' unchanged.
    ''' </summary>
    Private Sub FillColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillColorButton.Click
        On Error Resume Next
        If (Not PDF.Diagram1.View.SelectionList Is Nothing) AndAlso _
        (PDF.Diagram1.View.SelectionList.Count > 0) Then
            Dim fillstyledlg As FillStyleDialog = New FillStyleDialog()
            ' Stays Nothing until a FilledPath is found. It then refers to that node's own
            ' FillStyle object, so changing it changes the node directly.
            Dim fill_style As FillStyle = Nothing
            If DialogResult.OK = fillstyledlg.ShowDialog() Then
                'Assigns the fill color to the selected nodes in the diagram.
                PDF.Diagram1.BeginUpdate()
                Dim enumerator As IEnumerator = PDF.Diagram1.View.SelectionList.GetEnumerator
                While (enumerator.MoveNext)
                    Dim selectedNode As Node = CType(enumerator.Current, Node)
                    ' The FilledPath test comes first, so an item that is both a FilledPath and a
                    ' ConnectorBase gets the full fill style rather than the connector colouring.
                    If TypeOf selectedNode Is FilledPath Then
                        ' The FillStyle property is read through TypeDescriptor by name, without
                        ' casting the node to a type that declares it; a node whose lookup returns
                        ' Nothing is skipped by the check below.
                        fill_style = CType(TypeDescriptor.GetProperties(selectedNode, False).Item("FillStyle").GetValue(selectedNode), FillStyle)
                        If Not fill_style Is Nothing Then
                            ' The dialog's settings are copied field by field into the existing
                            ' style object rather than replacing it, so the node keeps its own
                            ' instance.
                            fill_style.Color = fillstyledlg.FillStyle.Color
                            fill_style.ForeColor = fillstyledlg.FillStyle.ForeColor
                            fill_style.ColorAlphaFactor = fillstyledlg.FillStyle.ColorAlphaFactor
                            fill_style.ForeColorAlphaFactor = fillstyledlg.FillStyle.ForeColorAlphaFactor
                            fill_style.Type = fillstyledlg.FillStyle.Type
                            fill_style.GradientAngle = fillstyledlg.FillStyle.GradientAngle
                            fill_style.GradientCenter = fillstyledlg.FillStyle.GradientCenter
                            fill_style.PathBrushStyle = fillstyledlg.FillStyle.PathBrushStyle
                            fill_style.HatchBrushStyle = fillstyledlg.FillStyle.HatchBrushStyle
                            fill_style.Texture = fillstyledlg.FillStyle.Texture
                            fill_style.TextureWrapMode = fillstyledlg.FillStyle.TextureWrapMode
                        End If
                    Else
                        If TypeOf selectedNode Is ConnectorBase Then
                            ' A connector has no fill area of its own, so the chosen main colour
                            ' goes to its line and to both the fill and the outline of its head
                            ' decorator; the tail decorator is not touched.
                            CType(selectedNode, ConnectorBase).LineStyle.LineColor = fillstyledlg.FillStyle.Color
                            CType(selectedNode, ConnectorBase).HeadDecorator.FillStyle.Color = fillstyledlg.FillStyle.Color
                            CType(selectedNode, ConnectorBase).HeadDecorator.LineStyle.LineColor = fillstyledlg.FillStyle.Color
                        End If
                    End If
                End While
                If TypeOf enumerator Is IDisposable Then
                    TryCast(enumerator, IDisposable).Dispose()
                End If
                PDF.Diagram1.EndUpdate()
            End If
            ' The dialog is disposed whether or not the user pressed OK, but only on the branch
            ' where a selection existed and the dialog was created.
            fillstyledlg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Renders the diagram view to an Image, writes it to filename in the given format, then
    ''' disposes it to release the bitmap's memory. Errors from the export or from Save reach the
    ''' caller, because this method has no On Error statement.
    ''' </summary>
    Private Sub SaveImage(ByVal filename As String, ByVal imageformat As System.Drawing.Imaging.ImageFormat)
        Dim img As Image = PDF.Diagram1.View.ExportDiagramAsImage(False)
        img.Save(filename, imageformat)
        img.Dispose()
    End Sub

    ''' <summary>
    ''' Each of the export format items below shows the same information message and exports
    ''' nothing.
    ''' </summary>
    Private Sub JpegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JpegToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub GifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GifToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub PngToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PngToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub BmpFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BmpFileToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub TiffFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiffFileToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub ExifFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExifFileToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub IcoFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IcoFileToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    Private Sub SvgFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvgFileToolStripMenuItem.Click
        On Error Resume Next
        MsgBox("This feature is disabled in demo version", MsgBoxStyle.Information, "Demo version limitation")
    End Sub

    ''' <summary>
    ''' Switches the controller to its text tool, so the user's next clicks on the diagram place
    ''' text instead of selecting items.
    ''' </summary>
    Private Sub TextBoxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.ActivateTool("TextTool")
    End Sub

    ''' <summary>
    ''' Paste is enabled after Cut or Copy because the clipboard can then hold diagram content;
    ''' Paste itself does not change the button state.
    ''' </summary>
    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.Cut()
        PasteToolStripButton.Enabled = True
    End Sub

    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.Paste()
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        On Error Resume Next
        PDF.Diagram1.Controller.Copy()
        PasteToolStripButton.Enabled = True
    End Sub

    ''' <summary>
    ''' The three sizing commands act on the current selection inside the diagram, which decides
    ''' which item's dimensions the others take.
    ''' </summary>
    Private Sub SameHeightToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameHeightToolStripButton.Click
        On Error Resume Next
        'Arranges the selected nodes with same height.
        PDF.Diagram1.SameHeight()
    End Sub

    Private Sub SameWidthToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameWidthToolStripButton.Click
        On Error Resume Next
        'Arranges the selected nodes with same width.
        PDF.Diagram1.SameWidth()
    End Sub

    Private Sub SameSizeToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameSizeToolStripButton.Click
        On Error Resume Next
        'Arranges the selected nodes with same size.
        PDF.Diagram1.SameSize()
    End Sub

    ''' <summary>
    ''' A positive angle is used for the left rotation and -90 for the right one, so swapping the
    ''' signs would swap the buttons' directions.
    ''' </summary>
    Private Sub RotateLeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateLeftButton.Click
        On Error Resume Next
        'Rotates the selected objects in left.
        PDF.Diagram1.Rotate(90.0F)
    End Sub

    Private Sub RotateRightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateRightButton.Click
        On Error Resume Next
        'Rotates the selected objects in right.
        PDF.Diagram1.Rotate(-90.0F)
    End Sub

    ''' <summary>
    ''' One handler serves both the About menu item and the toolbar button, and shows the splash
    ''' without blocking (isModal False).
    ''' </summary>
    Private Sub AboutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, AboutToolStripButton.Click
        On Error Resume Next
        ShowSplash(False)
    End Sub

    Private Sub ShowSplash(ByVal isModal As Boolean)
        On Error Resume Next
        ' Configure the animation speed.
        AboutForm.SplashPanel1.AnimationSpeed = 40
        AboutForm.SplashPanel1.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.Vertical, System.Drawing.SystemColors.Highlight, System.Drawing.Color.DarkBlue)
        AboutForm.SplashPanel1.DesktopAlignment = Syncfusion.Windows.Forms.Tools.SplashAlignment.Center
        AboutForm.SplashPanel1.DiscreetLocation = New System.Drawing.Point(0, 0)
        AboutForm.SplashPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AboutForm.SplashPanel1.ForeColor = System.Drawing.Color.WhiteSmoke
        AboutForm.SplashPanel1.Location = New System.Drawing.Point(16, 16)
        AboutForm.SplashPanel1.Name = "splashPanel1"
        AboutForm.SplashPanel1.ShowAnimation = True
        AboutForm.SplashPanel1.SuspendAutoCloseWhenMouseOver = True
        AboutForm.SplashPanel1.TabIndex = 0

        ' Set the timer interval as 3 seconds.
        AboutForm.SplashPanel1.TimerInterval = 3000
        ' The four labels are placed inside the splash panel so they show on the animated
        ' background; the same label instances are added again on each call.
        AboutForm.SplashPanel1.Controls.Add(AboutForm.LabelProductName)
        AboutForm.SplashPanel1.Controls.Add(AboutForm.LabelVersion)
        AboutForm.SplashPanel1.Controls.Add(AboutForm.LabelCopyright)
        AboutForm.SplashPanel1.Controls.Add(AboutForm.LabelCompanyName)
        ' HideHostForm hides the form that hosts the splash while the splash is displayed.
        AboutForm.SplashControl1.HideHostForm = True
        ' Point.Empty is used when the position is not taken from the mouse; with the alignment
        ' set to Center above, the branch below is skipped and the empty point is passed.
        Dim position As Point = Point.Empty

        ' Show the splash window. 
        With AboutForm.SplashPanel1
            .TimerInterval = 1000
            If .DesktopAlignment = SplashAlignment.MousePosition Then
                position = Control.MousePosition
            End If
            .ShowSplash(position, Me, isModal)
        End With

        ' Update the version information at the bottom of splash screen.
        AboutForm.LabelProductName.Text = "Quick Process && Instrumentation Diagram"
        ' The version and the other labels are read from the assembly's attributes through
        ' My.Application.Info.
        AboutForm.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        AboutForm.LabelCopyright.Text = My.Application.Info.Copyright
        AboutForm.LabelCompanyName.Text = My.Application.Info.CompanyName
        AboutForm.TextBoxDescription.Text = "Warning: This computer program is protected by copyright law and international treaties. Unauthorised reproduction or distribution may result in sever civil and criminal penalties and will be prosecuted to the maximum extent possible under the law."
    End Sub

    ''' <summary>
    ''' Opens the help PDF in the application's folder with whatever program the shell has
    ''' registered for PDF files; the existence check turns a missing file into a message box rather
    ''' than a silently skipped Process.Start.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click, HelpToolStripButton.Click
        On Error Resume Next
        If File.Exists(Application.StartupPath & "\QuickPIDhelp.pdf") Then
            Process.Start(Application.StartupPath & "\QuickPIDhelp.pdf")
        Else
            MsgBox("Can't open Help file!", MsgBoxStyle.Critical, "Error opening file")
        End If
    End Sub

    ''' <summary>
    ''' The web link items below pass a URL to Process.Start, so the system's default browser opens
    ''' it; any failure is ignored under On Error Resume Next.
    ''' </summary>
    Private Sub VisitGarretorcomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitGarretorcomToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("http://www.vendor-one.example")
    End Sub

    Private Sub VisitGarretornetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitGarretornetToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("http://www.vendor-two.example")
    End Sub

    Private Sub VisitGarretororgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitGarretororgToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("http://www.vendor-three.example")
    End Sub

    Private Sub VisitHeatexchangerssoftwarecomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitWelrenorcomToolStripMenuItem.Click
        On Error Resume Next
        Process.Start("https://www.tools-portal.example")
    End Sub

End Class
