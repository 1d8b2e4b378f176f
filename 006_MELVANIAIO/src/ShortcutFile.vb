' Finds the target of a shortcut file by scanning its text for the first line that starts with
' URL=, ignoring case, and returning what follows. The path, stream and IFile overloads, both sync
' and async, all end in the same stream-reading loop. The IFile overloads validate the file, then
' prefer its Stream and fall back to opening its Path. A ShortcutFile instance also records an
' OriginalPath alongside the path it was built from, and takes its MIME type from that path's file
' name.
Imports System.IO
Imports System.Threading

Public Class ShortcutFile
    Inherits File

    ''' <summary>
    ''' TryGetUrl matches this prefix and cuts its length off the line, so "URL=abc" yields "abc".
    ''' </summary>
    Public Shared ReadOnly Property UrlIndicator As String = "URL="

    Public ReadOnly Property OriginalPath As String

    Public Sub New(path As String, originalPath As String)
        MyBase.New(path, Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
        _OriginalPath = originalPath
    End Sub

    Public Shared Function GetUrl(path As String) As String
        Using stream As Global.System.IO.Stream = System.IO.File.OpenRead(path)
            Return GetUrl(stream)
        End Using
    End Function
    Public Shared Function GetUrl(stream As Global.System.IO.Stream) As String
        ' A missing or empty stream yields String.Empty, whereas a non-empty stream with no URL=
        ' line yields Nothing. Reading Length requires a seekable stream.
        If stream Is Nothing OrElse stream.Length = 0 Then
            Return String.Empty
        End If

        Dim line As String = Nothing
        ' Reading starts at the stream's current position; nothing rewinds the stream first.
        Using rd = StreamReaderFactory.CreateUnboundStreamReader(stream)
            ' The loop stops at the first line that yields non-empty text, or at end of stream. A
            ' bare "URL=" line yields an empty string, so scanning continues past it.
            Do
                line = TryGetUrl(rd.ReadLine())
            Loop Until rd.EndOfStream OrElse Not String.IsNullOrEmpty(line)
        End Using
        Return line
    End Function
    Public Shared Async Function GetUrlAsync(path As String) As Task(Of String)
        Return Await GetUrlAsync(path, CancellationToken.None)
    End Function
    Public Shared Async Function GetUrlAsync(path As String, ct As CancellationToken) As Task(Of String)
        Using stream = System.IO.File.OpenRead(path)
            Return Await GetUrlAsync(stream, ct)
        End Using
    End Function
    Public Shared Async Function GetUrlAsync(stream As Global.System.IO.Stream) As Task(Of String)
        Return Await GetUrlAsync(stream, CancellationToken.None)
    End Function
    Public Shared Async Function GetUrlAsync(stream As Global.System.IO.Stream, ct As CancellationToken) As Task(Of String)
        ' Follows the same rules as the synchronous version: String.Empty for a missing or empty
        ' stream, Nothing when no line matches.
        If stream Is Nothing OrElse stream.Length = 0 Then
            Return String.Empty
        End If

        Dim line As String = Nothing
        Using rd = StreamReaderFactory.CreateUnboundStreamReader(stream)
            Do
                line = TryGetUrl(Await rd.ReadLineAsync(ct))
            Loop Until rd.EndOfStream OrElse Not String.IsNullOrEmpty(line)
        End Using
        Return line

    End Function

    Private Shared Function TryGetUrl(input As String) As String
        ' The null-conditional treats a Nothing line as no match.
        If input?.StartsWith(UrlIndicator, StringComparison.OrdinalIgnoreCase) Then
            Return input.Substring(UrlIndicator.Length)
        End If
        Return Nothing
    End Function

    Public Shared Function GetUrl(file As IFile) As String
        ThrowIfFileIsInvalid(file)
        Return GetUrlCore(file)
    End Function
    ''' <summary>
    ''' Performs no validation of its own, so callers must pass a file whose Stream or Path is
    ''' usable.
    ''' </summary>
    Friend Shared Function GetUrlCore(file As IFile) As String
        ' An available Stream takes precedence; the Path is opened from disk only when Stream is
        ' Nothing.
        If file.Stream IsNot Nothing Then
            Return GetUrl(file.Stream)
        Else
            Return GetUrl(file.Path)
        End If
    End Function

    Public Shared Async Function GetUrlAsync(file As IFile) As Task(Of String)
        Return Await GetUrlAsync(file, CancellationToken.None)
    End Function
    Public Shared Async Function GetUrlAsync(file As IFile, ct As CancellationToken) As Task(Of String)
        ThrowIfFileIsInvalid(file)
        Return Await GetUrlCoreAsync(file, ct)
    End Function
    Friend Shared Async Function GetUrlCoreAsync(file As IFile, ct As CancellationToken) As Task(Of String)
        If file.Stream IsNot Nothing Then
            Return Await GetUrlAsync(file.Stream, ct)
        Else
            Return Await GetUrlAsync(file.Path, ct)
        End If
    End Function

End Class
