Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The user settings of Settings.settings.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("English")> _
        Public Property languageSelected() As String
            Get
                Return CType(Me("languageSelected"), String)
            End Get
            Set(ByVal value As String)
                Me("languageSelected") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property lgth() As Boolean
            Get
                Return CType(Me("lgth"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("lgth") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.FreeDVDRipper.My.MySettings
            Get
                Return Global.FreeDVDRipper.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
