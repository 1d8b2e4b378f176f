' Registers K009Document as model document "P6.K009"; its main row container is a K009 table bound
' to the document, and its sealed Validate adds no checks.
Imports ObroFen

Namespace BaseTypes.P6.K009
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("P6.K009")> _
    Public Class K009Document
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' Runs LoadDefinitions once, when this class's shared fields are first initialized.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New K009View.K009Table(Me)
        End Function

        Public Class MissingRefIDHandler

        End Class

        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub
    End Class
End Namespace
