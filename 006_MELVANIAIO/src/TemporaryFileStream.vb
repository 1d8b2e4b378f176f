''' <summary>
''' A FileStream opened with FileMode.Create on a temp path chosen by MIME type, defaulting to
''' "application/octet-stream". Path is the stream's Name, and the stream is its own IStreamProvider
''' stream. Dispose captures the path before the base closes the handle, then passes it to
''' File.TryDelete. That call runs whether or not disposing is set. The Friend constructor opens a
''' given path and mode and leaves MimeType Nothing.
''' </summary>
Public Class TemporaryFileStream
    Inherits System.IO.FileStream
    Implements ITemporaryFile

    Private _MimeType As String

    Protected Overrides Sub Dispose(disposing As Boolean)
        Dim filePath As String = Me.Path

        MyBase.Dispose(disposing)

        If disposing Then
            _MimeType = Nothing
        End If

        File.TryDelete(filePath, True)
    End Sub

    Public Sub New()
        Me.New("application/octet-stream")
    End Sub

    Public Sub New(mimeType As String)
        MyBase.New(IO.Path.GetTempFilePathByMimeType(mimeType), System.IO.FileMode.Create)
        _MimeType = mimeType
    End Sub

    Friend Sub New(filePath As String, fileMode As System.IO.FileMode)
        MyBase.New(filePath, fileMode)
    End Sub

    Public ReadOnly Property Path As String Implements ITemporaryFile.Path
        Get
            Return MyBase.Name
        End Get
    End Property

    ReadOnly Property MimeType As String Implements ITemporaryFile.MimeType
        Get
            Return _MimeType
        End Get
    End Property

#Region " Explicit Interface Implementations "

    Private ReadOnly Property IStreamProvider_Stream As System.IO.Stream Implements IStreamProvider.Stream
        Get
            Return Me
        End Get
    End Property

#End Region

End Class
