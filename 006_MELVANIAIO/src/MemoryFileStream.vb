''' <summary>
''' This exposes the path-carrying constructors of MemoryStream publicly, so every instance has a
''' path.
''' </summary>
Public Class MemoryFileStream
    Inherits MemoryStream

    ''' <summary>
    ''' Create a new MemoryFileStream
    ''' </summary>
    ''' <param name="path"></param>
    ''' <remarks>The MimeType will be inferred from the <paramref name="path"/>'s extension</remarks>
    Public Sub New(path As String)
        Me.New(path, Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
    End Sub
    Public Sub New(path As String, mimeType As String)
        ' The base constructor takes the MIME type first and the path second, the reverse of this
        ' constructor's order.
        MyBase.New(mimeType, path)
    End Sub
    ''' <summary>
    ''' Create a new MemoryFileStream
    ''' </summary>
    ''' <param name="buffer"></param>
    ''' <param name="path"></param>
    ''' <remarks>The MimeType will be inferred from the <paramref name="path"/>'s extension</remarks>
    Public Sub New(buffer As Byte(), path As String)
        Me.New(buffer, path, Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
    End Sub
    Public Sub New(buffer As Byte(), path As String, mimeType As String)
        ' The base order is buffer, MIME type, path.
        MyBase.New(buffer, mimeType, path)
    End Sub

    Public Function Copy() As MemoryFileStream
        'DO NOT implement IDeepCloneable for this class!
        Return MemoryFileStreamFactory.Create(Me)
    End Function
    Public Async Function CopyAsync(ct As System.Threading.CancellationToken) As Task(Of MemoryFileStream)
        Return Await MemoryFileStreamFactory.CreateAsync(Me, ct)
    End Function

End Class
