Namespace My

    ''' <summary>
    ''' User settings: the nine program rows, the start options, the form positions and the last
    ''' `ver` value.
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
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName1() As String
            Get
                Return CType(Me("ProgramName1"), String)
            End Get
            Set
                Me("ProgramName1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag1() As Boolean
            Get
                Return CType(Me("StartupFlag1"), Boolean)
            End Get
            Set
                Me("StartupFlag1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag1() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag1"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized1() As Boolean
            Get
                Return CType(Me("Minimized1"), Boolean)
            End Get
            Set
                Me("Minimized1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName1() As String
            Get
                Return CType(Me("PathName1"), String)
            End Get
            Set
                Me("PathName1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName1() As String
            Get
                Return CType(Me("FileName1"), String)
            End Get
            Set
                Me("FileName1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option1() As String
            Get
                Return CType(Me("Option1"), String)
            End Get
            Set
                Me("Option1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime1() As String
            Get
                Return CType(Me("LastDateTime1"), String)
            End Get
            Set
                Me("LastDateTime1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater1() As String
            Get
                Return CType(Me("SecondLater1"), String)
            End Get
            Set
                Me("SecondLater1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName2() As String
            Get
                Return CType(Me("ProgramName2"), String)
            End Get
            Set
                Me("ProgramName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag2() As Boolean
            Get
                Return CType(Me("StartupFlag2"), Boolean)
            End Get
            Set
                Me("StartupFlag2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag2() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag2"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized2() As Boolean
            Get
                Return CType(Me("Minimized2"), Boolean)
            End Get
            Set
                Me("Minimized2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName2() As String
            Get
                Return CType(Me("PathName2"), String)
            End Get
            Set
                Me("PathName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName2() As String
            Get
                Return CType(Me("FileName2"), String)
            End Get
            Set
                Me("FileName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option2() As String
            Get
                Return CType(Me("Option2"), String)
            End Get
            Set
                Me("Option2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime2() As String
            Get
                Return CType(Me("LastDateTime2"), String)
            End Get
            Set
                Me("LastDateTime2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater2() As String
            Get
                Return CType(Me("SecondLater2"), String)
            End Get
            Set
                Me("SecondLater2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName3() As String
            Get
                Return CType(Me("ProgramName3"), String)
            End Get
            Set
                Me("ProgramName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag3() As Boolean
            Get
                Return CType(Me("StartupFlag3"), Boolean)
            End Get
            Set
                Me("StartupFlag3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag3() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag3"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized3() As Boolean
            Get
                Return CType(Me("Minimized3"), Boolean)
            End Get
            Set
                Me("Minimized3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName3() As String
            Get
                Return CType(Me("PathName3"), String)
            End Get
            Set
                Me("PathName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName3() As String
            Get
                Return CType(Me("FileName3"), String)
            End Get
            Set
                Me("FileName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option3() As String
            Get
                Return CType(Me("Option3"), String)
            End Get
            Set
                Me("Option3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime3() As String
            Get
                Return CType(Me("LastDateTime3"), String)
            End Get
            Set
                Me("LastDateTime3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater3() As String
            Get
                Return CType(Me("SecondLater3"), String)
            End Get
            Set
                Me("SecondLater3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName4() As String
            Get
                Return CType(Me("ProgramName4"), String)
            End Get
            Set
                Me("ProgramName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag4() As Boolean
            Get
                Return CType(Me("StartupFlag4"), Boolean)
            End Get
            Set
                Me("StartupFlag4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag4() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag4"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized4() As Boolean
            Get
                Return CType(Me("Minimized4"), Boolean)
            End Get
            Set
                Me("Minimized4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName4() As String
            Get
                Return CType(Me("PathName4"), String)
            End Get
            Set
                Me("PathName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName4() As String
            Get
                Return CType(Me("FileName4"), String)
            End Get
            Set
                Me("FileName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option4() As String
            Get
                Return CType(Me("Option4"), String)
            End Get
            Set
                Me("Option4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime4() As String
            Get
                Return CType(Me("LastDateTime4"), String)
            End Get
            Set
                Me("LastDateTime4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater4() As String
            Get
                Return CType(Me("SecondLater4"), String)
            End Get
            Set
                Me("SecondLater4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName5() As String
            Get
                Return CType(Me("ProgramName5"), String)
            End Get
            Set
                Me("ProgramName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag5() As Boolean
            Get
                Return CType(Me("StartupFlag5"), Boolean)
            End Get
            Set
                Me("StartupFlag5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag5() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag5"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized5() As Boolean
            Get
                Return CType(Me("Minimized5"), Boolean)
            End Get
            Set
                Me("Minimized5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName5() As String
            Get
                Return CType(Me("PathName5"), String)
            End Get
            Set
                Me("PathName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName5() As String
            Get
                Return CType(Me("FileName5"), String)
            End Get
            Set
                Me("FileName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option5() As String
            Get
                Return CType(Me("Option5"), String)
            End Get
            Set
                Me("Option5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime5() As String
            Get
                Return CType(Me("LastDateTime5"), String)
            End Get
            Set
                Me("LastDateTime5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater5() As String
            Get
                Return CType(Me("SecondLater5"), String)
            End Get
            Set
                Me("SecondLater5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName6() As String
            Get
                Return CType(Me("ProgramName6"), String)
            End Get
            Set
                Me("ProgramName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag6() As Boolean
            Get
                Return CType(Me("StartupFlag6"), Boolean)
            End Get
            Set
                Me("StartupFlag6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag6() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag6"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized6() As Boolean
            Get
                Return CType(Me("Minimized6"), Boolean)
            End Get
            Set
                Me("Minimized6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName6() As String
            Get
                Return CType(Me("PathName6"), String)
            End Get
            Set
                Me("PathName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName6() As String
            Get
                Return CType(Me("FileName6"), String)
            End Get
            Set
                Me("FileName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option6() As String
            Get
                Return CType(Me("Option6"), String)
            End Get
            Set
                Me("Option6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime6() As String
            Get
                Return CType(Me("LastDateTime6"), String)
            End Get
            Set
                Me("LastDateTime6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater6() As String
            Get
                Return CType(Me("SecondLater6"), String)
            End Get
            Set
                Me("SecondLater6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName7() As String
            Get
                Return CType(Me("ProgramName7"), String)
            End Get
            Set
                Me("ProgramName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag7() As Boolean
            Get
                Return CType(Me("StartupFlag7"), Boolean)
            End Get
            Set
                Me("StartupFlag7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag7() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag7"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized7() As Boolean
            Get
                Return CType(Me("Minimized7"), Boolean)
            End Get
            Set
                Me("Minimized7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName7() As String
            Get
                Return CType(Me("PathName7"), String)
            End Get
            Set
                Me("PathName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName7() As String
            Get
                Return CType(Me("FileName7"), String)
            End Get
            Set
                Me("FileName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option7() As String
            Get
                Return CType(Me("Option7"), String)
            End Get
            Set
                Me("Option7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime7() As String
            Get
                Return CType(Me("LastDateTime7"), String)
            End Get
            Set
                Me("LastDateTime7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater7() As String
            Get
                Return CType(Me("SecondLater7"), String)
            End Get
            Set
                Me("SecondLater7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName8() As String
            Get
                Return CType(Me("ProgramName8"), String)
            End Get
            Set
                Me("ProgramName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag8() As Boolean
            Get
                Return CType(Me("StartupFlag8"), Boolean)
            End Get
            Set
                Me("StartupFlag8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag8() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag8"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized8() As Boolean
            Get
                Return CType(Me("Minimized8"), Boolean)
            End Get
            Set
                Me("Minimized8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName8() As String
            Get
                Return CType(Me("PathName8"), String)
            End Get
            Set
                Me("PathName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName8() As String
            Get
                Return CType(Me("FileName8"), String)
            End Get
            Set
                Me("FileName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option8() As String
            Get
                Return CType(Me("Option8"), String)
            End Get
            Set
                Me("Option8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime8() As String
            Get
                Return CType(Me("LastDateTime8"), String)
            End Get
            Set
                Me("LastDateTime8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater8() As String
            Get
                Return CType(Me("SecondLater8"), String)
            End Get
            Set
                Me("SecondLater8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ProgramName9() As String
            Get
                Return CType(Me("ProgramName9"), String)
            End Get
            Set
                Me("ProgramName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartupFlag9() As Boolean
            Get
                Return CType(Me("StartupFlag9"), Boolean)
            End Get
            Set
                Me("StartupFlag9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property OnlyOnceFlag9() As Boolean
            Get
                Return CType(Me("OnlyOnceFlag9"), Boolean)
            End Get
            Set
                Me("OnlyOnceFlag9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Minimized9() As Boolean
            Get
                Return CType(Me("Minimized9"), Boolean)
            End Get
            Set
                Me("Minimized9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PathName9() As String
            Get
                Return CType(Me("PathName9"), String)
            End Get
            Set
                Me("PathName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FileName9() As String
            Get
                Return CType(Me("FileName9"), String)
            End Get
            Set
                Me("FileName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Option9() As String
            Get
                Return CType(Me("Option9"), String)
            End Get
            Set
                Me("Option9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastDateTime9() As String
            Get
                Return CType(Me("LastDateTime9"), String)
            End Get
            Set
                Me("LastDateTime9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SecondLater9() As String
            Get
                Return CType(Me("SecondLater9"), String)
            End Get
            Set
                Me("SecondLater9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property StartDelay() As Boolean
            Get
                Return CType(Me("StartDelay"), Boolean)
            End Get
            Set
                Me("StartDelay") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("3")>
        Public Property StartDelayTime() As Integer
            Get
                Return CType(Me("StartDelayTime"), Integer)
            End Get
            Set
                Me("StartDelayTime") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property TopMost() As Boolean
            Get
                Return CType(Me("TopMost"), Boolean)
            End Get
            Set
                Me("TopMost") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoClose() As Boolean
            Get
                Return CType(Me("AutoClose"), Boolean)
            End Get
            Set
                Me("AutoClose") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property BuildCheck() As Boolean
            Get
                Return CType(Me("BuildCheck"), Boolean)
            End Get
            Set
                Me("BuildCheck") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CursorName() As String
            Get
                Return CType(Me("CursorName"), String)
            End Get
            Set
                Me("CursorName") = Value
            End Set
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
         Global.System.Configuration.DefaultSettingValueAttribute("950")>
        Public Property FormMain_Width() As Integer
            Get
                Return CType(Me("FormMain_Width"), Integer)
            End Get
            Set
                Me("FormMain_Width") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("600")>
        Public Property FormMain_Height() As Integer
            Get
                Return CType(Me("FormMain_Height"), Integer)
            End Get
            Set
                Me("FormMain_Height") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormSetting_Left() As Integer
            Get
                Return CType(Me("FormSetting_Left"), Integer)
            End Get
            Set
                Me("FormSetting_Left") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormSetting_Top() As Integer
            Get
                Return CType(Me("FormSetting_Top"), Integer)
            End Get
            Set
                Me("FormSetting_Top") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormGuide_Left() As Integer
            Get
                Return CType(Me("FormGuide_Left"), Integer)
            End Get
            Set
                Me("FormGuide_Left") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormGuide_Top() As Integer
            Get
                Return CType(Me("FormGuide_Top"), Integer)
            End Get
            Set
                Me("FormGuide_Top") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormAdmin_Left() As Integer
            Get
                Return CType(Me("FormAdmin_Left"), Integer)
            End Get
            Set
                Me("FormAdmin_Left") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("300")>
        Public Property FormAdmin_Top() As Integer
            Get
                Return CType(Me("FormAdmin_Top"), Integer)
            End Get
            Set
                Me("FormAdmin_Top") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property FormSetting_EndFlag() As Boolean
            Get
                Return CType(Me("FormSetting_EndFlag"), Boolean)
            End Get
            Set
                Me("FormSetting_EndFlag") = Value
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

        Friend ReadOnly Property Settings() As Global.AsStartupLoader.My.MySettings
            Get
                Return Global.AsStartupLoader.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
