Namespace My

    'Le programme démarre sur la fenêtre principale, Frm_Main.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DortaNia.Frm_Main
        End Sub
    End Class
End Namespace
