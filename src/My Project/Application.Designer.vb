Namespace My

    Partial Friend Class MyApplication

        'The Login window is the start form; closing it ends the program.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Login
        End Sub
    End Class
End Namespace
