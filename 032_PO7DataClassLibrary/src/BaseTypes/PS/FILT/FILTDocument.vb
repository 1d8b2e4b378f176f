' Defines the model document registered under the key "PS.FILT", whose main rows live in a
' FILTTable bound to the document instance.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Repository
Imports ObroFen.Repository.Specialized
Imports ObroFen.ComponentModel
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.BaseTypes.RecIdGeneration
Imports PO7DataClassLibrary.BaseTypes.PSView.GINsView
Imports PO7DataClassLibrary.BaseTypes.ArtView.ARTVView
Imports PO7DataClassLibrary.BaseTypes.PSView.ARTSView

Namespace BaseTypes.PS.FILT

	<ObroFen.ComponentModel.Server.ModelDocument("PS.FILT")>
	Public Class FILTDocument
		Inherits ModelDocument

		''' <summary>
		''' The shared initializer runs once per type, so column definitions are loaded before the
		''' first document is built.
		''' </summary>
		Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Class MissingRefIDHandler

		End Class

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			' Passing Me ties the table to this document.
			Return New FILTView.FILTTable(Me)
		End Function

		''' <summary>
		''' Sealed and empty, so this document and its subclasses add no validation checks here.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

		End Sub
	End Class

End Namespace
