Namespace BaseTypes.P6.TALA
<ObroFen.ComponentModel.Server.ModelDocument("P6.TALA")>
Public Class TALADocument
	Inherits ObroFen.Data.Specialized.ModelDocument

	''' <summary>
	''' Loads column definitions once, before the first document is created; the value itself is
	''' never read.
	''' </summary>
	Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

	''' <summary>
	''' Ignore this constructor. It is used only for steering property grid
	''' in publisher project.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
		Return New TALAView.TALATable(Me)
	End Function

	''' <summary>
	''' Sealed and empty, so derived documents cannot add validation here.
	''' </summary>
	Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
	End Sub

	Public Class MissingRefIDHandler

	End Class

End Class
End Namespace
