Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SetupFirewall() As String
            Get
                Return CType(Me("SetupFirewall"), String)
            End Get
            Set(value As String)
                Me("SetupFirewall") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property BlockAllow() As String
            Get
                Return CType(Me("BlockAllow"), String)
            End Get
            Set(value As String)
                Me("BlockAllow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property RemoveFirewall() As Boolean
            Get
                Return CType(Me("RemoveFirewall"), Boolean)
            End Get
            Set(value As Boolean)
                Me("RemoveFirewall") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property RememberSaveIP() As Boolean
            Get
                Return CType(Me("RememberSaveIP"), Boolean)
            End Get
            Set(value As Boolean)
                Me("RememberSaveIP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SavedIPs() As String
            Get
                Return CType(Me("SavedIPs"), String)
            End Get
            Set(value As String)
                Me("SavedIPs") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
