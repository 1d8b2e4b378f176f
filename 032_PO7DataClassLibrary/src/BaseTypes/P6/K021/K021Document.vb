' Registers a model document under the key P6.K021, supplies a K021Table built over this document
' as its main row container, and performs no validation.
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K021
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K021")>
    Public Class K021Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New K021View.K021Table(Me)
        End Function

        ''' <summary>
        ''' NotOverridable stops derived documents from supplying their own validation.
        ''' </summary>
        Protected Overrides NotOverridable Sub Validate(ByVal vc As ValidationContext)
            ' Dieses Dokument wird nicht gepr?ft
        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
