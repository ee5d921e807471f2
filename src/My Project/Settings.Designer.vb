Namespace My
    ''' <summary>The user's settings, kept between starts by My.Settings.Save().</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Mono saves a setting that was never read as empty, so each one is read before a save.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property password() As String
            Get
                Return CType(Me("password"), String)
            End Get
            Set(ByVal value As String)
                Me("password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Segoe UI, 9.75pt")> _
        Public Property listfron() As Global.System.Drawing.Font
            Get
                Return CType(Me("listfron"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("listfron") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ischecked() As Boolean
            Get
                Return CType(Me("ischecked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ischecked") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("English (Default)")> _
        Public Property language() As String
            Get
                Return CType(Me("language"), String)
            End Get
            Set(ByVal value As String)
                Me("language") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Info_Locker.My.MySettings
            Get
                Return Global.Info_Locker.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
