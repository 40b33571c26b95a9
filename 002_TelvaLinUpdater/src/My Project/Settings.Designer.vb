Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The updater's settings; a host's config file can set them under TelvaLin.Updater.My.MySettings.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The address that CheckForInternetConnection opens.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.google.com")>
        Public ReadOnly Property ConnectionCheckAddress() As String
            Get
                Return CType(Me("ConnectionCheckAddress"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.TelvaLin.Updater.My.MySettings
            Get
                Return Global.TelvaLin.Updater.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
