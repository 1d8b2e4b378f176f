' Registers a model document under the key "P6.K020K067". It forces column definitions to load
' when the type initializes, and uses a K020K067Table bound to this document as its main rows. Its
' validation is a sealed no-op.
Option Strict On
Option Explicit On
Imports ObroFen.Data
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Metadata
Imports JALTAZO.PremiumOne.Lib04.StringHlp
Namespace BaseTypes.P6.K020K067
	
	<ModelDocumentAttribute("P6.K020K067")> _
	Public Class K020K067Document
        Inherits ModelDocument

		''' <summary>
		''' The shared initializer runs LoadDefinitions once, before first use of this class, for
		''' its side effect.
		''' </summary>
		Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New K020K067View.K020K067Table(Me)
		End Function

		''' <summary>
		''' NotOverridable with an empty body, so neither this document nor any subclass adds checks
		''' here.
		''' </summary>
		Protected NotOverridable Overloads Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

		Public Class MissingRefIDHandler
		End Class
	End Class


End Namespace
