Namespace My
    Partial Friend Class MyApplication
        ' The compiler's My.Application supplies Main for MyType WindowsForms; this names the form it opens.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Margerite.Form1
        End Sub
    End Class
End Namespace
