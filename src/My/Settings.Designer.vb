Option Strict On
Option Explicit On

Namespace My

    ' The user's settings: GUser, the Google account's user name, and GPass, its password as Crypt
    ' encodes it; both are empty until the Security dialog saves them.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property GUser() As String
            Get
                Return CType(Me("GUser"), String)
            End Get
            Set(ByVal value As String)
                Me("GUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property GPass() As String
            Get
                Return CType(Me("GPass"), String)
            End Get
            Set(ByVal value As String)
                Me("GPass") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Windowsapplication1.My.MySettings = New Global.Windowsapplication1.My.MySettings()
    End Module
End Namespace
