Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <UserScopedSetting(), DefaultSettingValue("N/A")> _
        Public Property LastUpdateDisplay() As String
            Get
                Return CType(Me("LastUpdateDisplay"), String)
            End Get
            Set(value As String)
                Me("LastUpdateDisplay") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("daily")> _
        Public Property UpdateInterval() As String
            Get
                Return CType(Me("UpdateInterval"), String)
            End Get
            Set(value As String)
                Me("UpdateInterval") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")> _
        Public Property RunOnStartup() As Integer
            Get
                Return CType(Me("RunOnStartup"), Integer)
            End Get
            Set(value As Integer)
                Me("RunOnStartup") = value
            End Set
        End Property

        ' Mono writes each value that was not assigned since it was loaded as empty, so every value
        ' is assigned to itself first.
        Public Overrides Sub Save()
            For Each value As SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.Save()
        End Sub
    End Class

    <HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
