Namespace My
    
    'The application framework starts at the main form, Form1.
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Curve_Realignment.Form1
        End Sub
    End Class
End Namespace
