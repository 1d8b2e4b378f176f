Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.DataModelsSupportCommon
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Namespace BaseTypes.PI.BIBL
	<ModelDocumentAttribute("PI.BIBL")>
	Public Class BIBLDocument
		Inherits ObroFen.Data.Specialized.ModelDocument
		Shared Sub New()
			'This call forces NIS runtime definitions and caching of column infos
			'Else a cast error from ColumnInfosCollection to ColumnInfosCollectionDefinition will arise
		End Sub
		''' <summary>
		''' The field value is never read. The initializer exists only to run LoadDefinitions once,
		''' during type initialization.
		''' </summary>
		Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Sub New()
			' This flag marks every instance as a composite list.
			Me.ExtendedProperties("CompositeListTable") = True

		End Sub

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New BIBLView.BIBLTable(Me)
		End Function

		''' <summary>
		''' NotOverridable with an empty body: no validation runs here, and subclasses cannot add
		''' any by overriding.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(vc As Validation.ValidationContext)
		End Sub

		Public Class MissingRefIDHandler

		End Class


	End Class
End Namespace
