Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")> _
        Public Property Port1() As String
            Get
                Return CType(Me("Port1"), String)
            End Get
            Set(ByVal value As String)
                Me("Port1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property SetPtTimer() As Integer
            Get
                Return CType(Me("SetPtTimer"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SetPtTimer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2.5")> _
        Public Property ProcRange() As Single
            Get
                Return CType(Me("ProcRange"), Single)
            End Get
            Set(ByVal value As Single)
                Me("ProcRange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserCmdEnable() As Boolean
            Get
                Return CType(Me("UserCmdEnable"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserCmdEnable") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UserCmdLog() As Boolean
            Get
                Return CType(Me("UserCmdLog"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UserCmdLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property APCcmd() As String
            Get
                Return CType(Me("APCcmd"), String)
            End Get
            Set(ByVal value As String)
                Me("APCcmd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property APCresp() As String
            Get
                Return CType(Me("APCresp"), String)
            End Get
            Set(ByVal value As String)
                Me("APCresp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property DataStart() As Integer
            Get
                Return CType(Me("DataStart"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DataStart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DataLabel() As String
            Get
                Return CType(Me("DataLabel"), String)
            End Get
            Set(ByVal value As String)
                Me("DataLabel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastDirectory() As String
            Get
                Return CType(Me("LastDirectory"), String)
            End Get
            Set(ByVal value As String)
                Me("LastDirectory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property StartPressure() As Single
            Get
                Return CType(Me("StartPressure"), Single)
            End Get
            Set(ByVal value As Single)
                Me("StartPressure") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property EndPressure() As Single
            Get
                Return CType(Me("EndPressure"), Single)
            End Get
            Set(ByVal value As Single)
                Me("EndPressure") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property PumpDownTime() As Integer
            Get
                Return CType(Me("PumpDownTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PumpDownTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property PumpInterval() As Single
            Get
                Return CType(Me("PumpInterval"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PumpInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property SP1() As String
            Get
                Return CType(Me("SP1"), String)
            End Get
            Set(ByVal value As String)
                Me("SP1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("20")> _
        Public Property SP2() As String
            Get
                Return CType(Me("SP2"), String)
            End Get
            Set(ByVal value As String)
                Me("SP2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property SP3() As String
            Get
                Return CType(Me("SP3"), String)
            End Get
            Set(ByVal value As String)
                Me("SP3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("40")> _
        Public Property SP4() As String
            Get
                Return CType(Me("SP4"), String)
            End Get
            Set(ByVal value As String)
                Me("SP4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property SP5() As String
            Get
                Return CType(Me("SP5"), String)
            End Get
            Set(ByVal value As String)
                Me("SP5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("60")> _
        Public Property SP6() As String
            Get
                Return CType(Me("SP6"), String)
            End Get
            Set(ByVal value As String)
                Me("SP6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("70")> _
        Public Property SP7() As String
            Get
                Return CType(Me("SP7"), String)
            End Get
            Set(ByVal value As String)
                Me("SP7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("80")> _
        Public Property SP8() As String
            Get
                Return CType(Me("SP8"), String)
            End Get
            Set(ByVal value As String)
                Me("SP8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("90")> _
        Public Property SP9() As String
            Get
                Return CType(Me("SP9"), String)
            End Get
            Set(ByVal value As String)
                Me("SP9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property SP10() As String
            Get
                Return CType(Me("SP10"), String)
            End Get
            Set(ByVal value As String)
                Me("SP10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property SP11() As String
            Get
                Return CType(Me("SP11"), String)
            End Get
            Set(ByVal value As String)
                Me("SP11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("25")> _
        Public Property SP12() As String
            Get
                Return CType(Me("SP12"), String)
            End Get
            Set(ByVal value As String)
                Me("SP12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property SP13() As String
            Get
                Return CType(Me("SP13"), String)
            End Get
            Set(ByVal value As String)
                Me("SP13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("75")> _
        Public Property SP14() As String
            Get
                Return CType(Me("SP14"), String)
            End Get
            Set(ByVal value As String)
                Me("SP14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property SP15() As String
            Get
                Return CType(Me("SP15"), String)
            End Get
            Set(ByVal value As String)
                Me("SP15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd1() As String
            Get
                Return CType(Me("ARcmd1"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd2() As String
            Get
                Return CType(Me("ARcmd2"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd3() As String
            Get
                Return CType(Me("ARcmd3"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd4() As String
            Get
                Return CType(Me("ARcmd4"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd5() As String
            Get
                Return CType(Me("ARcmd5"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd6() As String
            Get
                Return CType(Me("ARcmd6"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd7() As String
            Get
                Return CType(Me("ARcmd7"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd8() As String
            Get
                Return CType(Me("ARcmd8"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd9() As String
            Get
                Return CType(Me("ARcmd9"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ARcmd10() As String
            Get
                Return CType(Me("ARcmd10"), String)
            End Get
            Set(ByVal value As String)
                Me("ARcmd10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime1() As String
            Get
                Return CType(Me("ARtime1"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime2() As String
            Get
                Return CType(Me("ARtime2"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime3() As String
            Get
                Return CType(Me("ARtime3"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime4() As String
            Get
                Return CType(Me("ARtime4"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime5() As String
            Get
                Return CType(Me("ARtime5"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime6() As String
            Get
                Return CType(Me("ARtime6"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime7() As String
            Get
                Return CType(Me("ARtime7"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime8() As String
            Get
                Return CType(Me("ARtime8"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime9() As String
            Get
                Return CType(Me("ARtime9"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property ARtime10() As String
            Get
                Return CType(Me("ARtime10"), String)
            End Get
            Set(ByVal value As String)
                Me("ARtime10") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.PressureControl.My.MySettings
            Get
                Return Global.PressureControl.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
