Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                'Mono writes a setting still at its default as an empty value, which the next start reads
                'as "": set each setting to its own value so that this value is what is written.
                For Each value As Global.System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                    value.PropertyValue = value.PropertyValue
                Next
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

        'The lock screen picture's path; empty means the built-in picture (My.Resources.LOCK).
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Back() As String
            Get
                Return CType(Me("Back"), String)
            End Get
            Set
                Me("Back") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("TRUE")> _
        Public Property HIBER() As String
            Get
                Return CType(Me("HIBER"), String)
            End Get
            Set
                Me("HIBER") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("FALSE")> _
        Public Property SLEEP() As String
            Get
                Return CType(Me("SLEEP"), String)
            End Get
            Set
                Me("SLEEP") = value
            End Set
        End Property

        'Seconds of no input on the lock screen before it suspends the machine.
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("3600")> _
        Public Property INACTIV() As Integer
            Get
                Return CType(Me("INACTIV"), Integer)
            End Get
            Set
                Me("INACTIV") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Windows8Lock.My.MySettings
            Get
                Return Global.Windows8Lock.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
