' Model document registered as "P6.K545" whose main rows are held in a K545Table tied to this
' document.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K545

    <ModelDocument("P6.K545")>
    Public Class K545Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' The initializer runs LoadDefinitions once, before the first instance is built; the
        ''' stored result exists only to force that call.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Class MissingRefIDHandler
            Public Sub New()
            End Sub
        End Class

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K545View.K545Table(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so subclasses cannot add document-level checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

    End Class
End Namespace
