Option Strict On
Option Explicit On

Namespace My

    'The program's settings: the database login (user settings, saved by the login through My.Settings.Save) and
    'the licence server and report folder (application settings); defaults in App.config.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1,1433")> _
        Public Property ServerName() As String
            Get
                Return CType(Me("ServerName"), String)
            End Get
            Set(ByVal value As String)
                Me("ServerName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("restaurant")> _
        Public Property DatabaseName() As String
            Get
                Return CType(Me("DatabaseName"), String)
            End Get
            Set(ByVal value As String)
                Me("DatabaseName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("appuser")> _
        Public Property DbUser() As String
            Get
                Return CType(Me("DbUser"), String)
            End Get
            Set(ByVal value As String)
                Me("DbUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("appuser")> _
        Public Property DbPassword() As String
            Get
                Return CType(Me("DbPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("DbPassword") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public ReadOnly Property LicenceServer() As String
            Get
                Return CType(Me("LicenceServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("rapor/")> _
        Public ReadOnly Property ReportFolder() As String
            Get
                Return Global.System.IO.Path.Combine(Global.System.AppDomain.CurrentDomain.BaseDirectory, CType(Me("ReportFolder"), String))
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
