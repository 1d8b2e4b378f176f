' Registers the document as "PO.S019", with an S019Table owned by the document as its main row
' container and an empty, sealed validation step.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.PO.S019

    <ModelDocumentAttribute("PO.S019")>
    Public Class S019Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Shared initializer, so the column-info definitions load once when the type is
        ''' initialised, before any instance is made.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

#Region "Implementation of ModelDocument"

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New S019View.S019Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

#End Region ' Implementation of ModelDocument

        Public Class MissingRefIDHandler
        End Class
    End Class
End Namespace
