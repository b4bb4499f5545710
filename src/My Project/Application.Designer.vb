Namespace My

    'Starts the program: My.Application opens Form1 as its main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.menu.Form1
        End Sub
    End Class
End Namespace
