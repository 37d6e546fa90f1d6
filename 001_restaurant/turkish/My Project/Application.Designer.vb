Option Strict On
Option Explicit On

Namespace My

    'The start of the Turkish table and courier program: MyType WindowsForms runs this application object,
    'whose main form is the login (frmgiris); closing it ends the program. The program is written for Turkish
    'regional settings (dd.MM.yyyy dates, decimal comma), so it runs with the tr-TR culture.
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
            Global.System.Threading.Thread.CurrentThread.CurrentCulture = New Global.System.Globalization.CultureInfo("tr-TR")
            Global.System.Threading.Thread.CurrentThread.CurrentUICulture = New Global.System.Globalization.CultureInfo("tr-TR")
            Me.MainForm = Global.restaurant.frmgiris
        End Sub
    End Class
End Namespace
