' Defines the model document registered as "P6.K564"; it loads shared column definitions once and
' supplies a K564Table, bound to itself, as its main row container.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K564
	<ModelDocument("P6.K564")>
	Public Class K564Document

		Inherits ModelDocument

    ''' <summary>
    ''' This shared initializer runs once, before the first instance is built, so the column
    ''' definitions are loaded before any K564Document exists; the stored value is never read here.
    ''' </summary>
    Shared ReadOnly _void As Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

		Public Sub New()
			MyBase.New()

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

      ' Passing Me ties the table to this document instance.
      Return New K564View.K564Table(Me)

    End Function

		Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

    End Sub

		Public Class MissingRefIDHandler

			Public Sub New()

			End Sub

		End Class

  End Class
End Namespace
