Namespace My
    ''' <summary>User settings: which black-box column each of the three Frm_ReadLog curves shows (-1 = none).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Series0() As Integer
            Get
                Return CType(Me("Series0"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property Series1() As Integer
            Get
                Return CType(Me("Series1"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property Series2() As Integer
            Get
                Return CType(Me("Series2"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series2") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ACC7201.My.MySettings
            Get
                Return Global.ACC7201.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
