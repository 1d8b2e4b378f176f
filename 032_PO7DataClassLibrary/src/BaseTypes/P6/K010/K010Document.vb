' Document type registered as "P6.K010" whose main row container is a new K010View.K010Table built
' for it. Validation here does nothing.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel

Imports PatConstants

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Imports ObroFen.ComponentModel.Server

Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K010

	<ModelDocumentAttribute("P6.K010")>
	Public Class K010Document
		Inherits ModelDocument


		''' <summary>
		''' The shared initializer calls LoadDefinitions once per type initialization, before the
		''' first K010Document is created.
		''' </summary>
		Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Sub New()
		End Sub


		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New K010View.K010Table(Me)
		End Function

#Region "Validate"

		Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
			'nop
		End Sub

#End Region


		Public Class MissingRefIDHandler

		End Class

	End Class

End Namespace
