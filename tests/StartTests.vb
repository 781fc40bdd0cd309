Imports Syncfusion.Windows.Forms.Diagram
Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Checks the state the program's own start leaves behind: the main window's title and status
''' texts, the page shown as its MDI child, the two start nodes, the zoom and pan buttons, and which
''' palette groups are in edit mode. Start nodes come from StartNodes, taken once on the program's
''' first idle moment, because other tests replace the page.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheMainWindowWithThePageAndItsStamp()
        OnUi(Sub()
                 Dim main = Program.Forms.SoftwareMainForm
                 Dim page = Program.Forms.PDF
                 Dim version As String = GetType(SoftwareMainForm).Assembly.GetName().Version.ToString()
                 ' Mono adds the maximized child's caption after the form's own text.
                 Assert.StartsWith("Quick Process & Instrumentation Diagram - DEMO VERSION - Version " & version, main.Text)
                 Assert.Equal("v" & version, main.ToolStripStatusLabel2.Text)
                 Assert.StartsWith("Copyright © " & Today.Year & " by ", main.ToolStripStatusLabel4.Text)
                 Assert.Same(main, page.MdiParent)
                 Assert.True(page.Visible)

                 Assert.Equal(2, StartNodes.Count)
                 Dim stamp = StartNodes.OfType(Of RoundRect)().Single()
                 Assert.Equal({"Quick P&ID", "DEMO VERSION"}, LabelsOf(stamp))
                 ' The stamp cannot be selected, which is why Select All leaves it out.
                 Assert.False(stamp.EditStyle.AllowSelect)
                 Dim message = StartNodes.OfType(Of Syncfusion.Windows.Forms.Diagram.Rectangle)().Single()
                 Assert.StartsWith("Demo version only allow access to", LabelsOf(message).Single())

                 For Each button In {main.ZoominToolStripButton, main.ZoomOutToolStripButton, main.ZoomResetToolStripButton, main.PanToolStripButton}
                     Assert.True(button.Enabled, button.Text)
                 Next
                 ' The ten equipment groups are in edit mode, and EditTests shows a drop from
                 ' Valves being refused.
                 For Each group In {page.VesselsTanksPaletteGroupView, page.ValvesPaletteGroupView, page.SymbolsInstrumentsPaletteGroupView, page.PumpsPaletteGroupView,
                                    page.MixersPaletteGroupView, page.HeatExchangersPaletteGroupView, page.FiltersPaletteGroupView, page.DryersPaletteGroupView,
                                    page.DriversPaletteGroupView, page.CompressorsPaletteGroupView}
                     Assert.True(group.EditMode, group.Name)
                 Next
                 ' The four general groups are not in edit mode, so their symbols drop onto the
                 ' page.
                 For Each group In {page.BasicShapesPaletteGroupView, page.ConnectionLinesPaletteGroupView, page.FlowChartShapesPaletteGroupView, page.TablesPaletteGroupView}
                     Assert.False(group.EditMode, group.Name)
                 Next
             End Sub)
    End Sub

End Class
