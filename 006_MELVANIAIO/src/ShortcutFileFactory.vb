' Builds ShortcutFile objects from a path string, a Stream or an IFile, with synchronous and
' asynchronous overloads for each. Every Create path follows the same order: validate the argument
' and resolve the path, obtain the URL through the matching ShortcutFile method, then construct
' ShortcutFile(url, path). Async overloads without a token forward to their token-taking
' counterparts with CancellationToken.None.
Imports System.IO
Imports System.Threading

Public Class ShortcutFileFactory
#Region "Create String"

  Private Overloads Shared Sub CreateArgumentValidation(path As String)
    ' An empty string raises ArgumentNullException as well, not ArgumentException.
    If String.IsNullOrEmpty(path) Then
      Throw New ArgumentNullException("path")
    End If

  End Sub

  Public Overloads Shared Function Create(path As String) As ShortcutFile
    CreateArgumentValidation(path)
    ' The same path string both supplies the URL lookup and becomes the stored path.
    Return New ShortcutFile(ShortcutFile.GetUrl(path), path)
  End Function


#End Region 'Create String 

#Region "Create Stream"
  Private Overloads Shared Function CreateArgumentValidation(stream As System.IO.Stream) As String

    If stream Is Nothing Then
      Throw New ArgumentNullException("stream")
    End If

    ' Validation also yields the path, so callers get both checks and the path from one call.
    Return stream.GetPath()
  End Function

  Public Overloads Shared Function Create(stream As System.IO.Stream) As ShortcutFile

    Dim path As String = CreateArgumentValidation(stream)

    ' The URL comes from the stream itself, while the path comes from GetPath.
    Dim url As String = ShortcutFile.GetUrl(stream)

    Return New ShortcutFile(url, path)
  End Function

#End Region 'Create Stream 

#Region "Create File"
  Public Overloads Shared Function CreateArgumentValidation(file As IFile) As String

    ' The file is checked before GetPath is called on it.
    Global.MELVANIA.IO.File.ThrowIfFileIsInvalid(file)
    Return file.GetPath()
  End Function
  Public Overloads Shared Function Create(file As IFile) As ShortcutFile
    Dim path As String = CreateArgumentValidation(file)
    Dim url As String = ShortcutFile.GetUrlCore(file)
    Return New ShortcutFile(url, path)
  End Function

#End Region 'Create File 


#Region "Create File Async"
  Public Overloads Shared Async Function CreateAsync(file As IFile) As Task(Of ShortcutFile)
    ' Passing CancellationToken.None makes this overload uncancellable.
    Return Await ShortcutFileFactory.CreateAsync(file, CancellationToken.None)
  End Function


  Public Overloads Shared Async Function CreateAsync(file As IFile, ct As CancellationToken) As Task(Of ShortcutFile)


    ' Inside an Async function, a validation exception faults the returned task rather than
    ' throwing at the call site, and it happens before any URL read begins.
    Dim path As String = ShortcutFileFactory.CreateArgumentValidation(file)
    Dim url As String = Await ShortcutFile.GetUrlCoreAsync(file, ct)

    Return New ShortcutFile(url, path)
  End Function


#End Region 'Create File Async

#Region "Create String Async"
  Public Overloads Shared Async Function CreateAsync(path As String) As Task(Of ShortcutFile)
    Return Await ShortcutFileFactory.CreateAsync(path, CancellationToken.None)
  End Function


  Public Overloads Shared Async Function CreateAsync(path As String, ct As CancellationToken) As Task(Of ShortcutFile)

    ShortcutFileFactory.CreateArgumentValidation(path)

    Dim url As String = Await ShortcutFile.GetUrlAsync(path, ct)

    Return New ShortcutFile(url, path)
  End Function


#End Region 'Create String Async 

#Region "Create Stream Async"

  Public Overloads Shared Async Function CreateAsync(stream As System.IO.Stream) As Task(Of ShortcutFile)
    Return Await ShortcutFileFactory.CreateAsync(stream, CancellationToken.None)
  End Function


  Public Overloads Shared Async Function CreateAsync(stream As System.IO.Stream, ct As CancellationToken) As Task(Of ShortcutFile)

    ' A null stream faults the task before GetUrlAsync is awaited.
    Dim path As String = ShortcutFileFactory.CreateArgumentValidation(stream)


    Dim url As String = Await ShortcutFile.GetUrlAsync(stream, ct)

    Return New ShortcutFile(url, path)
  End Function


#End Region 'Create Stream Async 

End Class
