Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean
        Private Shared addedHandlerLockObject As New Object
        
        ' Saved on My.Application's Shutdown while SaveMySettingsOnExit is set.
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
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
                            addedHandler = true
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property
        
        ' The port setting records, "port,baud,databits,stopbits,parity" joined with ";".
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ComInfo() As String
            Get
                Return CType(Me("ComInfo"), String)
            End Get
            Set(ByVal value As String)
                Me("ComInfo") = value
            End Set
        End Property
    End Class
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty
        
        Friend ReadOnly Property Settings() As Global.串口调试工具.My.MySettings
            Get
                Return Global.串口调试工具.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
