Imports PO7DataClassLibrary.BaseTypes.P6.PAGE
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.P6.PAGE

	<ModelDocument("P6.PAGE")>
	Public Class PAGEDocument
		Inherits ObroFen.Data.Specialized.ModelDocument

		''' <summary>
		''' Shared initializer calls LoadDefinitions once, before the first instance is created.
		''' </summary>
		Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			' Each document gets its own new table, built with this document passed in.
			Return New PAGEView.PAGETable(Me)
		End Function

		Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
		End Sub


		Public Class MissingRefIDHandler
		End Class


	End Class

End Namespace
