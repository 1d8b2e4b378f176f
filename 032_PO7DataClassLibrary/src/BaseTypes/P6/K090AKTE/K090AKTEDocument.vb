' Defines the model document registered under the key P6.K090AKTE, whose main rows are held in a
' K090AKTETable bound to this document instance.
Imports ObroFen.ComponentModel.Server
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K090AKTE
<ModelDocument("P6.K090AKTE")>
Public Class K090AKTEDocument
	Inherits ModelDocument

	Public Class MissingRefIDHandler
	End Class

	Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
		Return New K090AKTEView.K090AKTETable(Me)
	End Function

	''' <summary>
	''' Sealed and empty, so classes derived from this document cannot supply their own validation
	''' through this override.
	''' </summary>
	Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

	End Sub

End Class
End Namespace
