' A model document tagged "P6.SKTO" whose main row container is an SKTOTable bound to this
' document, with no validation of its own.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Common.SystemHelper

Namespace BaseTypes.P6.SKTO

<ModelDocumentAttribute("P6.SKTO")>
Public Class SKTODocument
    Inherits ModelDocument

    ''' <summary>
    ''' The shared initializer runs ColumnInfoCollectionDefinition.LoadDefinitions once, before the
    ''' first SKTODocument is created.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New SKTOView.SKTOTable(Me)
    End Function

    ''' <summary>
    ''' Being NotOverridable, this empty body also stops subclasses from adding validation here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

    End Sub

    Public Class MissingRefIDHandler

        Public Sub New()

        End Sub

    End Class
End Class
End Namespace
