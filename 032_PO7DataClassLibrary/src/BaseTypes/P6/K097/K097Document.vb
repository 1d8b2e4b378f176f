' Declares the model document tagged "P6.K097", whose main row container is a K097 table built
' around the document itself.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.P6.K097
    <ModelDocumentAttribute("P6.K097")>
    Public Class K097Document
        Inherits ModelDocument
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New K097View.K097Table(Me)
        End Function
        ''' <summary>
        ''' NotOverridable stops derived documents from replacing this validation step.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler
        End Class

    End Class
End Namespace
