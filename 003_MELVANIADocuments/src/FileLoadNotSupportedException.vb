''' <summary>
'''   The exception that is thrown when loading a specific <see cref="IO.IFile">file</see> is failing, because it's not implemented yet.
''' </summary>
Public Class FileLoadNotSupportedException
    Inherits FileNotSupportedException

    ''' <summary>
    '''   Creates a new instance of <see cref="FileLoadNotSupportedException"/>.
    ''' </summary>
    ''' <param name="file">The <see cref="IO.IFile"/> that cannot be loaded.</param>
    ''' <exception cref="System.ArgumentNullException">Thrown in case of <paramref name="file"/> is Nothing.</exception>
    Public Sub New(file As IO.IFile)
        ' The message is built here and passed through the protected base constructor, so the base
        ' class message text is never used.
        MyBase.New(CreateMessage(file), file)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="FileLoadNotSupportedException"/>.
    ''' </summary>
    ''' <param name="file">The <see cref="IO.IFile"/> that cannot be loaded.</param>
    ''' <param name="innerException">The exception which leads to this <see cref="FileNotSupportedException"/>.</param>
    ''' <exception cref="System.ArgumentNullException">Thrown in case of <paramref name="file"/> is Nothing.</exception>
    Public Sub New(file As IO.IFile, innerException As System.Exception)
        MyBase.New(CreateMessage(file), file, innerException)
    End Sub


    Private Shared Function CreateMessage(file As IO.IFile) As String
        ' This runs while the base constructor's arguments are evaluated, so a Nothing file fails
        ' before any base state is set.
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        ' Uses the load-specific resource text, formatted with the file's path and mime type.
        Return String.Format(My.Resources.Resources.strFileLoadNotSupportedExceptionMessageFormat, file.Path, file.MimeType)
    End Function

End Class
