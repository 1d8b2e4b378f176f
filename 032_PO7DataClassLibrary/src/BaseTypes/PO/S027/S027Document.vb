' Declares a model document tagged with the key PO.S027 whose main row container is an
' S027View.S027Table and whose validation step does nothing.
Imports ObroFen.Data.Validation
Imports ObroFen.Data
Imports ObroFen.Data.Filtering
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.MetaContainers.Cache
Imports ObroFen.Data.MetaContainers.Reverse
Imports ObroFen.Data.Filtering.Definitions
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PO.S027

	<ObroFen.ComponentModel.Server.ModelDocument("PO.S027")>
	Public Class S027Document
		Inherits ModelDocument


		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			' Passes Me so the table is bound to this document instance.
			Return New S027View.S027Table(Me)
		End Function


		''' <summary>
		''' Sealed with an empty body, so subclasses cannot add validation by overriding this
		''' method.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(ByVal vc As Validation.ValidationContext)
		End Sub

		Public Class MissingRefIDHandler


		End Class


	End Class


End Namespace
