Namespace My

    ''' <summary>
    ''' User settings: the window's place and size, the omit-shadow check and the last `ver` value.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormMain_Left() As Integer
            Get
                Return CType(Me("FormMain_Left"), Integer)
            End Get
            Set
                Me("FormMain_Left") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormMain_Top() As Integer
            Get
                Return CType(Me("FormMain_Top"), Integer)
            End Get
            Set
                Me("FormMain_Top") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("540")>
        Public Property FormMain_Width() As Integer
            Get
                Return CType(Me("FormMain_Width"), Integer)
            End Get
            Set
                Me("FormMain_Width") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("470")>
        Public Property FormMain_Height() As Integer
            Get
                Return CType(Me("FormMain_Height"), Integer)
            End Get
            Set
                Me("FormMain_Height") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OmitShadow() As Boolean
            Get
                Return CType(Me("OmitShadow"), Boolean)
            End Get
            Set
                Me("OmitShadow") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WindowsVersionValue() As String
            Get
                Return CType(Me("WindowsVersionValue"), String)
            End Get
            Set
                Me("WindowsVersionValue") = Value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.AsBuildGet.My.MySettings
            Get
                Return Global.AsBuildGet.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
