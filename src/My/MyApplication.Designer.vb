Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        Public Resolution As Integer

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
            Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MELNENIX.frm_Splash
        End Sub
    End Class
End Namespace
