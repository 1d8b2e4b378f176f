Namespace Mails

  ''' <summary>
  ''' Disposable mail resource that supplies a stream and a MIME type and is identified by a content
  ''' ID.
  ''' </summary>
  Public Interface ILinkedResource
    Inherits IDisposable
    Inherits MELVANIA.IO.IStreamProvider, MELVANIA.IO.IMimeTypeProvider

    ReadOnly Property ContentId As String

  End Interface

End Namespace
