''' <summary>
''' A document of the data layer: where it comes from (Source), which table it belongs to (Context,
''' e.g. "P6.DOVE"), its key (Id) and a short text.
''' </summary>
Public Interface IDocument
    Property Source As String
    ReadOnly Property Context As String
    Property Id As String
    Property Description As String
End Interface

''' <summary>
''' A document whose content is held in a <see cref="DocumentDataSet"/>.
''' </summary>
Public Interface IDataDocument
    Inherits IDocument
    ReadOnly Property Data As DocumentDataSet
End Interface

''' <summary>
''' A store that holds documents.
''' </summary>
Public Interface IDocumentContext
    Sub DeleteDocument(doc As IDocument)
    Function ExistsDocument(doc As IDocument) As Boolean
End Interface
