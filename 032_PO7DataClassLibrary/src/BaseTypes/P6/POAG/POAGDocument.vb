' Document type registered under "P6.POAG", whose main row container is a POAGTable bound to this
' document.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.POAG
	<ComponentModel.Server.ModelDocument("P6.POAG")>
	Public Class POAGDocument
        Inherits Data.Specialized.ModelDocument

        ''' <summary>
        ''' Exists only so that LoadDefinitions runs during type initialization.
        ''' </summary>
        Private Shared ReadOnly _void As Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

		Public Sub New()
			MyBase.New()
		End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New POAGView.POAGTable(Me)
        End Function

		''' <summary>
		''' NotOverridable and empty, so neither this class nor any subclass adds document-level
		''' checks.
		''' </summary>
		Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
		End Sub

		Public Class MissingRefIDHandler
            Public Sub New()


            End Sub
        End Class

	End Class
End Namespace
