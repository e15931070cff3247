Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public Property host() As String
            Get
                Return CType(Me("host"), String)
            End Get
            Set(value As String)
                Me("host") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("garsania")>
        Public Property db() As String
            Get
                Return CType(Me("db"), String)
            End Get
            Set(value As String)
                Me("db") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("garsania")>
        Public Property user() As String
            Get
                Return CType(Me("user"), String)
            End Get
            Set(value As String)
                Me("user") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("garsania")>
        Public Property pass() As String
            Get
                Return CType(Me("pass"), String)
            End Get
            Set(value As String)
                Me("pass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property SucId() As String
            Get
                Return CType(Me("SucId"), String)
            End Get
            Set(value As String)
                Me("SucId") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("330")>
        Public Property UsuId() As String
            Get
                Return CType(Me("UsuId"), String)
            End Get
            Set(value As String)
                Me("UsuId") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.modEntidad.My.MySettings
            Get
                Return Global.modEntidad.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
