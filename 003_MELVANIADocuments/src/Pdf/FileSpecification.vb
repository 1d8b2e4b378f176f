' Wraps an IO.IFile as a file specification and attachment. Every constructor ends in the
' protected one, which validates the file, wraps it in Core.Disposable with an ownership flag and
' computes FileParameters from it; path and stream constructors build the file with a factory and
' pass True, those taking an IFile pass False. Setting File disposes the old wrapper and
' recomputes FileParameters through UpdateFile, and the stream, MIME type and attachment name all
' come from the current File.
Imports MELVANIA.Diagnostics.Logging.ExceptionExtensions
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Pdf.IEmbeddedFileParametersExtensions
Imports MELVANIA.IO.File

Namespace Pdf
Public Class FileSpecification
    Implements IFileSpecification, IAttachment
    Implements IDisposable

#Region "IDisposable"

    ''' <summary>
    '''     IDisposable
    ''' </summary>
    Private disposedValue As Boolean

    ''' <ignore />
    ''' <summary>
    '''     Disposes this object.
    ''' </summary>
    ''' <param name="disposing" />
    Protected Overridable Sub Dispose(disposing As Boolean)

        If Not Me.disposedValue Then

            If disposing Then

                Me._file?.Dispose()

            End If

            Me._file = Nothing

            Me.disposedValue = True

        End If

    End Sub

    ''' <inheritdoc />
    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

#End Region

    Public Sub New(path As String)

        Me.New(path, Types.GetMimeTypeByFileName(path, False))

    End Sub

    Public Sub New(path As String, mimeType As String)

        ' The file name defaults to the last path segment, e.g. "C:\docs\a.pdf" gives "a.pdf".
        Me.New(path, mimeType, System.IO.Path.GetFileName(path))

    End Sub

    Public Sub New(path As String, mimeType As String, fileName As String)

        'The FileFactory checks the specified path
        'if it does exist and assigns it to FileReference.Path or FileData.Data
        Me.New(New IO.FileFactory(), Nothing, mimeType, path, fileName, True)

    End Sub

    Public Sub New(stream As System.IO.Stream, mimeType As String, fileName As String)

        ' Stream input has no path, so the factory receives Nothing for it; like the path
        ' constructors, the created file is wrapped with disposeFile True.
        Me.New(New IO.FileReferenceFactory(), stream, mimeType, Nothing, fileName, True)

    End Sub

    Private Sub New(fileFactory As MELVANIA.IO.IFileFactory, stream As System.IO.Stream, mimeType As String, path As String, fileName As String, disposeFile As Boolean)

        Me.New(fileFactory.Create(stream, mimeType, path), fileName, disposeFile)

    End Sub

    Public Sub New(file As IO.IFile)

        Me.New(file, GetPath(file))

    End Sub

    Public Sub New(file As IO.IFile, fileName As String)

        Me.New(file, fileName, False)

    End Sub

    Protected Sub New(file As MELVANIA.IO.IFile, fileName As String, disposeFile As Boolean)

        MELVANIA.IO.File.ThrowIfFileIsInvalid(file)

        _FileName = fileName

        Me._file = New Core.Disposable(Of MELVANIA.IO.IFile)(file, disposeFile)

        ' _file must be set first because EmbeddedFileParameters reads Me.File to hash its stream
        ' or path.
        Me.FileParameters = New EmbeddedFileParameters(Me)

    End Sub

    Public Property Relation As AssociatedFilesRelationship Implements IFileSpecification.Relation

    Public Property Description As String Implements IFileSpecification.Description

    Private _file As Core.Disposable(Of IO.IFile)
    Public Property File As IO.IFile Implements IFileSpecification.File
        Get
            Return Me._file.Item
        End Get
        Set(value As IO.IFile)

            ' Assigning the same instance again does nothing, so it neither disposes nor
            ' recomputes.
            If Not Object.ReferenceEquals(Me._file.Item, value) Then

                Me._file?.Dispose()

                ' Assigned files are wrapped with disposeFile False, whatever flag the previous
                ' file had.
                Me._file = New Core.Disposable(Of MELVANIA.IO.IFile)(value, False)

                Me.UpdateFile(value)

            End If

        End Set
    End Property

    Public Property FileName As String Implements IFileSpecification.FileName

    Public Property FileSystem As String Implements IFileSpecification.FileSystem

    Public Property FileParameters As IEmbeddedFileParameters Implements IFileSpecification.FileParameters

    Protected Overridable Sub UpdateFile(file As IO.IFile)

        ' Setting File to Nothing clears FileParameters rather than hashing a missing file.
        If file Is Nothing Then

            Me.FileParameters = Nothing

            Return

        End If

        Try

            ' Any failure is logged. If the recomputation throws, FileParameters is cleared.
            Me.UpdateFileParameters()

        Catch ex As Exception

            ex.Log()

            Me.FileParameters = Nothing

        End Try

    End Sub

    Public Sub UpdateFileParameters()

        ' A fresh EmbeddedFileParameters recomputes Length and CheckSum from the current File,
        ' then the extension sets Created and Modified from its path if that exists on disk,
        ' ignoring the False result. Exceptions escape here; only UpdateFile catches them.
        Me.FileParameters = New EmbeddedFileParameters(Me)
        Me.FileParameters.UpdateFileParameters(Me.File)

    End Sub

    Private ReadOnly Property Stream As System.IO.Stream Implements IO.IStreamProvider.Stream
        Get
            Return Me.File.Stream
        End Get
    End Property

    Private ReadOnly Property MimeType As String Implements IO.IMimeTypeProvider.MimeType
        Get
            Return Me.File.MimeType
        End Get
    End Property

    Private ReadOnly Property Name As String Implements IAttachment.Name
        Get
            ' The attachment name is the file's Path, not FileName.
            Return Me.File.Path
        End Get
    End Property

End Class
End Namespace
