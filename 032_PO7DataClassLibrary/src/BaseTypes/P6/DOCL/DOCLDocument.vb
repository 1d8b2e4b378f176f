' Model document registered as P6.DOCL whose main row container is a DOCL table bound to the
' document; column definitions load once per type, and validation is a sealed no-op.
Option Strict On
Option Explicit On


Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Common.MessageHandling.Enumerations

Namespace BaseTypes.P6.DOCL

	<global.ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.DOCL")> _
    Public Class DOCLDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

		''' <summary>
		''' A shared initializer runs once per type, so LoadDefinitions executes before the first
		''' document is built.
		''' </summary>
		Private Shared ReadOnly _void As SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Sub New()
            MyBase.New()

        End Sub

		Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer


			Return New DOCLView.DOCLTable(Me)
		End Function


		''' <summary>
		''' NotOverridable with an empty body, so derived documents cannot add checks here.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

		End Sub

		Public Class MissingRefIDHandler

		End Class

	End Class

End Namespace
