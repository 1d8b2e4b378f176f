' Wraps one merge input, given as a file path or a stream, in an IFile produced by overridable
' factory methods. Path, Stream and MimeType read through that file and return Nothing once it is
' cleared. ProcessedFile holds a second file set by other code, and Dispose releases both.
Imports MELVANIA.Core

Namespace Pdf

    Public Class MergerItem
        Inherits MELVANIA.IO.FileShell

        ''' <summary>
        ''' CreateFile is overridable and is called here, so an override in a derived class runs
        ''' before that class's own constructor body.
        ''' </summary>
        Sub New(ByVal path As String, ByVal mimeType As String)
            _File = CreateFile(path, mimeType)
        End Sub

        Sub New(ByVal stream As Global.System.IO.Stream, ByVal mimeType As String)
            _File = CreateFile(stream, mimeType)
        End Sub

        Private disposedValue As Boolean

        ''' <summary>
        ''' Disposes the source and processed files only when they implement IDisposable and only on
        ''' an explicit Dispose; both references are cleared either way.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    TryCast(File, IDisposable)?.Dispose()
                    TryCast(ProcessedFile, IDisposable)?.Dispose()
                End If
                _File = Nothing
                Me.ProcessedFile = Nothing
                disposedValue = True
            End If
        End Sub

        Private _File As MELVANIA.IO.IFile

        Protected ReadOnly Property File As MELVANIA.IO.IFile
            Get
                Return _File
            End Get
        End Property

        Public Overrides ReadOnly Property Path As String
            Get
                Return File?.Path
            End Get
        End Property

        Public Overrides ReadOnly Property Stream As Global.System.IO.Stream
            Get
                Return File?.Stream
            End Get
        End Property

        Public Overrides ReadOnly Property MimeType As String
            Get
                Return File?.MimeType
            End Get
        End Property

        Protected Overridable Function CreateFile(ByVal path As String, ByVal mimeType As String) As MELVANIA.IO.IFile
            Return New MELVANIA.IO.LazyFileStreamReader(path, mimeType)
        End Function

        Protected Overridable Function CreateFile(ByVal stream As Global.System.IO.Stream, ByVal mimeType As String) As MELVANIA.IO.IFile
            Return New MELVANIA.IO.UnboundMemoryStream(stream, mimeType)
        End Function

        Private _ProcessedFile As MELVANIA.IO.IFile

        Public Property ProcessedFile As MELVANIA.IO.IFile
            Get
                Return _ProcessedFile
            End Get
            Set(value As MELVANIA.IO.IFile)
                _ProcessedFile = value
            End Set
        End Property

        Private _BookmarkTitle As String

        Public Overridable Property BookmarkTitle As String
            Get
                Return _BookmarkTitle
            End Get
            Set(value As String)
                _BookmarkTitle = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the text from the GetDetailedMessages extension brought in by the MELVANIA.Core
        ''' import; derived items can override it.
        ''' </summary>
        Public Overridable Function GetErrorMessage(ByVal ex As System.Exception) As String
            Return ex.GetDetailedMessages()
        End Function

    End Class

End Namespace
