Imports System.Configuration

Namespace My

    ''' <summary>
    ''' The user settings of this assembly: whether the "convert probably fails" dialog is shown
    ''' again, and the OmniPage settings file (.sts).
    ''' </summary>
    Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared ReadOnly _default As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default] As MySettings
            Get
                Return _default
            End Get
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property ConvertDialogConvertProbablyFailsDoNotShowAgain As Boolean
            Get
                Return CType(Me("ConvertDialogConvertProbablyFailsDoNotShowAgain"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ConvertDialogConvertProbablyFailsDoNotShowAgain") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property OmniPageSetting As String
            Get
                Return CType(Me("OmniPageSetting"), String)
            End Get
            Set(value As String)
                Me("OmniPageSetting") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module

End Namespace
