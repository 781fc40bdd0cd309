Imports Program = Quick_Process_Instrumentation_Diagram.My.MyProject

''' <summary>
''' Checks the About and Help commands. About must show the splash with texts taken from the program
''' assembly's attributes and then close it by itself after a delay. Help must open the PDF guide
''' next to the program with no dialog, or show an error dialog when that file is missing.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub AboutShowsTheSplashWithTheAssemblysTextsAndItClosesByItself()
        OnUi(Sub()
                 Program.Forms.SoftwareMainForm.AboutToolStripButton.PerformClick()
                 Dim about = Program.Forms.AboutForm
                 ' The splash panel is shown inside a separate borderless window, not inside the
                 ' About form itself.
                 Dim window As Form = about.SplashPanel1.FindForm()
                 Assert.NotSame(about, window)
                 Assert.True(window.Visible)
                 Assert.Equal(FormBorderStyle.None, window.FormBorderStyle)
                 Assert.Same(about.SplashPanel1, about.LabelVersion.Parent)
                 Dim assembly = GetType(SoftwareMainForm).Assembly
                 ' In a Label, "&&" displays as a single ampersand.
                 Assert.Equal("Quick Process && Instrumentation Diagram", about.LabelProductName.Text)
                 Assert.Equal("Version " & assembly.GetName().Version.ToString(), about.LabelVersion.Text)
                 Assert.Equal(CType(Attribute.GetCustomAttribute(assembly, GetType(Reflection.AssemblyCopyrightAttribute)), Reflection.AssemblyCopyrightAttribute).Copyright, about.LabelCopyright.Text)
                 Assert.Equal(CType(Attribute.GetCustomAttribute(assembly, GetType(Reflection.AssemblyCompanyAttribute)), Reflection.AssemblyCompanyAttribute).Company, about.LabelCompanyName.Text)
                 ' Within 1.5 s the splash has hidden itself and the panel has left its window.
                 Pump(1500)
                 Assert.False(window.Visible)
                 Assert.Null(about.SplashPanel1.FindForm())
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpSaysSoWhenTheHelpFileIsMissing()
        OnUi(Sub()
                 Dim help As String = Path.Combine(Application.StartupPath, "QuickPIDhelp.pdf")
                 Dim away As String = help & ".away"
                 Assert.True(File.Exists(help), help)
                 Captions.Clear()
                 Program.Forms.SoftwareMainForm.HelpToolStripButton.PerformClick()
                 Pump(300)
                 Assert.Empty(Captions)
                 ' The guide is moved aside to simulate its absence. Finally moves it back, even
                 ' when an assertion fails, so that later tests still find it.
                 File.Move(help, away)
                 Try
                     Answer(DialogResult.OK)
                     Program.Forms.SoftwareMainForm.IndexToolStripMenuItem.PerformClick()
                     Assert.Equal({"Error opening file"}, Captions)
                 Finally
                     File.Move(away, help)
                 End Try
             End Sub)
    End Sub

End Class
