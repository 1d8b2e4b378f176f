' Declares the model document with key "PO.S026". Its main row container is an S026Table bound to
' this document, and its sealed validation override adds no checks.
Imports ObroFen
Imports ObroFen.Data.Validation
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.PO

Namespace BaseTypes.PO.S026
    <ObroFen.ComponentModel.Server.ModelDocument("PO.S026")>
    Public Class S026Document : Inherits ObroFen.Data.Specialized.ModelDocument

        Public Class MissingRefIDHandler

        End Class

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New S026View.S026Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

        End Sub

    End Class
End Namespace
