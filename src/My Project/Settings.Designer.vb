Namespace My

    'The program's user settings (Settings.settings): location is the backup folder.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property location() As String
            Get
                Return CType(Me("location"), String)
            End Get
            Set(ByVal value As String)
                Me("location") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Easy_Backup_Wizard_1._0.My.MySettings
            Get
                Return Global.Easy_Backup_Wizard_1._0.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
