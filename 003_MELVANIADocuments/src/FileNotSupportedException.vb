''' <summary>
'''   The exception that is thrown when handing a unsupported file.
''' </summary>
Public Class FileNotSupportedException
    Inherits FileException

    ''' <summary>
    '''   Creates a new instance of <see cref="FileNotSupportedException"/>.
    ''' </summary>
    ''' <param name="file">The unsupported <see cref="IO.IFile"/>.</param>
    ''' <exception cref="System.ArgumentNullException">Thrown in case of <paramref name="file"/> is Nothing.</exception>
    Public Sub New(file As IO.IFile)
        ' Builds this class's own message and passes it through FileException's protected
        ' constructor.
        MyBase.New(CreateMessage(file), file)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="FileNotSupportedException"/>.
    ''' </summary>
    ''' <param name="file">The unsupported <see cref="IO.IFile"/>.</param>
    ''' <param name="innerException">The exception which leads to this <see cref="FileNotSupportedException"/>.</param>
    ''' <exception cref="System.ArgumentNullException">Thrown in case of <paramref name="file"/> is Nothing.</exception>
    Public Sub New(file As IO.IFile, innerException As System.Exception)
        MyBase.New(CreateMessage(file), file, innerException)
    End Sub

    ''' <summary>
    ''' Subclasses supply their own message here, so this class's message format is bypassed.
    ''' </summary>
    Protected Sub New(message As String, file As IO.IFile)
        MyBase.New(message, file)
    End Sub

    Protected Sub New(message As String, file As IO.IFile, innerException As System.Exception)
        MyBase.New(message, file, innerException)
    End Sub


    Private Shared Function CreateMessage(file As IO.IFile) As String
        ' Checked before file.Path is read, so Nothing raises ArgumentNullException instead of
        ' NullReferenceException.
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        Return String.Format(My.Resources.Resources.strFileNotSupportedExceptionMessageFormat, file.Path, file.MimeType)
    End Function

End Class
