Option Strict On
Option Explicit On

Namespace My

    'The EPOS's user settings (saved per user by My.Settings.Save); defaults in App.config.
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
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,1433;Initial Catalog=FENDEDEX;User ID=epos;Password=epos")> _
        Public Property DatabaseConnString() As String
            Get
                Return CType(Me("DatabaseConnString"), String)
            End Get
            Set(ByVal value As String)
                Me("DatabaseConnString") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property TillNo() As Integer
            Get
                Return CType(Me("TillNo"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TillNo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("FENDEDEX")> _
        Public Property DatabaseName() As String
            Get
                Return CType(Me("DatabaseName"), String)
            End Get
            Set(ByVal value As String)
                Me("DatabaseName") = value
            End Set
        End Property

        'First-run flag of frmMainEposScreen_Load: 0 restores EposRestaurant.bak into a local SQL Express.
        'Here the database is set up by the install scripts (001_restaurant/db/epos), so it starts at 1.
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property MsgCount() As Integer
            Get
                Return CType(Me("MsgCount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MsgCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property BillCount() As String
            Get
                Return CType(Me("BillCount"), String)
            End Get
            Set(ByVal value As String)
                Me("BillCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AssignDriver() As Boolean
            Get
                Return CType(Me("AssignDriver"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AssignDriver") = value
            End Set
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
         Global.System.Configuration.DefaultSettingValueAttribute("epos")> _
        Public Property DbUser() As String
            Get
                Return CType(Me("DbUser"), String)
            End Get
            Set(ByVal value As String)
                Me("DbUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("epos")> _
        Public Property DbPassword() As String
            Get
                Return CType(Me("DbPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("DbPassword") = value
            End Set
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
