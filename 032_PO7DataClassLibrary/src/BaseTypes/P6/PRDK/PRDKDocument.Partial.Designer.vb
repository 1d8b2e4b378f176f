#Region " Imports "

Imports System.Diagnostics.CodeAnalysis
Imports P = PatConstants

Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel.ModelControls

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.ValidationSupport
Imports System.Drawing
Imports ObroFen.Common

#End Region

Namespace BaseTypes.P6.PRDK


<ModelDocumentAttribute("P6.PRDK")>
Public Class PRDKDocument
	Inherits ModelDocument

#Region " Private variables "

	Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

#End Region

#Region " Ctor "

	Public Sub New()

	End Sub

#End Region

#Region " Private classes "

	Public Class MissingRefIDHandler
	End Class

#End Region

#Region " Public methods "

	Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
		Return New PRDKView.PRDKTable(Me)
	End Function

	<SuppressMessage("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>
	Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
	End Sub

#End Region

End Class

End Namespace
