''' <summary>
''' Narrows the shared document base to the same three type parameters. It adds a Friend accessor
''' that lets code in this assembly reach the loaded library document.
''' </summary>
Public MustInherit Class DocumentBase(Of TDocument, TDocumentLoaderLoadOptions, TLoadOptions As {Class, MELVANIA.Documents.Loading.IConvertableLoadOptions(Of TDocumentLoaderLoadOptions)})
    Inherits MELVANIA.Documents.DocumentBase(Of TDocument, TDocumentLoaderLoadOptions, TLoadOptions)

    ''' <summary>
    ''' get the internal document.
    ''' </summary>
    Friend Function GetInternalAsposeDocument() As TDocument
        Return MyBase.GetInternalDocument
    End Function
End Class
