' The document type registered under "PS.HISTCNTX" uses a HISTCNTXTable, owned by the document
' itself, as its main row container.
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.PS.HISTCNTX


    <ModelDocument("PS.HISTCNTX")>
    Public Class HISTCNTXDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once, during shared initialisation of this class, before any
        ''' instance exists.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()


        Public Sub New()
        End Sub

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New HISTCNTXView.HISTCNTXTable(Me)
        End Function

        Public Class MissingRefIDHandler
        End Class

        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub
    End Class

End Namespace
