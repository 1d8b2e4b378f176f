' Holds the settings for saving a document: target save format, metadata, page range and an
' optional password. Construction seeds the page range from the shared defaults through
' SetDefaultValues. The public constructor then runs the overridable format check before it stores
' the format, so a subclass can reject formats it cannot write. The instance disposes its password
' when it is disposed, and the shared helpers work on any ISaveOptions.
Imports System.Security

Namespace Saving
    Public Class SaveOptions
        Implements ISaveOptions

#Region " IDisposable Support "
        ''' <summary>
        ''' Guards Dispose so the password is disposed at most once; later calls only set the flag
        ''' again.
        ''' </summary>
        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    If Not Password Is Nothing Then Password.Dispose()
                End If

                ' Cleared even when disposing is False, so the reference is dropped on either
                ' disposal path.
                Password = Nothing
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
        End Sub
#End Region

        ''' <summary>
        ''' By default saving starts at page 0 with no practical page limit; changing these shared
        ''' values affects only instances constructed afterwards.
        ''' </summary>
        Shared Sub New()
            DefaultPageIndex = 0
            DefaultPageCount = Integer.MaxValue
        End Sub

        Protected Sub New()
            SetDefaultValues(Me)
        End Sub

        Public Sub New(saveFormat As SaveFormat)
            Me.New()
            VerifySaveFormat(saveFormat)
            _SaveFormat = saveFormat
        End Sub

        Public Shared Property DefaultPageIndex As Integer

        Public Shared Property DefaultPageCount As Integer

        Public Shared Sub SetDefaultValues(saveOptions As ISaveOptions)
            saveOptions.PageIndex = DefaultPageIndex
            saveOptions.PageCount = DefaultPageCount
        End Sub

        ''' <summary>
        ''' Each access builds a new instance through the protected constructor, so its SaveFormat
        ''' is the enum's default value and its page range is taken from the current shared
        ''' defaults.
        ''' </summary>
        Public Shared ReadOnly Property Original As SaveOptions
            Get
                Return New SaveOptions
            End Get
        End Property

        Private _SaveFormat As SaveFormat
        Public Overridable ReadOnly Property SaveFormat As SaveFormat Implements ISaveOptions.SaveFormat
            Get
                Return _SaveFormat
            End Get
        End Property


        Private _Metadata As IDocumentMetadata
        Public Property Metadata As IDocumentMetadata Implements ISaveOptions.Metadata
            Get
                Return _Metadata
            End Get
            Set(value As IDocumentMetadata)
                _Metadata = value
            End Set
        End Property

        Private _PageIndex As Integer
        Public Property PageIndex As Integer Implements ISaveOptions.PageIndex
            Get
                Return _PageIndex
            End Get
            Set(value As Integer)
                _PageIndex = value
            End Set
        End Property

        Private _PageCount As Integer
        Public Property PageCount As Integer Implements ISaveOptions.PageCount
            Get
                Return _PageCount
            End Get
            Set(value As Integer)
                _PageCount = value
            End Set
        End Property

        Private _Password As SecureString
        Public Property Password As SecureString Implements ISaveOptions.Password
            Get
                Return _Password
            End Get
            Set(value As SecureString)
                _Password = value
            End Set
        End Property

        ''' <summary>
        ''' With an empty supported list every format fails; the exception carries both the
        ''' requested format and the supported formats.
        ''' </summary>
        Protected Shared Sub VerifySaveFormat(saveFormat As SaveFormat, ParamArray supportedSaveFormats As SaveFormat())
            If Not supportedSaveFormats.Contains(saveFormat) Then
                Throw New SaveFormatNotSupportedException(saveFormat, supportedSaveFormats)
            End If
        End Sub

        ''' <summary>
        ''' Only metadata and page range are copied; the target keeps its own SaveFormat and
        ''' Password.
        ''' </summary>
        Public Shared Sub Copy(source As ISaveOptions, target As ISaveOptions)
            target.Metadata = source.Metadata
            target.PageIndex = source.PageIndex
            target.PageCount = source.PageCount
        End Sub

        Protected Friend Overridable Function ConvertSaveOptions() As Object Implements ISaveOptions.ConvertSaveOptions
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' The base accepts every format. The constructor binds to this overload rather than the
        ''' shared one, because an exact single-argument match is preferred over expanding the
        ''' ParamArray.
        ''' </summary>
        Protected Overridable Sub VerifySaveFormat(saveFormat As SaveFormat)
        End Sub

        Public Overridable Sub PostSave(path As String) Implements ISaveOptions.PostSave
        End Sub

        Public Overridable Sub PostSave(stream As System.IO.Stream) Implements ISaveOptions.PostSave
        End Sub

    End Class
End Namespace
