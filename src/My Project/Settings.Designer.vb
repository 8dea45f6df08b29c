Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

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

        ''' <summary>The data folder ("local server") that holds accounts, employees, schedules and records.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("C:\OrganizeIT")>
        Public ReadOnly Property localServerLocation() As String
            Get
                Return CType(Me("localServerLocation"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property version() As Double
            Get
                Return CType(Me("version"), Double)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property buildDate() As String
            Get
                Return CType(Me("buildDate"), String)
            End Get
        End Property

        ''' <summary>The FTP server updateWizard checks, as host or host:port.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("files.000webhost.com")>
        Public ReadOnly Property updateServerAddress() As String
            Get
                Return CType(Me("updateServerAddress"), String)
            End Get
        End Property

        ''' <summary>The day key of the last explicit schedule written by substituteAssigner.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property explicitDate() As String
            Get
                Return CType(Me("explicitDate"), String)
            End Get
            Set
                Me("explicitDate") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.schoolApp.My.MySettings
            Get
                Return Global.schoolApp.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
