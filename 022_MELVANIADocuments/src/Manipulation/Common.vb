' Dispatches text cleanup by document kind. The string overloads wrap the content in a stream,
' call the matching stream overload and read the result back as text. The stream overloads hand
' Word content to Manipulation.Word and return any other kind unchanged. Linearize(String) works
' directly on the text instead.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Namespace Manipulation
Public Class Common

    Public Shared Function RemoveEmptyLines(content As String, gt As GenericType) As String
        Using s As System.IO.Stream = StreamFactory.CreateFromString(content)
            Using res As System.IO.StreamReader = New System.IO.StreamReader(RemoveEmptyLines(s, gt))
                ' Rewinds to the start so ReadToEnd returns the whole result, whatever position
                ' the stream overload left the stream at.
                res.BaseStream.Position = 0
                Return res.ReadToEnd
            End Using
        End Using
    End Function

    Public Shared Function RemoveEmptyLines(stream As System.IO.Stream, genericType As GenericType) As System.IO.Stream
        Select Case genericType
            Case GenericType.Word
                Return Word.RemoveEmptyLines(stream)
            Case Else
                Return stream
        End Select
    End Function

    Public Shared Function Linearize(content As String) As String
        If String.IsNullOrEmpty(content) Then Return String.Empty
        Dim result = content
        Try
            ' Only plain spaces and the platform's Environment.NewLine sequence are removed, so "a
            ' b" followed by NewLine and "c" becomes "abc". Tabs survive, and so does a lone line
            ' feed where NewLine is a carriage return plus line feed.
            result = result.Replace(" ", String.Empty)
            result = result.Replace(Environment.NewLine, String.Empty)
        Catch ex As Exception
            result = content
        End Try
        Return result
    End Function

    Public Shared Function Linearize(content As String, genericType As GenericType) As String
        Using s As System.IO.Stream = StreamFactory.CreateFromString(content)
            Using res As System.IO.StreamReader = New System.IO.StreamReader(Linearize(s, genericType))
                res.BaseStream.Position = 0
                Return res.ReadToEnd
            End Using
        End Using
    End Function

    Public Shared Function Linearize(stream As System.IO.Stream, genericType As GenericType) As System.IO.Stream
        Select Case genericType
            Case GenericType.Word
                Return Word.Linearize(stream)
            Case Else
                Return stream
        End Select
    End Function

End Class
End Namespace
