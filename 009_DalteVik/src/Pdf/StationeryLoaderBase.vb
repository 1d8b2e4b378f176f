' Base class for PDF stationery loaders; its constructor installs a PageExtractionHandlerFactory,
' so every derived loader starts with it.
Imports MELVANIA.Documents.Handlers

Namespace Pdf

  Public MustInherit Class StationeryLoaderBase(Of TStationerySource As Class)
    Inherits MELVANIA.Documents.Stationeries.StationeryLoaderBase(Of TStationerySource)

    Public Sub New()
      PageExtractionHandlerFactory = New DalteVik.Handlers.PageExtractionHandlerFactory
    End Sub

  End Class

End Namespace
