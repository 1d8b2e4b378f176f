Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.P6.K013
''' <summary>
''' The attribute key "P6.K013" matches this type's namespace path.
''' </summary>
<ModelDocument("P6.K013")> Public Class K013Document
    Inherits ModelDocument

#Region " Constructors "

    ''' <summary>
    ''' The shared initializer calls LoadDefinitions once for this type, before the first
    ''' K013Document is created; the returned value is never read here.
    ''' </summary>
    Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions

#End Region

#Region " Other Methods "

    ''' <summary>
    ''' Returns a newly constructed, uninitialized instance of the Document's MainRowContainer type
    ''' </summary>
    ''' <returns>The MainRowContainer instance created</returns>
    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' Each call builds a new table and hands it this document instance.
        Return New K013View.K013Table(Me)
    End Function

    ''' <summary>
    ''' Checks the values inherent in this document to ensure they are valid according to the semantic
    ''' rules governing the document's type
    ''' </summary>
    ''' <param name="vc">The <see cref="ValidationContext"></see> to use in validating the document</param>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub
#End Region

#Region " Other Types "

Public Class MissingRefIDHandler
End Class

#End Region

End Class
End Namespace
