Imports System.IO.Stream
Imports System.ComponentModel
Imports MELVANIA.Documents.Stationeries

Namespace Saving

    ''' <summary>
    ''' Also a stationery provider, so PDF options carry the stationery used for the output.
    ''' </summary>
    Public Interface IPdfSaveOptions
        Inherits ISaveOptions, Documents.Stationeries.IStationeryProvider

        <DefaultValue(False)>
        Property EmbedFullFonts As Boolean

        Property PdfFormat As Pdf.PdfFormat

        Property Optimize As Boolean
        Property Flatten As Boolean

    End Interface

End Namespace
