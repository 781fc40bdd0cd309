' Plain stand-in for Syncfusion's Windows Forms controls (the page size and fill style dialogs),
' which no package registry serves here. Written from this program's calls, with only the members
' it uses.

Namespace Syncfusion.Windows.Forms.Diagram

    ''' <summary>Shows and edits PageSize's width and height and whether PrinterSettings is
    ''' landscape; OK writes them back, Cancel leaves them.</summary>
    Public Class PageSizeDialog
        Inherits Form

        Private ReadOnly widthBox As New NumericUpDown With {.Maximum = 100000, .DecimalPlaces = 0, .Location = New Point(90, 10)}
        Private ReadOnly heightBox As New NumericUpDown With {.Maximum = 100000, .DecimalPlaces = 0, .Location = New Point(90, 40)}
        Private ReadOnly landscapeBox As New CheckBox With {.Text = "Landscape", .Location = New Point(10, 70)}

        Public Property PageSize As PageSize
        Public Property PrinterSettings As System.Drawing.Printing.PageSettings

        Public Sub New()
            Text = "Page Size"
            FormBorderStyle = FormBorderStyle.FixedDialog
            ClientSize = New Size(260, 140)
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(90, 105)}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(175, 105)}
            Controls.AddRange(New Control() {New Global.System.Windows.Forms.Label With {.Text = "Width", .Location = New Point(10, 12), .AutoSize = True}, widthBox,
                New Global.System.Windows.Forms.Label With {.Text = "Height", .Location = New Point(10, 42), .AutoSize = True}, heightBox, landscapeBox, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            widthBox.Value = CDec(PageSize.Width)
            heightBox.Value = CDec(PageSize.Height)
            landscapeBox.Checked = PrinterSettings.Landscape
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            MyBase.OnFormClosed(e)
            If DialogResult <> DialogResult.OK Then Return
            PageSize.Width = widthBox.Value
            PageSize.Height = heightBox.Value
            PrinterSettings.Landscape = landscapeBox.Checked
        End Sub
    End Class

    ''' <summary>Edits a FillStyle's settings in a property grid.</summary>
    Public Class FillStyleDialog
        Inherits Form

        Public ReadOnly Property FillStyle As New FillStyle

        Public Sub New()
            Text = "Fill Style"
            ClientSize = New Size(300, 360)
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
            Controls.AddRange(New Control() {New PropertyGrid With {.SelectedObject = FillStyle, .Dock = DockStyle.Fill}, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
        End Sub
    End Class

End Namespace
