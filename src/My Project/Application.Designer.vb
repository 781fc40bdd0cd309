Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Quick_Process_Instrumentation_Diagram.SoftwareMainForm
        End Sub

    End Class

End Namespace
