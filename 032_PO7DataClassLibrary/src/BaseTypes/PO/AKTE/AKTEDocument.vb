' Declares the model document registered for "PO.AKTE"; its main rows are held in an AKTETable,
' and its own validation step does nothing.
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.StorageHandlers
Imports ObroFen.Data.View
Imports ObroFen.Data.WhereCondition
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE

Namespace BaseTypes.PO.AKTE

	''' ----------------
	''' ModelDocument for PO.AKTE
	''' ----------------
	<ModelDocumentAttribute("PO.AKTE")>
	Public Class AKTEDocument
		Inherits ModelDocument

		''' <summary>
		''' Runs once, when the class's shared fields are initialized, so the column definitions are
		''' loaded before any instance exists.
		''' </summary>
		Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Sub New()
			MyBase.New()
			Me.ExtendedProperties.Item("CompositeListTable") = True
		End Sub

		' BASIC
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New AKTEView.AKTETable(Me)
		End Function


		''' <summary>
		''' Sealed and empty, so subclasses cannot add checks here.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
			'Nothing !
		End Sub

		Public Class MissingRefIDHandler
		End Class


	End Class

End Namespace
