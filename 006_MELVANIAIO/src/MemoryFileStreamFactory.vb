' Builds MemoryFileStream instances that hold a copy of the data from an IFile or a plain stream,
' in both blocking and asynchronous forms. Each public entry point first calls a CreateCore
' overload. That overload rejects a null source and constructs an empty MemoryFileStream carrying
' the path and MIME type, and only afterwards are the bytes copied in. An IFile without an open
' stream is read from its path instead. The IFileFactory implementations wrap the incoming stream
' in a temporary File and route it through the IFile overloads.
Imports System.Threading
Imports System.Threading.Tasks
Imports MELVANIA.IO.Interfaces

Public Class MemoryFileStreamFactory : Implements IFileFactory
  Public Sub New()
  End Sub

#Region " IFileFactory "

  Private Function ifilefactory_create(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String) As MELVANIA.IO.IFile _
    Implements IFileFactory.Create
    ' The File wrapper only lives for the copy, because Create returns a separate MemoryFileStream
    ' that it has already filled, so the wrapper can be disposed on return.
    Using sourceFile As New File(stream, mimeType, path)
      Return MemoryFileStreamFactory.Create(DirectCast(sourceFile, IFile))
    End Using ' sourceFile 
  End Function

#End Region ' IFileFactory 

#Region " Create "

  Private Shared Function CreateCore(ByVal sourceFile As IFile) As MemoryFileStream
    ' This runs before Create touches file.Stream, so a null file raises ArgumentNullException
    ' rather than NullReferenceException.
    If sourceFile Is Nothing Then Throw New System.ArgumentNullException("file")
    Return New MemoryFileStream(File.GetPath(sourceFile), sourceFile.MimeType)
  End Function

  Public Shared Function Create(ByVal file As IFile) As MemoryFileStream
    ' data are beeing copied
    Dim mfs As MemoryFileStream = CreateCore(file)
    ' When there is no open stream, the content is read from the file at file.Path.
    If (file.Stream Is Nothing) Then
      Global.MELVANIA.IO.File.ReadFile(file.Path, mfs)
    Else
      Global.MELVANIA.IO.Stream.Copy(file.Stream, mfs)
    End If
    Return mfs
  End Function

  Private Shared Function CreateCore(ByVal stream As System.IO.Stream, ByVal path As String) As MemoryFileStream
    If (stream Is Nothing) Then Throw New System.ArgumentNullException("stream")
    Dim mimeType As String
    ' The MIME type is chosen here: a stream that is itself an IFile supplies its own type, and
    ' any other stream gets one that GetMimeTypeByFileName derives from path.
    If (TypeOf stream Is IFile) Then
      mimeType = DirectCast(stream, IFile).MimeType
    Else
      mimeType = MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False)
    End If
    Return CreateCore(stream, mimeType, path)
  End Function

  Public Shared Function Create(ByVal stream As System.IO.Stream, ByVal path As String) As MemoryFileStream
    '--- data are beeing copied
    Dim mfs As MemoryFileStream = CreateCore(stream, path)
    Global.MELVANIA.IO.Stream.Copy(stream, mfs)
    Return mfs
  End Function

  ''' <summary>
  ''' The stream is checked but not stored, and the caller copies it into the still empty
  ''' MemoryFileStream returned here.
  ''' </summary>
  Private Shared Function CreateCore(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String) As MemoryFileStream
    If (stream Is Nothing) Then Throw New System.ArgumentNullException("stream")
    Return New MemoryFileStream(path, mimeType)
  End Function

  Public Shared Function Create(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String) As MemoryFileStream
    '--- data are beeing copied
    Dim mfs As MemoryFileStream = CreateCore(stream, mimeType, path)
    Global.MELVANIA.IO.Stream.Copy(stream, mfs)
    Return mfs
  End Function

  ''' <summary>
  ''' This follows the same steps as Create(stream, path), but the copy is awaited and can be
  ''' cancelled through cancellationToken.
  ''' </summary>
  Public Shared Async Function CreateAsync(ByVal stream As System.IO.Stream, ByVal path As String, ByVal cancellationToken As CancellationToken) As Task(Of MemoryFileStream)
    Dim mfs As MemoryFileStream = CreateCore(stream, path)
    Await Global.MELVANIA.IO.Stream.CopyAsync(stream, mfs, cancellationToken)
    Return mfs
  End Function

  Public Shared Async Function CreateAsync(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String) As Task(Of MemoryFileStream)
    Return Await CreateAsync(stream, mimeType, path, CancellationToken.None)
  End Function

  Public Shared Async Function CreateAsync(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String, ByVal cancellationToken As CancellationToken) As Task(Of MemoryFileStream)
    Dim mfs As MemoryFileStream = CreateCore(stream, mimeType, path)
    Await Global.MELVANIA.IO.Stream.CopyAsync(stream, mfs, cancellationToken)
    Return mfs
  End Function

  Private Async Function ifilefactory_createasync(ByVal stream As System.IO.Stream, ByVal mimeType As String, ByVal path As String, ByVal cancellationToken As System.Threading.CancellationToken) As Task(Of MELVANIA.IO.IFile) Implements IFileFactory.CreateAsync
    ' Awaiting inside Using keeps the wrapper alive until the asynchronous copy completes, whereas
    ' returning the task unawaited would dispose the wrapper while the copy was still running.
    Using sourceFile As New File(stream, mimeType, path)
      Return Await MemoryFileStreamFactory.CreateAsync(DirectCast(sourceFile, IFile), cancellationToken)
    End Using ' sourceFile
  End Function

  Public Shared Async Function CreateAsync(ByVal file As IFile) As Task(Of MemoryFileStream)
    Return Await CreateAsync(file, CancellationToken.None)
  End Function

  Public Shared Async Function CreateAsync(ByVal file As IFile, ByVal ct As CancellationToken) As Task(Of MemoryFileStream)
    ' data are beeing copied
    Dim mfs As MemoryFileStream = CreateCore(file)
    ' This mirrors the blocking Create(file): it reads from the path when there is no stream and
    ' copies the stream otherwise, and both branches honour ct.
    If (file.Stream Is Nothing) Then
      Await Global.MELVANIA.IO.File.ReadFileAsync(file.Path, mfs, ct)
    Else
      Await Global.MELVANIA.IO.Stream.CopyAsync(file.Stream, mfs, ct)
    End If
    Return mfs
  End Function

  ''' <summary>
  ''' This overload forwards CancellationToken.None, so the copy it starts cannot be cancelled.
  ''' </summary>
  Public Shared Async Function CreateAsync(ByVal stream As System.IO.Stream, ByVal path As String) As Task(Of MemoryFileStream)
    Return Await CreateAsync(stream, path, CancellationToken.None)
  End Function

#End Region ' Create

End Class
