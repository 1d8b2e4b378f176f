' Defines the document registered under "PI.CANA", whose main row container is a CANA table built
' against the document itself. Validation column definitions are loaded once, through a shared
' field initializer, before the type is first used.
Imports ObroFen
Imports ObroFen.BaseTypes
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel.Validation
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.IOptimisticConcurrency

Namespace BaseTypes.PI.CANA
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("PI.CANA")> _
Public Class CANADocument
	Inherits ModelDocument
    
	Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

	Public Sub New()
		Me.ExtendedProperties("CompositeListTable") = True     
	End Sub

	Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
		Return New CANAView.CANATable(Me)
	End Function

	''' <summary>
	''' Sealed with an empty body, so this document adds no checks of its own and subclasses cannot
	''' override it.
	''' </summary>
	Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
	End Sub


#Region "AcceptChanges"
	Public Class MissingRefIDHandler
		Public Sub New()
		End Sub
	End Class
#End Region


End Class
End Namespace
