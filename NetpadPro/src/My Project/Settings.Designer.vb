Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As New MySettings

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property make_default_settings() As Boolean
            Get
                Return CType(Me("make_default_settings"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("make_default_settings") = value
            End Set
        End Property
    End Class
End Namespace
