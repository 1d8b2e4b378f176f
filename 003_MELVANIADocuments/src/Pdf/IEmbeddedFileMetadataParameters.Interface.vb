Imports MELVANIA.Documents.Saving

Namespace Pdf

  Public Interface IEmbeddedFileParameters

    ''' <summary>
    ''' Size, creation and modification times, and a checksum string for an embedded file.
    ''' </summary>
    ReadOnly Property Length As Integer

    Property Created As Date
    Property Modified As Date

    ReadOnly Property CheckSum As String

  End Interface

End Namespace
