' Own code the first commit names but does not hold: the constructors of the typed document
' mapping, which creates a new TDocument (or what the creator gives) for each request.
Partial Public Class DocumentMapping(Of TDocument As {New, IDocument})

    Public Sub New(supportedMimeType As String)
        MyBase.New(supportedMimeType, Function() New TDocument())
    End Sub

    Public Sub New(supportedMimeTypes As IEnumerable(Of String))
        MyBase.New(supportedMimeTypes, Function() New TDocument())
    End Sub

    Public Sub New(supportedMimeTypes As IEnumerable(Of String), documentCreator As DocumentCreator)
        MyBase.New(supportedMimeTypes, documentCreator)
    End Sub

    ''' <summary>
    ''' A mapping that names no MIME types of its own: it is found by document type only.
    ''' </summary>
    Public Sub New(documentCreator As DocumentCreator)
        MyBase.New(Enumerable.Empty(Of String)(), documentCreator)
    End Sub

End Class
