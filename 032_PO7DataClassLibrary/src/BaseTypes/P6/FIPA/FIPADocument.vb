' Registers a document type under the key "P6.FIPA". Its main row container is a
' FIPAView.FIPATable built with the document itself as owner.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Validation


Namespace BaseTypes.P6.FIPA

#Region "Main Table"
    <ModelDocumentAttribute("P6.FIPA")> _
Partial Public Class FIPADocument
        Inherits ModelDocument
        ''' <summary>
        ''' The value is never read here. The field exists so that LoadDefinitions runs when the
        ''' type's shared fields are initialized.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()

            MyBase.New()

        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New FIPAView.FIPATable(Me)

        End Function

#Region "Document Validation"
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
        End Sub
#End Region

#Region "MissingRefID"
        Public Class MissingRefIDHandler
        End Class
#End Region


    End Class

#End Region

End Namespace
