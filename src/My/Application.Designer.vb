Namespace My

    'The main form that the My application's start-up shows.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.combobox.Form1
        End Sub
    End Class
End Namespace
