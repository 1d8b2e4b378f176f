Option Strict On
Option Explicit On

#Disable Warning IDE1006 ' Naming Styles
#Disable Warning CA1507 ' Use nameof to express symbol names
#Disable Warning CA1304 ' Specify CultureInfo

Imports ObroFen

Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation


Namespace BaseTypes.P6.K024

''' <summary>
''' The attribute registers this type under the key "P6.K024".
''' </summary>
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K024")>
Public Class K024Document
	Inherits ModelDocument

	''' <summary>
	''' Initialising this shared field runs LoadDefinitions once, before first use of the type, so
	''' column definitions are loaded before any document exists.
	''' </summary>
	Private Shared ReadOnly _void As Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

	Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
		Return New K024View.K024Table(Me)
	End Function

	Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)


	End Sub

	Public Class MissingRefIDHandler

	End Class

End Class

End Namespace

#Enable Warning IDE1006 ' Naming Styles
#Enable Warning CA1507 ' Use nameof to express symbol names
#Enable Warning CA1304 ' Specify CultureInfo
