' My.Settings: the program's user-scoped settings, as Settings.settings lists them.
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono saves a setting that still holds its default as empty: give each its value before a save.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property scbxLaunchServerAutomatically() As Boolean
            Get
                Return CType(Me("scbxLaunchServerAutomatically"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("scbxLaunchServerAutomatically") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25565")> _
        Public Property sQueryPort() As Decimal
            Get
                Return CType(Me("sQueryPort"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("sQueryPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25575")> _
        Public Property sRconPort() As Decimal
            Get
                Return CType(Me("sRconPort"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("sRconPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25565")> _
        Public Property sServerPort() As Decimal
            Get
                Return CType(Me("sServerPort"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("sServerPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("20")> _
        Public Property sMaxPlayers() As Decimal
            Get
                Return CType(Me("sMaxPlayers"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("sMaxPlayers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property sVeiwDistance() As Decimal
            Get
                Return CType(Me("sVeiwDistance"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("sVeiwDistance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sRconPassword() As String
            Get
                Return CType(Me("sRconPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("sRconPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sServerMessage() As String
            Get
                Return CType(Me("sServerMessage"), String)
            End Get
            Set(ByVal value As String)
                Me("sServerMessage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sServerLocation() As String
            Get
                Return CType(Me("sServerLocation"), String)
            End Get
            Set(ByVal value As String)
                Me("sServerLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Easy")> _
        Public Property sDifficulty() As String
            Get
                Return CType(Me("sDifficulty"), String)
            End Get
            Set(ByVal value As String)
                Me("sDifficulty") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Survival")> _
        Public Property sGameMode() As String
            Get
                Return CType(Me("sGameMode"), String)
            End Get
            Set(ByVal value As String)
                Me("sGameMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sLevelSeed() As String
            Get
                Return CType(Me("sLevelSeed"), String)
            End Get
            Set(ByVal value As String)
                Me("sLevelSeed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sServerIp() As String
            Get
                Return CType(Me("sServerIp"), String)
            End Get
            Set(ByVal value As String)
                Me("sServerIp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("world")> _
        Public Property sWorldName() As String
            Get
                Return CType(Me("sWorldName"), String)
            End Get
            Set(ByVal value As String)
                Me("sWorldName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Jar")> _
        Public Property sServerType() As String
            Get
                Return CType(Me("sServerType"), String)
            End Get
            Set(ByVal value As String)
                Me("sServerType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property scmbServerIp() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("scmbServerIp"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("scmbServerIp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property scmbLevelSeed() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("scmbLevelSeed"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("scmbLevelSeed") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ServerCrafter.My.MySettings
            Get
                Return Global.ServerCrafter.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
