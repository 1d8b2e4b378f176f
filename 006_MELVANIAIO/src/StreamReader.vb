Imports System.Text
Imports System.Threading

''' <summary>
''' A <see cref="System.IO.StreamReader"/> that can leave its stream open, with shared helpers to read
''' a whole stream as text.
''' </summary>
Public Class StreamReader
    Inherits System.IO.StreamReader

    Public Sub New(stream As System.IO.Stream, encoding As Encoding, leaveOpen As Boolean)
        MyBase.New(stream, If(encoding, Encoding.UTF8), True, 1024, leaveOpen)
    End Sub

    ''' <summary>
    ''' Reads a line; the token is checked before the read.
    ''' </summary>
    Public Overloads Function ReadLineAsync(ct As CancellationToken) As Task(Of String)
        ct.ThrowIfCancellationRequested()
        Return ReadLineAsync()
    End Function

    ''' <summary>
    ''' Reads the stream from its start to its end; the stream stays open. The stream's preferred
    ''' encoding is used when it has one, else a byte order mark or UTF-8.
    ''' </summary>
    Public Overloads Shared Function ReadToEnd(stream As System.IO.Stream) As String
        Return ReadToEnd(stream, IO.Stream.TryGetPreferredEncoding(stream))
    End Function

    Public Overloads Shared Function ReadToEnd(stream As System.IO.Stream, encoding As Encoding) As String
        If stream Is Nothing Then Return String.Empty
        IO.Stream.TryResetPosition(stream)
        Using reader As New StreamReader(stream, encoding, True)
            Return reader.ReadToEnd()
        End Using
    End Function

End Class

Public Class StreamReaderFactory

    ''' <summary>
    ''' A reader that leaves <paramref name="stream"/> open when it is disposed.
    ''' </summary>
    Public Shared Function CreateUnboundStreamReader(stream As System.IO.Stream) As StreamReader
        Return CreateUnboundStreamReader(stream, IO.Stream.TryGetPreferredEncoding(stream))
    End Function

    Public Shared Function CreateUnboundStreamReader(stream As System.IO.Stream, encoding As Encoding) As StreamReader
        Return New StreamReader(stream, encoding, True)
    End Function

End Class
