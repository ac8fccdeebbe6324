Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        'Saves the settings when the program ends, as My.Application.SaveMySettingsOnExit asks.
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Background Image Applied SuccesFully!")> _
        Public Property TextNotification() As String
            Get
                Return CType(Me("TextNotification"), String)
            End Get
            Set(ByVal value As String)
                Me("TextNotification") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Background Image Restored SuccesFully")> _
        Public Property TextRestore() As String
            Get
                Return CType(Me("TextRestore"), String)
            End Get
            Set(ByVal value As String)
                Me("TextRestore") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global._7LogoNChangeR_INC.My.MySettings
            Get
                Return Global._7LogoNChangeR_INC.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
