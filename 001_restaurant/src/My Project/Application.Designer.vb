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
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf EnableScreens
        End Sub

        'Mono's ShowDialog disables every open form and enables them again only when the dialog closes;
        'a dialog that hides itself instead (frmOpenFood, frmNewOrder, the table screens) leaves them
        'disabled: the screen below it and the next ShowDialog of them fail. Nothing in the EPOS disables
        'a form: once idle, enable the innermost visible dialog (or, with none, every form) and every
        'hidden form.
        Private ReadOnly SeenForms As New Global.System.Collections.Generic.List(Of Global.System.Windows.Forms.Form)
        Private Sub EnableScreens(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim top As Global.System.Windows.Forms.Form = Nothing
            For Each f As Global.System.Windows.Forms.Form In Global.System.Windows.Forms.Application.OpenForms
                If Not SeenForms.Contains(f) Then SeenForms.Add(f)
                If f.Visible AndAlso f.Modal Then top = f
            Next
            SeenForms.RemoveAll(Function(f) f.IsDisposed)
            For Each f In SeenForms
                If Not f.Enabled AndAlso (top Is Nothing OrElse f Is top OrElse Not f.Visible) Then f.Enabled = True
            Next
        End Sub
    End Class
End Namespace
