' Loader base that never loads straight from a path. It opens the file as a stream with a
' configurable share mode, ReadWrite by default, and loads from that stream.
Imports System.Threading

Namespace Loading

    Public MustInherit Class OfficeDocumentLoaderBase(Of TLoadOptions, TDocument)
        Inherits DocumentLoaderBase(Of TLoadOptions, TDocument)

        Public Sub New()
            ' MyClass makes this call bind to this class's own constructor, which stores the
            ' default share mode.
            MyClass.New(System.IO.FileShare.ReadWrite)
        End Sub

        Protected Sub New(readFileShare As System.IO.FileShare)
            Me.ReadFileShare = readFileShare
        End Sub

        Public Property ReadFileShare As System.IO.FileShare

        Public Overridable Function ReadFile(path As String) As System.IO.Stream
            Return IO.File.ReadFile(path, ReadFileShare)
        End Function

        Public Overridable Async Function ReadFileAsync(path As String, cancellationToken As CancellationToken) As Task(Of System.IO.Stream)
            Return Await IO.File.ReadFileAsync(path, ReadFileShare, cancellationToken)
        End Function

        ''' <summary>
        ''' The Using block disposes the stream only after the awaited load has finished, so the
        ''' load never reads a closed stream.
        ''' </summary>
        Public Overrides Async Function LoadDocumentAsync(path As String, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument)
            Using stream As System.IO.Stream = Await ReadFileAsync(path, cancellationToken)
                Return Await LoadDocumentAsync(stream, loadOptions, cancellationToken)
            End Using
        End Function

    End Class

End Namespace
