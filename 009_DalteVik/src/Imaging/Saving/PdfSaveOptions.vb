' PDF save options for images that also carry the general PDF settings (fonts, format, optimise,
' flatten, stationery) required by IPdfSaveOptions. Conversion produces Aspose PdfOptions whose
' rasterization options come from the PDF branch of SetImageSize. The PDF-specific properties are
' not read during conversion. The obsolete stream-based stationery properties map onto the
' Stationery object.
Imports MELVANIA.Documents.Pdf

Namespace Imaging.Saving
    Public Class PdfSaveOptions
        Inherits DalteVik.Imaging.Saving.SaveOptions
        Implements MELVANIA.Documents.Saving.IPdfSaveOptions

        Public Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Pdf)

            ' Runs after the base constructor has fixed the format to PDF. It passes this instance
            ' to the shared helper that sets the IPdfSaveOptions defaults.
            MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            Dim result As New Aspose.Imaging.ImageOptions.PdfOptions()
            ' The PDF branch of SetImageSize chooses ODG rasterization options when the source
            ' mime type is OpenDocument graphics, and SVG options otherwise.
            MyBase.SetImageSize(MELVANIA.Documents.Saving.SaveFormat.Pdf, result)

            Return result
        End Function

        Public Property EmbedFullFonts As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.EmbedFullFonts

        Public Property PdfFormat As PdfFormat Implements MELVANIA.Documents.Saving.IPdfSaveOptions.PdfFormat

        Public Property Optimize As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.Optimize

        Public Property Flatten As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.Flatten

        Public Property Stationery As MELVANIA.Documents.Stationeries.IStationery Implements MELVANIA.Documents.Saving.IPdfSaveOptions.Stationery

#Region "Deprecated - 2022-04-12: Use Stationery As BS.Documents.IStationery instead!"

        <System.Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Overridable Property StationeryFirst As System.IO.Stream
            Get
                ' The getters tolerate a missing Stationery or page and return Nothing, or False
                ' for the background flag. The setters use Stationery directly, so it must be
                ' assigned before they are called.
                Return Me.Stationery?.First?.Stream
            End Get
            Set(ByVal value As System.IO.Stream)
                ' The stream is wrapped as a PDF file with an empty third argument, replacing any
                ' earlier first-page stationery.
                Me.Stationery.First =
                    New MELVANIA.IO.File(value, "application/pdf", String.Empty)
            End Set
        End Property

        <System.Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Overridable Property StationeryOther As System.IO.Stream
            Get
                Return Me.Stationery?.Other?.Stream
            End Get
            Set(ByVal value As System.IO.Stream)
                Me.Stationery.Other =
                    New MELVANIA.IO.File(value, "application/pdf", String.Empty)
            End Set
        End Property

        <System.Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Property IsStationeryInBackground As Boolean
            Get
                Return If(Me.Stationery?.IsBackground, False)
            End Get
            Set(ByVal value As Boolean)
                Me.Stationery.IsBackground = value
            End Set
        End Property

#End Region

    End Class
End Namespace
