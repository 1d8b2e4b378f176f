' Gives the two-parameter DocumentBase a default load-options factory that wraps a MIME type in
' StaticConvertableLoadOptions.
Imports MELVANIA.Documents.Loading

Public MustInherit Class DocumentBase(Of TDocument)
    Inherits DocumentBase(Of TDocument, ILoadOptions, StaticConvertableLoadOptions)

    Protected Overrides Function CreateLoadOptionsByMimeType(mimeType As String) As ILoadOptions
        Return New StaticConvertableLoadOptions(New LoadOptions(mimeType))
    End Function
End Class
