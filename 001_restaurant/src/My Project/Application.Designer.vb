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
            'The EPOS is a UK till (pounds, VAT, dd/MM/yyyy dates read back as text): it runs with the en-GB culture.
            Global.System.Threading.Thread.CurrentThread.CurrentCulture = New Global.System.Globalization.CultureInfo("en-GB")
            Global.System.Threading.Thread.CurrentThread.CurrentUICulture = New Global.System.Globalization.CultureInfo("en-GB")
            Me.MainForm = Global.Restaurant.frmMainEposScreen
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf EnableMainScreen
        End Sub

        'Mono's modal loops disable the other forms and enable them again when the dialog ends; where a
        'dialog closes or hides itself and opens the next one (login -> chooser -> back office), the
        'main screen stays disabled. Nothing in the EPOS disables it: once no dialog is open, enable it.
        Private Sub EnableMainScreen(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If Me.MainForm Is Nothing OrElse Me.MainForm.Enabled OrElse Not Me.MainForm.Visible Then Return
            For Each f As Global.System.Windows.Forms.Form In Global.System.Windows.Forms.Application.OpenForms
                If f.Visible AndAlso f.Modal Then Return
            Next
            Me.MainForm.Enabled = True
        End Sub
    End Class
End Namespace
