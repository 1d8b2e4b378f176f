''' <summary>
''' Exception that carries the IO.IFile it concerns, exposed read-only through File. The public
''' constructors build the message from the file's Path and MimeType through a resource format
''' string. The protected constructors let derived exceptions supply their own message instead.
''' </summary>
Public Class FileException
    Inherits System.Exception


    Private _File As IO.IFile


    Public Sub New(file As IO.IFile)
        Me.New(CreateMessage(file), file)
    End Sub

    Public Sub New(file As IO.IFile, innerException As System.Exception)
        Me.New(CreateMessage(file), file, innerException)
    End Sub

    Protected Sub New(message As String, file As IO.IFile)
        MyBase.New(message)
        _File = file
    End Sub

    Protected Sub New(message As String, file As IO.IFile, innerException As System.Exception)
        MyBase.New(message, innerException)
        _File = file
    End Sub


    Private Shared Function CreateMessage(file As IO.IFile) As String
        ' A Nothing file fails here with ArgumentNullException before the base constructor runs,
        ' so only the protected constructors accept Nothing.
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        Return String.Format(My.Resources.Resources.strFileExceptionMessageFormat, file.Path, file.MimeType)
    End Function

    Public ReadOnly Property File As IO.IFile
        Get
            Return _File
        End Get
    End Property

End Class
