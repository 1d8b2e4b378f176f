' Defines the model document registered as "PO.ASSE": its main rows live in an ASSETable bound to
' it, and column definitions load once when the class is first used.
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Common.TypeHlp
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView

Namespace BaseTypes.PO.ASSE

<ModelDocument("PO.ASSE")>
Public Class ASSEDocument
	Inherits ModelDocument
	''' <summary>
	''' A shared initializer, so LoadDefinitions runs once per type, before the first instance is
	''' built.
	''' </summary>
	Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

	Public Sub New()
		MyBase.New
		ExtendedProperties("CompositeListTable") = True
	End Sub

	Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
		' Passing Me ties the new table to this document instance.
		Return New ASSETable(Me)
	End Function

	Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
	End Sub

	Public Class MissingRefIDHandler
	End Class

End Class

End Namespace
