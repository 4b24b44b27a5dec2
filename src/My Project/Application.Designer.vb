Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ModSwap_Plugin_Builder.PluginBuilder
        End Sub

    End Class

End Namespace
