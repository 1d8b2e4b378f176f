''' <summary>
''' Parameterless factory delegate that yields a new IDocument, next to a mapping contract that
''' pairs supported MIME types with document creation.
''' </summary>
Public Delegate Function DocumentCreator() As IDocument

Public Interface IDocumentMapping

#Region "SupportedMimeTypes"

    ReadOnly Property SupportedMimeTypes As IEnumerable(Of String)

#End Region

#Region "CreateDocument"

    Function CreateDocument() As IDocument

#End Region

End Interface
