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
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property banner160x160() As String
            Get
                Return CType(Me("banner160x160"), String)
            End Get
            Set(value As String)
                Me("banner160x160") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Microsoft_ISO_Downloader_1._0.My.MySettings
            Get
                Return Global.Microsoft_ISO_Downloader_1._0.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
