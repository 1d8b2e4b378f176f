' Saves HTML output to one fixed file path. Each stream request creates that file and wraps it in
' an OutputStream carrying the request's URI. Releasing a stream disposes it, which closes the
' file.
Imports System.IO
Imports Aspose.Html.IO

Friend Class PathOutputStorage
    Implements IOutputStorage

    Private _Path As String

    Public Sub New(path As String)
        _Path = path
    End Sub

    Public ReadOnly Property Path As String
        Get
            Return _Path
        End Get
    End Property

    Public Function CreateStream(context As OutputStreamContext) As OutputStream Implements IOutputStorage.CreateStream
        ' File.Create overwrites any existing file, so every output requested through this storage
        ' goes to the same path and replaces the previous one.
        Return New OutputStream(File.Create(Me.Path), context.Uri)
    End Function

    Public Sub ReleaseStream(stream As OutputStream) Implements IOutputStorage.ReleaseStream
        stream.Dispose()
    End Sub

End Class
