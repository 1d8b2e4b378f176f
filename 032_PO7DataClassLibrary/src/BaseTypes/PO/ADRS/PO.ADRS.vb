' Defines a model document registered as "PO.ADRS", whose main rows are held in an
' ADRSView.ADRSTable bound to the document.
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Validation

Namespace BaseTypes.PO.ADRS

    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("PO.ADRS")>
    Public Class ADRSDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Runs LoadDefinitions once for the type, before the first document is built; the result
        ''' is only kept.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()


        Sub New()
            MyBase.New()

            ExtendedProperties("CompositeListTable") = True

        End Sub

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New ADRSView.ADRSTable(Me)
        End Function

        ''' <summary>
        ''' Sealed, so derived documents cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
            ' Do nothing


        End Sub

        Public Class MissingRefIDHandler

        End Class

    End Class

End Namespace
