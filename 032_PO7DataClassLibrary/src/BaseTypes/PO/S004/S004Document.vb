' A model document registered under the key "PO.S004" that uses an S004Table as its main row
' container.
Imports ObroFen.ComponentModel.Server
Imports PatConstants.Constants.DataInfo
Imports ObroFen.Data

Namespace BaseTypes.PO.S004

    ''' <summary>
    ''' ModelDocument created for PO.S004
    ''' </summary>
    <ModelDocument("PO.S004")>
    Public Class S004Document
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' Storing the result in a shared field makes LoadDefinitions run as part of this type's
        ''' shared initialization.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Class MissingRefIDHandler

        End Class

        ''' <summary>
        '''Protected overridden implementation using the object
        '''ModelRowContainer-factory.
        ''' </summary>
        ''' <returns></returns>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            ' Each call builds a new S004Table and passes this document to it.
            Return New S004View.S004Table(Me)
        End Function

        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

    End Class

End Namespace
