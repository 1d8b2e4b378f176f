' Wraps attachment content as a bound memory stream that also carries a file name. It can be built
' from a file path, or from a stream with either a given or a name-derived MIME type. All three
' constructors chain into the last one, which hands the stream and MIME type to the base class and
' stores the name. Copy builds a new instance from Stream.Copy of the current content.
Imports MELVANIA.Collections
Imports MELVANIA.IO

Public Class Attachment
  Inherits MELVANIA.IO.BoundMemoryStream
  Implements IAttachment, ICopyable(Of IAttachment)

  Private disposedValue As Boolean

  ''' <summary>
  ''' Releases all resources used by this <see cref="Attachment"/> instance.
  ''' </summary>
  ''' <param name="disposing">A Boolean flag that determins whether managed resources should 
  ''' be disposed or not.</param>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    ' The flag means the name is cleared only once, while the base Dispose still runs on every
    ' call.
    If Not disposedValue Then

      _Name = Nothing

      disposedValue = True
    End If

    ' Aufruf der Dispose-Methode der Basisklasse.
    MyBase.Dispose(disposing)
  End Sub

  Public Sub New(path As String)
    Me.New(MELVANIA.IO.File.ReadFile(path), Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False), System.IO.Path.GetFileName(path))
  End Sub

  Public Sub New(stream As System.IO.Stream, name As String)
    Me.New(stream, Mapping.FileTypes.Types.GetMimeTypeByFileName(name, True), name)
  End Sub

  Public Sub New(stream As System.IO.Stream, mimeType As String, name As String)
    MyBase.New(stream, mimeType)
    _Name = name
  End Sub

  Public Overrides ReadOnly Property Stream As System.IO.Stream
    Get
      Return MyBase.Stream
    End Get
  End Property

  Public Overrides ReadOnly Property MimeType As String
    Get
      Return MyBase.MimeType
    End Get
  End Property

  Public ReadOnly Property Name As String Implements IAttachment.Name

  Public Function Copy() As IAttachment Implements ICopyable(Of IAttachment).Copy
    Return New Attachment(MELVANIA.IO.Stream.Copy(Stream), MimeType, Name)
  End Function

End Class
