Imports System.Security

Namespace Loading

  ''' <summary>
  ''' Disposable loading options that carry the source MIME type and a password.
  ''' </summary>
  Public Interface ILoadOptions
    Inherits IDisposable

#Region "MimeType"

    ReadOnly Property MimeType As String

#End Region

#Region "Password"

    ''' <summary>
    ''' The password is held as a SecureString rather than as plain text.
    ''' </summary>
    ReadOnly Property Password As SecureString

#End Region

  End Interface

End Namespace
