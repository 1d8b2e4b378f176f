' Defines the model document registered as "P6.BRAG", whose main row container is a BRAGTable tied
' to this document.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data.Selection
Imports PO7DataClassLibrary.ValidationSupport

Namespace BaseTypes.P6.BRAG
    <ModelDocument("P6.BRAG")>
    Public Class BRAGDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' The initializer calls LoadDefinitions once, during the class's shared initialization;
        ''' Shadows hides any same-named base member.
        ''' </summary>
        Shared Shadows ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            ' Passing Me ties the new table to this document instance.
            Return New BRAGView.BRAGTable(Me)
        End Function

        ''' <summary>
        ''' Because this is NotOverridable, derived documents cannot replace this empty validation.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub
        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
