Imports System.IO
Imports System.Threading
Imports System.Threading.Tasks

Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Handlers

''' <summary>
''' Disposable document contract: content comes in from a path, a stream or an IFile, goes out to a
''' path or a stream, and is read back as metadata, attachments, an encryption flag and extracted
''' text.
''' </summary>
Public Interface IDocument
  Inherits IDisposable

  ReadOnly Property Metadata As IDocumentMetadata

  ''' <summary>
  ''' Returns the same IDocumentMetadata type as Metadata, and the obsolete message points callers
  ''' there.
  ''' </summary>
  <Obsolete("2022-08-29 tkr: Use Metadata instead!")>
  ReadOnly Property DocumentProperties As IDocumentMetadata

#Region "IDocumentEncryptionInformation"

  ReadOnly Property IsEncrypted As Boolean

#End Region

  ReadOnly Property Attachments As ICollection(Of IAttachment)

#Region "Load"

  ''' <summary>
  ''' Path overloads take the MIME type either alone or inside ILoadOptions, which also carries a
  ''' password.
  ''' </summary>
  Sub Load(path As String)
  Sub Load(path As String, mimeType As String)
  Sub Load(path As String, loadOptions As ILoadOptions)

  Function LoadAsync(path As String) As Task
  Function LoadAsync(path As String, cancellationToken As CancellationToken) As Task
  Function LoadAsync(path As String, mimeType As String, cancellationToken As CancellationToken) As Task
  Function LoadAsync(path As String, loadOptions As ILoadOptions, cancellationToken As CancellationToken) As Task

  ''' <summary>
  ''' Synchronous stream loading needs a MIME type or options, while LoadAsync also offers a
  ''' stream-only form.
  ''' </summary>
  Sub Load(stream As Stream, mimeType As String)
  Sub Load(stream As Stream, loadOptions As ILoadOptions)

  Function LoadAsync(stream As Stream) As Task
  Function LoadAsync(stream As Stream, cancellationToken As CancellationToken) As Task
  Function LoadAsync(stream As Stream, mimeType As String, cancellationToken As CancellationToken) As Task
  Function LoadAsync(stream As Stream, loadOptions As ILoadOptions, cancellationToken As CancellationToken) As Task

  ''' <summary>
  ''' IFile overloads take neither a MIME type nor options.
  ''' </summary>
  Sub Load(file As MELVANIA.IO.IFile)
  Function LoadAsync(file As MELVANIA.IO.IFile) As Task
  Function LoadAsync(file As MELVANIA.IO.IFile, cancellationToken As CancellationToken) As Task

#End Region

#Region "Save"

  ''' <summary>
  ''' Save mirrors the loading targets, path or stream, each with optional ISaveOptions, and the
  ''' async forms add a cancellation token.
  ''' </summary>
  Sub Save(path As String)
  Sub Save(path As String, saveOptions As ISaveOptions)

  Sub Save(stream As Stream)
  Sub Save(stream As Stream, saveOptions As ISaveOptions)

  Function SaveAsync(path As String) As Task
  Function SaveAsync(path As String, cancellationToken As CancellationToken) As Task
  Function SaveAsync(path As String, saveOptions As ISaveOptions, cancellationToken As CancellationToken) As Task

  Function SaveAsync(stream As Stream) As Task
  Function SaveAsync(stream As Stream, cancellationToken As CancellationToken) As Task
  Function SaveAsync(stream As Stream, saveOptions As ISaveOptions, cancellationToken As CancellationToken) As Task

#End Region

  ''' <summary>
  ''' Declared separately from the Dispose inherited through IDisposable.
  ''' </summary>
  Sub Close()

  ReadOnly Property TextExtractionHandler As ITextExtractionHandler

#Region "Obsoletes"

  ''' <summary>
  ''' Both GetContent forms give way to TextExtractionHandler, whose options carry an IRange like
  ''' the second overload.
  ''' </summary>
  <Obsolete("2022-02-24 tkr: Use TextExtractionHandler instead!")>
  Function GetContent() As String
  <Obsolete("2022-02-24 tkr: Use TextExtractionHandler instead!")>
  Function GetContent(range As IRange) As String

#End Region

End Interface
