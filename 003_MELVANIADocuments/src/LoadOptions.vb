' Holds the MIME type and optional SecureString password used to load a document, and owns that
' password: disposing the options disposes it.
Imports System.Security

Namespace Loading

Public Class LoadOptions
    Implements ILoadOptions

    Private disposedValue As Boolean

    ''' <summary>
    ''' Disposes the password only when disposing is True, clears both fields either way, and the
    ''' disposedValue flag makes every later call do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Password?.Dispose()
            End If

            Me._MimeType = Nothing
            Me._Password = Nothing
        End If

        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    Public Sub New(mimeType As String)
        Me._MimeType = mimeType
    End Sub

    Public Sub New(mimeType As String, password As SecureString)
        Me.New(mimeType)
        Me._Password = password
    End Sub

    Public ReadOnly Property MimeType As String Implements ILoadOptions.MimeType

    Public ReadOnly Property Password As SecureString Implements ILoadOptions.Password

    Protected Overridable Sub SetPassword(password As SecureString)
        Me._Password = password
    End Sub

End Class

End Namespace
