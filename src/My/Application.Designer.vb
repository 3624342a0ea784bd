Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        'Opens the form named by the first command-line argument; FormAnalisa by default.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Select Case If(Me.CommandLineArgs.Count > 0, Me.CommandLineArgs(0), "")
                Case "FormSPK" : Me.MainForm = Global.wp_vb_net_access.FormSPK
                Case "FormAlternatifKriteria" : Me.MainForm = Global.wp_vb_net_access.FormAlternatifKriteria
                Case Else : Me.MainForm = Global.wp_vb_net_access.FormAnalisa
            End Select
        End Sub
    End Class
End Namespace
