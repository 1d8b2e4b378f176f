Imports System.Text
Imports System.Threading

''' <summary>
''' Provides the path of a file; may be empty for content that only lives in a stream.
''' </summary>
Public Interface IPathProvider
    ReadOnly Property Path As String
End Interface

''' <summary>
''' Provides the content of a file; Nothing when the content is to be read from the path.
''' </summary>
Public Interface IStreamProvider
    ReadOnly Property Stream As System.IO.Stream
End Interface

Public Interface IMimeTypeProvider
    ReadOnly Property MimeType As String
End Interface

''' <summary>
''' A file: its content (Stream), its location (Path) and its MIME type.
''' </summary>
Public Interface IFile
    Inherits IDisposable, IPathProvider, IStreamProvider, IMimeTypeProvider
End Interface

''' <summary>
''' A file that lives in the temporary folder and is deleted when it is disposed.
''' </summary>
Public Interface ITemporaryFile
    Inherits IFile
End Interface

Public Interface IEncodingProvider
    ReadOnly Property Encoding As Encoding
End Interface

''' <summary>
''' A stream whose content prefers a known text encoding.
''' </summary>
Public Interface IEncodedStreamProvider
    Inherits IStreamProvider, IEncodingProvider
End Interface

Public Interface IFileFactory
    Function Create(stream As System.IO.Stream, mimeType As String, path As String) As IFile
    Function CreateAsync(stream As System.IO.Stream, mimeType As String, path As String, cancellationToken As CancellationToken) As Task(Of IFile)
End Interface

''' <summary>
''' Options for <see cref="Stream.Copy(System.IO.Stream, System.IO.Stream, ICopyStreamOptions)"/>.
''' </summary>
Public Interface ICopyStreamOptions
    ReadOnly Property ResetSourcePositionBeforeCopy As Boolean
    ReadOnly Property ResetSourcePositionAfterCopy As Boolean
    ReadOnly Property ResetTargetPositionAfterCopy As Boolean
    ''' <summary>Bytes written to the destination before the content, e.g. a byte order mark.</summary>
    ReadOnly Property Preamble As Byte()
End Interface
