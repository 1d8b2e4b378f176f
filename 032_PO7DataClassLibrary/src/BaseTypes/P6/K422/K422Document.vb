' Declares the model document registered under the "P6.K422" key, whose main row container is a
' K422Table tied to this document.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K422
<ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K422")>
Partial Public Class K422Document
Inherits ModelDocument
    ''' <summary>
    ''' This shared initializer runs LoadDefinitions once, when the class is first initialized.
    ''' </summary>
    Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New K422View.K422Table(Me)
    End Function

    Protected Overrides NotOverridable Sub Validate(ByVal vc As ValidationContext)

    End Sub

End Class
End Namespace
