Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The program runs on the default instance, which Core also reaches as frmASC2NUM.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.frmASC2NUM
        End Sub
    End Class
End Namespace
