Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property InstantMenu() As Boolean
            Get
                Return CType(Me("InstantMenu"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("InstantMenu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PlaySound() As Boolean
            Get
                Return CType(Me("PlaySound"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PlaySound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("File")> _
        Public Property SendTo() As Global.ScreenShot.SendTo
            Get
                Return CType(Me("SendTo"), Global.ScreenShot.SendTo)
            End Get
            Set(ByVal value As Global.ScreenShot.SendTo)
                Me("SendTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DirectoryPath() As String
            Get
                Return CType(Me("DirectoryPath"), String)
            End Get
            Set(ByVal value As String)
                Me("DirectoryPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Automatic")> _
        Public Property SaveFile() As Global.ScreenShot.SaveFile
            Get
                Return CType(Me("SaveFile"), Global.ScreenShot.SaveFile)
            End Get
            Set(ByVal value As Global.ScreenShot.SaveFile)
                Me("SaveFile") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ScreenShot.My.MySettings
            Get
                Return Global.ScreenShot.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
