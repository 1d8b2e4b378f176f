' Concrete PDF and HTML save options for plain-text documents. The PDF class also exposes
' stationery, including legacy stream-based accessors layered over the Stationery object.
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Saving

Namespace Text.Saving
Public Class HtmlSaveOptions
    Inherits SaveOptions
    Implements IHtmlSaveOptions

    Public Sub New()

        MyBase.New(SaveFormat.Html)

    End Sub

    Public Sub New(saveFormat As SaveFormat)

        MyBase.New(saveFormat)

    End Sub


    ''' <summary>
    ''' Stored for the interface; the plain-text HTML writer never reads these options.
    ''' </summary>
    Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64

    Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder

    Protected Overrides Function ConvertSaveOptions() As Object

        ' No library options exist here because the HTML is built directly by the document's
        ' WriteHtmlDocument.
        Return Nothing

    End Function

End Class

Public Class PdfSaveOptions
    Inherits SaveOptions
    Implements IPdfSaveOptions

    Public Sub New()

        MyBase.New(SaveFormat.Pdf)

    End Sub

    Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts

    Public Property PdfFormat As MELVANIA.Documents.Pdf.PdfFormat Implements IPdfSaveOptions.PdfFormat

    Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize

    Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten

    ''' <summary>
    ''' Implements the stationery provider contract, so a stationery provider check matches this
    ''' class.
    ''' </summary>
    Public Property Stationery As MELVANIA.Documents.Stationeries.IStationery Implements MELVANIA.Documents.Stationeries.IStationeryProvider.Stationery


    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Overridable Property StationeryFirst As IO.Stream
        Get
            ' The getter tolerates a missing Stationery or missing first page and returns Nothing.
            Return Stationery?.First?.Stream
        End Get
        Set(value As IO.Stream)
            ' The setter needs Stationery to be assigned beforehand. The stream is wrapped as an
            ' unnamed application/pdf file.
            Stationery.First = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
        End Set
    End Property

    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Overridable Property StationeryOther As IO.Stream
        Get
            Return Stationery?.Other?.Stream
        End Get
        Set(value As IO.Stream)
            Stationery.Other = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
        End Set
    End Property

    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Property IsStationeryInBackground As Boolean
        Get
            ' Returns False when no Stationery is assigned.
            Return If(Stationery?.IsBackground, False)
        End Get
        Set(value As Boolean)
            Stationery.IsBackground = value
        End Set
    End Property

    Protected Overrides Function ConvertSaveOptions() As Object

        ' Returns fresh library PDF options with default settings.
        Return New Aspose.Pdf.PdfSaveOptions

    End Function

End Class
End Namespace
