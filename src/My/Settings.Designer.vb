Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property O1() As Double
            Get
                Return CType(Me("O1"), Double)
            End Get
            Set(ByVal value As Double)
                Me("O1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property O2() As Double
            Get
                Return CType(Me("O2"), Double)
            End Get
            Set(ByVal value As Double)
                Me("O2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property O3() As Double
            Get
                Return CType(Me("O3"), Double)
            End Get
            Set(ByVal value As Double)
                Me("O3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowNotifyIcon() As Boolean
            Get
                Return CType(Me("ShowNotifyIcon"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowNotifyIcon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Autostart() As Boolean
            Get
                Return CType(Me("Autostart"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Autostart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property StartWindow() As Integer
            Get
                Return CType(Me("StartWindow"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("StartWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property TaskbarStyle() As Integer
            Get
                Return CType(Me("TaskbarStyle"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TaskbarStyle") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.PC_Monitor.My.MySettings
            Get
                Return Global.PC_Monitor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
