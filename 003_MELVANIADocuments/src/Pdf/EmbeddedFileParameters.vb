' Computes a file's length and checksum once, at construction, from the file's stream when one is
' present and otherwise from the file on disk; Created and Modified keep Date's default until a
' caller such as UpdateFileParameters sets them.
Imports System.IO
Imports MELVANIA.IO.File
Imports MELVANIA.Security.Cryptography

Namespace Pdf
Public Class EmbeddedFileParameters
    Implements IEmbeddedFileParameters

    Public Sub New(fileSpecification As IFileSpecification)

        Dim file = fileSpecification.File

        Me._Length = GetFileSize(file)

        'Temporary file data
        If file.Stream IsNot Nothing Then

            ' When a stream exists its hash is used and the path on disk is never read.
            Me._CheckSum = Me.ComputeHash(file.Stream)

            Return

        End If

        'If we do not have a stream (e.g.) for a FileReference object
        '-> Open the file and read it for the check sum
        If System.IO.File.Exists(file.Path) Then

            ' With no stream and no file at the path, CheckSum stays Nothing.
            Using stream = MELVANIA.IO.File.ReadFile(file.Path)

                Me._CheckSum = Me.ComputeHash(stream)

            End Using

        End If

    End Sub

    Public Property Created As Date Implements IEmbeddedFileParameters.Created

    Public Property Modified As Date Implements IEmbeddedFileParameters.Modified

    Private _Length As Int32
    ReadOnly Property Length As Int32 Implements IEmbeddedFileParameters.Length
        Get
            Return _Length
        End Get
    End Property

    Private _CheckSum As String
    ReadOnly Property CheckSum As String Implements IEmbeddedFileParameters.CheckSum
        Get
            Return _CheckSum
        End Get
    End Property

    Private Function ComputeHash(stream As Stream) As String

        Return MD5.ComputeHash(stream)

    End Function

End Class
End Namespace
