' Declares the document registered as P6.K062, whose main row container is a K062Table bound to
' this document; its sealed Validate override performs no checks.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data

Namespace BaseTypes.P6.K062
    <ModelDocument("P6.K062")>
    Public Class K062Document : Inherits ObroFen.Data.Specialized.ModelDocument
        Public Class MissingRefIDHandler

        End Class

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New K062View.K062Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub
    End Class

End Namespace
