' Defines a model document tagged "PS.S495", whose main row container is a new S495Table built
' around this document.
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.PS.S495

<ModelDocumentAttribute("PS.S495")>
Public Class S495Document : Inherits ObroFen.Data.Specialized.ModelDocument


    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New S495View.S495Table(Me)
    End Function

    ''' <summary>
    ''' NotOverridable stops derived documents from replacing this validation step.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

    End Sub

    Public Class MissingRefIDHandler

    End Class
End Class
End Namespace
