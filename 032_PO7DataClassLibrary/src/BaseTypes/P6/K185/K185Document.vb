' Defines the model document registered as P6.K185, whose main row container is a K185Table
' constructed with this document.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PatConstants
Imports StringHlp
Namespace BaseTypes.P6.K185
    <ModelDocument("P6.K185")> Public Class K185Document : Inherits ModelDocument
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer

            Return New K185View.K185Table(Me)
        End Function


        ''' <summary>
        ''' Sealed, so subclasses cannot add validation; the empty body runs no checks.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub
        Public Class MissingRefIDHandler

        End Class



    End Class
End Namespace
