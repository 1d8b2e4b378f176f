' Tags this class as the model document for "GS.FNCT"; its main rows live in an
' FNCTView.FNCTTable, and it adds no validation.
Imports ObroFen.Common.SystemHelper
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Imports PO7DataClassLibrary.CategorizationEx
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.GS.FNCT


    <ModelDocument("GS.FNCT")> _
    Public Class FNCTDocument
        Inherits ModelDocument

        ''' <summary>
        ''' Held only so LoadDefinitions runs when this class's shared fields are initialized.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions

        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Passes Me so the table belongs to this document.
            Return New FNCTView.FNCTTable(Me)
        End Function

        ''' <summary>
        ''' Sealed and empty, so derived documents cannot add validation here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
