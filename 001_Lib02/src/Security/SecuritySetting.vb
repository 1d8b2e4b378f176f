Imports Lib02.Communication
Imports System.ServiceModel
Imports Lib02.Security
Imports System.Configuration

Namespace Security
Public Class SecuritySetting
	Inherits BaseSecuritySetting

#Region "Defining Properties"

	''' <summary>
	''' The setter also copies the value into _authenticationRequired. DataProtector.Unprotect
	''' checks that field to decide whether signatures must verify.
	''' </summary>
	<ConfigurationProperty("AuthenticatedServerRequired")>
	Public Property AuthenticatedServerRequired() As Boolean
		Get
			Return CBool(Me("AuthenticatedServerRequired"))
		End Get
		Set(value As Boolean)
			Me("AuthenticatedServerRequired") = value
			_authenticationRequired = value
		End Set
	End Property

	''' <summary>
	''' When the attribute is missing from configuration, AutoReconnect reads as True.
	''' </summary>
	<ConfigurationProperty("AutoReconnect", IsRequired:=False, DefaultValue:=True)>
	Public Property AutoReconnect() As Boolean
		Get
			Return CBool(Me("AutoReconnect"))
		End Get
		Set(value As Boolean)
			Me("AutoReconnect") = value
		End Set
	End Property

#End Region

#Region "Defining Methods"
	''' <summary>
	''' Initializes the security settings.
	''' </summary>
	Protected Overrides Sub InitSettings()
		MyBase.InitSettings()
		' Runs after the base initialization, so a server-authentication requirement starts as
		' False, and the setter clears _authenticationRequired as well.
		AuthenticatedServerRequired = False
	End Sub

#End Region

End Class 'SecuritySetting
End Namespace
