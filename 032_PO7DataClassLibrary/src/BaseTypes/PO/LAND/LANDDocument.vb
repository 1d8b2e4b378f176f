Option Strict On

Imports ObroFen.Data.Validation

Namespace BaseTypes.PO.LAND
	''' <summary>
	''' Registers the document under the name PO.LAND. Its shared field loads the column info
	''' definitions once, when the type is first initialized.
	''' </summary>
	<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PO.LAND")>
	Public Class LANDDocument
		Inherits ObroFen.Data.Specialized.ModelDocument

		'Make sure the column info definitions are loaded
		Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()


        ''' <summary>
        ''' Each document gets its own LANDTable, created with this document as its owner.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' create derived LANDTable
            ' this can't be done directly in base class LAND.CreateMainRowContainer
            Return New LANDView.LANDTable(Me)
        End Function


		' ---------------------------
		' use this function for LAND specific check functions only
		' ---------------------------
		Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

		Public Class MissingRefIDHandler


		End Class

	End Class

End Namespace
