Namespace My

    'REMARQUE : ce fichier est généré automatiquement ; ne le modifiez pas directement.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DortaNia.Frm_Main
        End Sub
    End Class
End Namespace
