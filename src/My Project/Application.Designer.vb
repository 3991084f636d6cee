Namespace My

    'Avvio dell'applicazione: frmMain è il form principale.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Pro2View.frmMain
        End Sub
    End Class
End Namespace
