Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        REM The game folder picked with the folder button, kept from one run to the next
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FolderLoc() As String
            Get
                Return CType(Me("FolderLoc"), String)
            End Get
            Set(ByVal value As String)
                Me("FolderLoc") = value
            End Set
        End Property

        REM The launcher's own version, compared with the server's Uptodate.txt
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1.0")> _
        Public ReadOnly Property Version() As String
            Get
                Return CType(Me("Version"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BrileLio.My.MySettings
            Get
                Return Global.BrileLio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
