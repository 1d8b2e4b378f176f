' Builds IDocument objects and attaches a file to them. DocumentFactory makes empty Document
' instances, either directly or through a task that is already complete. Its shared CreateAsync
' turns a stream into a file with FileFactory and sets the document's names from the given name.
' The extension module adds overloads to any IDocumentFactory. The synchronous ones build the file
' through an IFileFactory, and the asynchronous ones construct a File directly. All of them end in
' the private Create, which assigns the file and then takes Description and OriginalFileName from
' that file's path.
Option Strict On
Imports System.Threading
Imports System.IO
Imports MELVANIA.Data.P6.DOVE.IDocumentFactoryExtensions

Namespace P6.DOVE

  Public Class DocumentFactory
    Implements IDocumentFactory

    ' Not possible to add parameters to constructor because of reflection
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Explicit implementation returning the interface type, while the shared Create below gives
    ''' class users the concrete Document.
    ''' </summary>
    Private Function IDocumentFactoryCreate() As IDocument Implements IDocumentFactory.Create
      Return New Document
    End Function

    Public Shared Function Create() As Document
      Return New Document
    End Function

    ''' <summary>
    ''' Awaiting Task.CompletedTask finishes at once, so the token is never observed and the task
    ''' completes with a new document.
    ''' </summary>
    Private Async Function IDocumentFactoryCreateAsync(cancellationToken As CancellationToken) As Task(Of IDocument) Implements IDocumentFactory.CreateAsync
      Await Task.CompletedTask
      Return IDocumentFactoryCreate()
    End Function

    Public Shared Async Function CreateAsync(
      name As String, mimeType As String, stream As Stream, ct As CancellationToken
    ) As Task(Of IDocument)
      Dim document As IDocument = Create()
      ' Description drops the extension, so "report.pdf" becomes "report".
      document.Description = System.IO.Path.GetFileNameWithoutExtension(name)

      Dim factory As New MELVANIA.IO.FileFactory()
      document.File = Await CType(factory, MELVANIA.IO.IFileFactory).CreateAsync(stream, mimeType, name, ct)

      ' Unlike the private Create in the module, this stores name exactly as given, including any
      ' directory part.
      document.OriginalFileName = name

      Return document
    End Function
  End Class
End Namespace

Namespace P6.DOVE.IDocumentFactoryExtensions
  Public Module IDocumentFactoryExtensions
    Private Function CreateFileFactory() As MELVANIA.IO.IFileFactory
      Return New MELVANIA.IO.FileFactory
    End Function

    Private Sub Create(document As IDocument, file As MELVANIA.IO.IFile)
      document.File = file

      ' The file's recorded path drives both names: "C:\in\scan.tif" gives Description "scan" and
      ' OriginalFileName "scan.tif".
      Dim filePath As String = MELVANIA.IO.File.GetPath(file)
      document.Description = System.IO.Path.GetFileNameWithoutExtension(filePath)
      document.OriginalFileName = System.IO.Path.GetFileName(filePath)
    End Sub

    <Extension> Public Function Create(documentFactory As IDocumentFactory, file As MELVANIA.IO.IFile) As IDocument
      ' The document comes from the supplied factory, so the concrete factory decides the document
      ' type before the file is attached.
      Dim document As IDocument = documentFactory.Create
      Create(document, file)
      Return document
    End Function

    <Extension> Public Function Create(documentFactory As IDocumentFactory, path As String) As IDocument
      ' The MIME type is looked up from the file name's extension before the path-based overload
      ' is used.
      Return Create(documentFactory, path, MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
    End Function

    <Extension> Public Function Create(documentFactory As IDocumentFactory, path As String, mimeType As String) As IDocument
      ' If file factory will be registered using IoC and we will be able to get instance for IFileFactory interface at anytime
      '  creating file factory at every call is not in efficient
      Return Create(documentFactory, CreateFileFactory(), CType(Nothing, Stream), mimeType, path)
    End Function

    <Extension> Public Function Create(documentFactory As IDocumentFactory, stream As Stream, mimeType As String) As IDocument
      ' No path is given, so the file factory receives String.Empty as the name.
      Return Create(documentFactory, CreateFileFactory(), stream, mimeType, String.Empty)
    End Function

    <Extension> Public Function Create(documentFactory As IDocumentFactory, stream As Stream, mimeType As String, path As String) As IDocument
      Return Create(documentFactory, CreateFileFactory(), stream, mimeType, path)
    End Function

    <Extension> Public Function Create(documentFactory As IDocumentFactory, fileFactory As MELVANIA.IO.IFileFactory, stream As Stream, mimeType As String, path As String) As IDocument
      Return Create(documentFactory, fileFactory.Create(stream, mimeType, path))
    End Function

    <Extension> Public Async Function CreateAsync(documentFactory As IDocumentFactory, path As String, mimeType As String, cancellationToken As CancellationToken) As Task(Of IDocument)
      ' The file stays open and is handed over to the returned document.
      Dim file As MELVANIA.IO.IFile = New MELVANIA.IO.File(path, mimeType)
      Return Await CreateAsync(documentFactory, file, cancellationToken)
    End Function

    <Extension> Public Async Function CreateAsync(documentFactory As IDocumentFactory, stream As Stream, mimeType As String, cancellationToken As CancellationToken) As Task(Of IDocument)
      Dim file As MELVANIA.IO.IFile = New MELVANIA.IO.File(stream, mimeType)
      Return Await CreateAsync(documentFactory, file, cancellationToken)
    End Function

    <Extension> Public Async Function CreateAsync(documentFactory As IDocumentFactory, stream As Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task(Of IDocument)
      Dim file As MELVANIA.IO.IFile = New MELVANIA.IO.File(stream, mimeType, path)
      Return Await CreateAsync(documentFactory, file, cancellationToken)
    End Function

    <Extension> Public Async Function CreateAsync(documentFactory As IDocumentFactory, file As MELVANIA.IO.IFile, cancellationToken As CancellationToken) As Task(Of IDocument)
      ' The factory's CreateAsync receives the token and runs first, and the file is attached only
      ' after the document exists.
      Dim document As IDocument = Await documentFactory.CreateAsync(cancellationToken)
      Create(document, file)

      Return document
    End Function

    <Extension> Public Async Function CreateAsync(documentFactory As IDocumentFactory, path As String, cancellationToken As CancellationToken) As Task(Of IDocument)
      ' No MIME type is passed, so File works from the path alone.
      Dim file As MELVANIA.IO.IFile = New MELVANIA.IO.File(path)
      Return Await CreateAsync(documentFactory, file, cancellationToken)
    End Function
  End Module
End Namespace
