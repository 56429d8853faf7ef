''' <summary>
''' The program's settings (Settings.settings beside this file), holding just the names the code
''' uses. SettingsModule.Settings reads them through GetInstance.
''' </summary>
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared Function GetInstance() As MySettings
            Return defaultInstance
        End Function

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property id() As String
            Get
                Return CType(Me("id"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property sets_logo_3() As String
            Get
                Return CType(Me("sets_logo_3"), String)
            End Get
        End Property
    End Class
End Namespace
