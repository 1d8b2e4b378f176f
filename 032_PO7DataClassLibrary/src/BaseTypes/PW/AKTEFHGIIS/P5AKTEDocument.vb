' Defines the model document registered under the key "PW.AKTE". Its main row container is a
' P5AKTEView.P5AKTETable bound to this document, and column definitions load once at type
' initialization.
Option Strict On
Option Explicit On

Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS
	<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PW.AKTE")>
	Public Class P5AKTEDocument
		Inherits ModelDocument

#Region "Declarations"
		''' <summary>
		''' The initializer runs LoadDefinitions once, as part of type initialization.
		''' </summary>
		Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()
#End Region

#Region "Factory methods"
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			' Passing Me ties the new table to this document instance.
			Return New P5AKTEView.P5AKTETable(Me)
		End Function
#End Region

#Region "Validation"
		''' <summary>
		''' Sealed, so derived documents cannot override it.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

		End Sub
#End Region

		Public Class MissingRefIDHandler

		End Class


	End Class
End Namespace
