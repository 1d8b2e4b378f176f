' Save-option contracts and their exception.
Imports MELVANIA.Documents.Converting
Imports MELVANIA.Documents.Stationeries

Namespace Saving

    Public Interface ISaveFormatProvider

        ReadOnly Property SaveFormat As SaveFormat

    End Interface

    Public Interface IDocumentMetadataProvider

        Property Metadata As IDocumentMetadata

    End Interface

    Public Interface IConverterProvider

        ReadOnly Property Converter As Converter

    End Interface

    ''' <summary>
    ''' Save options that name the converter (e.g. a virtual PDF printer) that produces the output.
    ''' </summary>
    Public Interface IConverterSaveOptions
        Inherits ISaveOptions, IConverterProvider

    End Interface

    ''' <summary>
    ''' Save options for a document saved with a letterhead: the PDF format and flattening of the
    ''' result.
    ''' </summary>
    Public Interface IStationeryDocumentSaveOptions
        Inherits ISaveOptions, IStationeryProvider

        Property PdfFormat As Pdf.PdfFormat
        Property Flatten As Boolean

    End Interface

    Public Interface IPdfConverterSaveOptions
        Inherits IPdfSaveOptions, IConverterSaveOptions


    End Interface

    ''' <summary>
    ''' Thrown when a document cannot be saved in the requested format.
    ''' </summary>
    Public Class SaveFormatNotSupportedException
        Inherits NotSupportedException

        Private ReadOnly _ExpectedSaveFormats As IEnumerable(Of SaveFormat)

        Public Sub New(saveFormat As SaveFormat, ParamArray expectedSaveFormats As SaveFormat())
            MyBase.New(CreateMessage(saveFormat.ToString(), expectedSaveFormats))
            Me.SaveFormat = saveFormat
            Me._ExpectedSaveFormats = If(expectedSaveFormats, New SaveFormat() {})
        End Sub

        Public Sub New(mimeType As String, ParamArray expectedSaveFormats As SaveFormat())
            MyBase.New(CreateMessage(mimeType, expectedSaveFormats))
            Me.MimeType = mimeType
            Me._ExpectedSaveFormats = If(expectedSaveFormats, New SaveFormat() {})
        End Sub

        Public Sub New(mimeType As String, innerException As Exception, ParamArray expectedSaveFormats As SaveFormat())
            MyBase.New(CreateMessage(mimeType, expectedSaveFormats), innerException)
            Me.MimeType = mimeType
            Me._ExpectedSaveFormats = If(expectedSaveFormats, New SaveFormat() {})
        End Sub

        Public Sub New(saveOptions As ISaveOptions)
            Me.New(saveOptions.SaveFormat)
        End Sub

        Public ReadOnly Property SaveFormat As SaveFormat

        Public ReadOnly Property MimeType As String

        Public ReadOnly Property ExpectedSaveFormats As IEnumerable(Of SaveFormat)
            Get
                Return _ExpectedSaveFormats
            End Get
        End Property

        Private Shared Function CreateMessage(format As String, expectedSaveFormats As SaveFormat()) As String
            Dim message As String = String.Format(My.Resources.strSaveFormatNotSupportedExceptionMessage, format)
            If expectedSaveFormats Is Nothing OrElse expectedSaveFormats.Length = 0 Then Return message
            Return String.Format(My.Resources.strSaveFormatNotSupportedExceptionExpectedFormatsMessage, message, String.Join(", ", expectedSaveFormats))
        End Function

    End Class

End Namespace
