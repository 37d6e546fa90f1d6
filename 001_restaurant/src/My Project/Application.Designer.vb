Option Strict On
Option Explicit On

Namespace My

    'The start of the EPOS: MyType WindowsForms runs this application object, whose main form is the
    'EPOS main screen (it does the first-run database work and loads the settings; the back office's
    'log-out shows it again).
    Partial Friend Class MyApplication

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
            Me.MainForm = Global.Restaurant.frmMainEposScreen
        End Sub
    End Class
End Namespace
