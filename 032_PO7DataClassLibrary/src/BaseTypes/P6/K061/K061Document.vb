' Declares the model document registered under "P6.K061", whose main row container is a K061Table
' bound to this document instance.
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections.Specialized
Imports ObroFen.ComponentModel.Server


Namespace BaseTypes.P6.K061
	<ModelDocument("P6.K061")>
	Public Class K061Document
		Inherits ModelDocument

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New K061View.K061Table(Me)
		End Function

		''' <summary>
		''' Sealed and empty, so derived documents cannot add validation through this override.
		''' </summary>
		Protected Overrides NotOverridable Sub Validate(ByVal vc As ValidationContext)
		End Sub


		Public Class MissingRefIDHandler

		End Class

	End Class
End Namespace
