' Declares the model document tagged "PI.LETT". Its main row container is a LETTTable created with
' this document, and its Validate override is sealed and does nothing.
Option Explicit On
Option Strict On

Imports PatConstants
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PI.LETT
	<ModelDocument("PI.LETT")>
	Public Class LETTDocument
		Inherits ModelDocument
		''' <summary>
		''' The shared initializer loads the column info definitions once, when this type is first
		''' initialized.
		''' </summary>
		Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()


		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New LETTView.LETTTable(Me)
		End Function

		Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
		End Sub

		Public Class MissingRefIDHandler
		End Class
	End Class

End Namespace
