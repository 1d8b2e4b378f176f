''' <summary>
''' The exception that is thrown when the mime type is not supported.
''' </summary>
Public Class MimeTypeNotSupportedException
  Inherits NotSupportedException

  ''' <summary>
  ''' Gets the MIME type that is not supported.
  ''' </summary>
  ''' <returns>A <see cref="String"/>.</returns>
  ''' <remarks>The string represents the MIME type.</remarks>
  Public ReadOnly Property MimeType() As String
    Get
      ' The value is Nothing when the lookup that failed had no MIME type, for example from a
      ' family with no types.
      Return _MimeType
    End Get
  End Property

  Private _MimeType As String

#Region "New"

  ''' <overloads>
  ''' Initializes a new instance of the <see cref="MimeTypeNotSupportedException"/> class.
  ''' </overloads>
  ''' <summary>
  ''' Initializes a new instance of the <see cref="MimeTypeNotSupportedException"/> class with a specified error message.
  ''' </summary>
  ''' <param name="mimeType">The MIME type that is not supported.</param>
  Public Sub New(ByVal mimeType As String)
    ' The message comes from a resource format string filled with mimeType and its file extension. Because the class
    ' inherits NotSupportedException, handlers that catch NotSupportedException also catch it.
    MyBase.New(String.Format(My.Resources.strSaveFormatNotSupportedExceptionMimeTypeMessage, mimeType, Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)))
    _MimeType = mimeType
  End Sub

  ''' <summary>
  ''' Initializes a new instance of the <see cref="MimeTypeNotSupportedException"/> class with a specified error message
  ''' and a reference to the inner exception that is the cause of this exception.
  ''' </summary>
  ''' <param name="mimeType">The MIME type that is not supported.</param>
  ''' <param name="innerException">The exception that is the cause of the current exception. If the innerException parameter is not a null reference,
  ''' the current exception is raised in a catch block that handles the inner exception.</param>
  Public Sub New(ByVal mimeType As String, ByVal innerException As Exception)
    ' This uses the same message as the single-argument constructor. The inner exception is kept
    ' for callers that inspect the cause.
    MyBase.New(String.Format(My.Resources.strSaveFormatNotSupportedExceptionMimeTypeMessage, mimeType, Mapping.FileTypes.Types.GetExtensionByMimeType(mimeType)), innerException)
    _MimeType = mimeType
  End Sub

#End Region

End Class
