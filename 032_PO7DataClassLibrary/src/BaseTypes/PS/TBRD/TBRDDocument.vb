Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Querying
Imports ObroFen.Data.Validation
Imports ObroFen.ComponentModel.Server
Imports PO7DataClassLibrary.ValidationSupport


Namespace BaseTypes.PS.TBRD

    ''' <summary>
    ''' Defines a TBRD document.
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocument("PS.TBRD")>
    Public Class TBRDDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        ''' Make sure that table definitions have been loaded so that this document does work with the new column type names.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions
        ''' <summary>
        ''' Returns a new instance of TBRDView.TBRDTable in context of this instance.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new table bound to this document instance and keeps no reference
            ' to it here, so the table's context always points back to the document that created
            ' it.
            Return New TBRDView.TBRDTable(Me)
        End Function
        ''' <summary>
        ''' A stub for document validation.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
        End Sub

        ''' <summary>
        ''' Declared with no members, so it carries no data or behaviour of its own.
        ''' </summary>
        Public Class MissingRefIDHandler
        End Class

    End Class
End Namespace
