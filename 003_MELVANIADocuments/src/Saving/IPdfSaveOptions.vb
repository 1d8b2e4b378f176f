' PDF save options extending stationery save options with an embed-full-fonts flag defaulting to
' false and an optimize flag.
Imports System.IO.Stream
Imports System.ComponentModel
Imports MELVANIA.Documents.Stationeries

Namespace Saving

    Public Interface IPdfSaveOptions
        Inherits IStationeryDocumentSaveOptions

        <DefaultValue(False)>
        Property EmbedFullFonts As Boolean


        Property Optimize As Boolean

    End Interface

End Namespace
