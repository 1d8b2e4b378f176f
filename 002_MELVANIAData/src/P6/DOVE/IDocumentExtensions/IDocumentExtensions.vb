' Extension methods over IDocument that read and clear its import flag, test for child documents,
' and swap the file a document holds. Every synchronous ChangeFile overload ends in the
' six-argument stream, mime type and path version, which builds the file through
' IFileFactory.Create. Every ChangeFileAsync overload ends in the matching version that awaits
' CreateAsync. Both then hand the new file to the private ChangeFile, which disposes the old one
' by default. Path-only overloads work out the mime type from the file name and pass no stream;
' stream-only overloads pass an empty path.
Imports System.Threading
Imports System.Runtime.CompilerServices

Imports MELVANIA.Core.Collections
Imports MELVANIA.Documents.Mapping
Imports MELVANIA.IO
Imports MELVANIA.IO.Interfaces

Namespace P6.DOVE.IDocumentExtensions
  Public Module IDocumentExtensions

    <Extension()>
    Public Function HasChildren(document As IDocument) As Boolean
      ' True only when IsNullOrEmpty reports the Children collection as neither null nor empty.
      Return Not document.Children.IsNullOrEmpty
    End Function

    <Extension()>
    Public Function IsMarkedForImport(document As IDocument) As Boolean
      ' Reads the flag straight from ExtendedProperties, so it reflects the current value,
      ' including any clearing by ExcludeFromImport.
      Return document.ExtendedProperties.IsMarkedForImport
    End Function

    <Extension()>
    Public Function IsNotMarkedForImport(document As IDocument) As Boolean
      Return Not document.ExtendedProperties.IsMarkedForImport
    End Function

    <Extension()>
    Public Sub ExcludeFromImport(document As IDocument)
      ' Only clears the flag. No method in this module sets it back to True.
      document.ExtendedProperties.IsMarkedForImport = False
    End Sub

    ''' <summary>
    ''' Shared final step of every ChangeFile and ChangeFileAsync overload. When disposeCurrentFile
    ''' is True, the old file is disposed before the new one is assigned. The null-conditional call
    ''' skips disposal when the document has no file yet. When False, the caller stays responsible
    ''' for the old file.
    ''' </summary>
    Private Sub ChangeFile(document As IDocument, file As IFile, disposeCurrentFile As Boolean)
      If disposeCurrentFile Then document.File?.Dispose()
      document.File = file
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, path As String)
      ChangeFile(document, fileFactory, stream, mimeType, path, True)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, path As String, disposeCurrentFile As Boolean)
      ' The file is created before the document is touched. If Create throws, the document keeps
      ' its old, undisposed file.
      Dim file = fileFactory.Create(stream, mimeType, path)
      ChangeFile(document, file, disposeCurrentFile)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String)
      ChangeFile(document, fileFactory, stream, mimeType, True)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, disposeCurrentFile As Boolean)
      ChangeFile(document, fileFactory, stream, mimeType, String.Empty, disposeCurrentFile)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, path As String)
      ChangeFile(document, fileFactory, path, True)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, path As String, disposeCurrentFile As Boolean)
      ' For example, ChangeFile(factory, "a.pdf") uses the mime type looked up for "a.pdf", passes
      ' no stream and disposes the old file.
      Dim mimeType = FileTypes.Types.GetMimeTypeByFileName(path, False)
      ChangeFile(document, fileFactory, path, mimeType, disposeCurrentFile)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, path As String, mimeType As String)
      ChangeFile(document, fileFactory, path, mimeType, True)
    End Sub

    <Extension()>
    Public Sub ChangeFile(document As IDocument, fileFactory As IFileFactory, path As String, mimeType As String, disposeCurrentFile As Boolean)
      ' The named argument sends this call to the stream overload with stream Nothing. The factory
      ' then builds the file from the path alone.
      ChangeFile(document, fileFactory, stream:=Nothing, mimeType, path, disposeCurrentFile)
    End Sub

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task
      Await ChangeFileAsync(document, fileFactory, stream, mimeType, path, disposeCurrentFile:=True, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, path As String, disposeCurrentFile As Boolean, cancellationToken As CancellationToken) As Task
      ' Awaited before any change to the document. If creation is cancelled or fails, the old file
      ' stays attached and undisposed.
      Dim file = Await fileFactory.CreateAsync(stream, mimeType, path, cancellationToken)
      ChangeFile(document, file, disposeCurrentFile)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, cancellationToken As CancellationToken) As Task
      Await ChangeFileAsync(document, fileFactory, stream, mimeType, disposeCurrentFile:=True, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, stream As System.IO.Stream, mimeType As String, disposeCurrentFile As Boolean, cancellationToken As CancellationToken) As Task
      ' A stream without a name gets String.Empty as its path, the same as the synchronous
      ' stream-only overloads.
      Await ChangeFileAsync(document, fileFactory, stream, mimeType, path:=String.Empty, disposeCurrentFile, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, path As String, cancellationToken As CancellationToken) As Task
      Await ChangeFileAsync(document, fileFactory, path, disposeCurrentFile:=True, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, path As String, disposeCurrentFile As Boolean, cancellationToken As CancellationToken) As Task
      Dim mimeType = FileTypes.Types.GetMimeTypeByFileName(path, False)
      Await ChangeFileAsync(document, fileFactory, path, mimeType, disposeCurrentFile, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, path As String, mimeType As String, cancellationToken As CancellationToken) As Task
      Await ChangeFileAsync(document, fileFactory, path, mimeType, disposeCurrentFile:=True, cancellationToken)
    End Function

    <Extension()>
    Public Async Function ChangeFileAsync(document As IDocument, fileFactory As IFileFactory, path As String, mimetype As String, disposeCurrentFile As Boolean, cancellationToken As CancellationToken) As Task
      ' Seven arguments match only the overload taking stream, mimeType and path. So Nothing binds
      ' to stream, and path and mimetype move to their own positions.
      Await ChangeFileAsync(document, fileFactory, Nothing, mimetype, path, disposeCurrentFile, cancellationToken)
    End Function

  End Module
End Namespace
