' The constructors of the typed document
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
    ''' A mapping that names no MIME types of its own takes those of the generic type that the
    ''' last part of TDocument's namespace names (DalteVik.Pdf, .Words, .Mails, .Text, ...).
    ''' </summary>
    Public Sub New(documentCreator As DocumentCreator)
        MyBase.New(GetMimeTypesOfDocumentType(), documentCreator)
    End Sub

    Private Shared Function GetMimeTypesOfDocumentType() As IEnumerable(Of String)
        Dim genericType As Mapping.FileTypes.GenericType
        Dim name As String = If(GetType(TDocument).Namespace, String.Empty).Split("."c).Last()
        If Not Char.IsLetter(name.FirstOrDefault()) OrElse Not [Enum].TryParse(name, genericType) Then Return Enumerable.Empty(Of String)()
        Return Mapping.FileTypes.Types.GetMimeTypes(genericType).ToArray()
    End Function

End Class
