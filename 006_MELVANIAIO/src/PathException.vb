' Exception for path failures that keeps the path in the Path property and also stores it, with an
' optional MIME type, in Data. The public constructors take a message, a path and an inner
' exception. The private constructors add a MIME type or take the path and type from an IFile.
Imports System.IO

Imports MELVANIA.IO.Interfaces

Public Class PathException
    Inherits Exception

    Sub New(message As String)
        MyBase.New(message)
    End Sub

    Sub New(message As String,
            ByVal path As String)
        Me.New(message)

        _Path = path

        Data.Add("Path", [path])
    End Sub

    Sub New(message As String,
            innerException As Exception,
            path As String)
        MyBase.New(message, innerException)

        _Path = path

        Data.Add("Path", [path])
    End Sub

    Private Sub New(message As String,
                    innerException As Exception,
                    path As String,
                    mimeType As String)
        Me.New(message, innerException, path)

        Data.Add("MimeType", mimeType)
    End Sub

    Private Sub New(message As String,
                    innerException As Exception,
                    file As IFile)
        ' This chains through the four-argument constructor, so Data receives both Path and
        ' MimeType.
        Me.New(message, innerException, Global.MELVANIA.IO.File.GetPath(file), file.MimeType)
    End Sub

    Private _Path As String
    Public ReadOnly Property [Path]() As String
        Get
            Return _Path
        End Get
    End Property
    
End Class
