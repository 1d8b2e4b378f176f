' Registers a model document under "P6.K514" whose main rows live in a K514Table bound to this
' document; validation is sealed and empty.
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Common.ColumnInfos
Imports PO7DataClassLibrary.ValidationSupport
Imports PatConstants
Imports ObroFen.Log
Namespace BaseTypes.P6.K514
	<ObroFen.ComponentModel.Server.ModelDocument("P6.K514")>
	Public Class K514Document
		Inherits ModelDocument

		''' <summary>
		''' Shared initializer runs once at type initialization, so column definitions load before
		''' any instance exists.
		''' </summary>
		Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			' Passing Me ties the table to its owning document.
			Return New K514View.K514Table(Me)
		End Function

#Region "Other tables"

#End Region

#Region "Code"	' Do not change this line.
		Public Sub New()
		End Sub

		''' <summary>
		''' NotOverridable with an empty body, so derived documents cannot add checks here.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
		End Sub
#End Region

#Region "DocumentGarbageCollection"
		Public Class MissingRefIDHandler

			Public Sub New()
			End Sub

		End Class
#End Region

	End Class
End Namespace
