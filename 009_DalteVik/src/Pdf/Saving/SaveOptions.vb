' Provides PDF save options: PdfSaveOptions carries the PDF settings, SaveOptions limits formats
' to Original and Pdf, and SaveOptionsFactory picks options from a path or a MIME type. Both
' option classes convert to a new Aspose.Pdf.PdfSaveOptions, and the general class delegates to
' PdfSaveOptions so the conversion is defined in one place. The obsolete stationery properties
' read and write through the Stationery object.
Imports MELVANIA.Documents.Saving

Namespace Pdf.Saving

  Public Class PdfSaveOptions
    Inherits SaveOptions
    Implements IPdfSaveOptions

    Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts

    Public Property PdfFormat As MELVANIA.Documents.Pdf.PdfFormat Implements IPdfSaveOptions.PdfFormat

    Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize

    Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten

    Public Property Stationery As MELVANIA.Documents.Stationeries.IStationery Implements IPdfSaveOptions.Stationery

#Region "PreviousStationeryProperties"

    ''' <summary>
    ''' The getter returns Nothing when Stationery or its first file is not set. The setter wraps
    ''' the stream as a file with MIME type application/pdf and needs Stationery to be assigned
    ''' beforehand.
    ''' </summary>
    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Overridable Property StationeryFirst As System.IO.Stream
      Get
        Return Stationery?.First?.Stream
      End Get
      Set(ByVal value As System.IO.Stream)
        Stationery.First = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
      End Set
    End Property

    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Overridable Property StationeryOther As System.IO.Stream
      Get
        Return Stationery?.Other?.Stream
      End Get
      Set(ByVal value As System.IO.Stream)
        Stationery.Other = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
      End Set
    End Property

    <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
    Public Property IsStationeryInBackground As Boolean
      Get
        ' If turns a missing Stationery into False.
        Return If(Stationery?.IsBackground, False)
      End Get
      Set(ByVal value As Boolean)
        Stationery.IsBackground = value
      End Set
    End Property

#End Region

    Public Sub New()
      MyBase.New(SaveFormat.Pdf)

      ' Runs after the base constructor has received SaveFormat.Pdf, so the defaults are applied
      ' on top of that format.
      MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
    End Sub

    Protected Overrides Function ConvertSaveOptions() As Object
      Return New Aspose.Pdf.PdfSaveOptions()
    End Function

  End Class

  Public Class SaveOptions
    Inherits DalteVik.SaveOptions

    Public Shared ReadOnly Property SupportedSaveFormats As MELVANIA.Documents.Saving.SaveFormat() = {SaveFormat.Original, SaveFormat.Pdf}

    Public Sub New()
      MyBase.New(SaveFormat.Pdf)
    End Sub

    Public Sub New(saveFormat As SaveFormat)
      MyBase.New(saveFormat)
    End Sub

    Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
      MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)
    End Sub

    Protected Overrides Function ConvertSaveOptions() As Object
      ' Calls the override on a new PdfSaveOptions through the base type, so virtual dispatch
      ' reaches PdfSaveOptions.ConvertSaveOptions.
      Return CType(New PdfSaveOptions, SaveOptions).ConvertSaveOptions
    End Function

  End Class

  Public Class SaveOptionsFactory

    Public Shared Function Create(path As String) As ISaveOptions
      ' The file name is first mapped to a MIME type, so the actual choice is made in
      ' CreateByMimeType.
      Return CreateByMimeType(MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByFileName(path, False))
    End Function

    Public Shared Function CreateByMimeType(mimeType As String) As ISaveOptions
      Dim result As ISaveOptions

      If MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsPortableDocumentFormat(mimeType) Then
        result = New PdfSaveOptions()
      Else
        ' Any MIME type not recognized as PDF throws, and the exception lists the supported
        ' formats.
        Throw New SaveFormatNotSupportedException(mimeType, SaveOptions.SupportedSaveFormats)
      End If

      Return result
    End Function

  End Class

End Namespace
