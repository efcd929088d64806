Namespace My

    ''' <summary>
    ''' The start: the compiler writes Sub Main and My.Forms for MyType WindowsForms; this only names
    ''' the main window.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SolvaLor.Fokepernyo
        End Sub
    End Class
End Namespace
