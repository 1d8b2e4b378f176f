' Model document registered under the key "GS.FRMN", whose main rows are held in an
' FRMNView.FRMNTable tied to this document.
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Data.Validation
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server

Namespace BaseTypes.GS.FRMN
    <ModelDocumentAttribute("GS.FRMN")>
    Public Class FRMNDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Shared initializer runs once at type initialization, so column definitions load before
        ''' the first instance is created.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FRMNView.FRMNTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable, so derived documents cannot add validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
