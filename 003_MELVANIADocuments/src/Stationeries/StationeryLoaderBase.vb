Imports MELVANIA.Diagnostics.Logging

Namespace Stationeries
''' <summary>
'''   Base for a <see cref="IStationery"/> loader.
''' </summary>
''' <typeparam name="TStationerySource">The type of the stationery source (System.IO.Stream or <see cref="System.IO.File"/>).</typeparam>
Public MustInherit Class StationeryLoaderBase(Of TStationerySource As Class)
    Inherits StationeryLoaderBase(Of TStationerySource, Boolean)


    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryLoaderBase"/> without setting <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.OtherStationery"/>.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryLoaderBase"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationery">The stationery for the first page.</param>
    ''' <param name="otherStationery">The stationery for all other pages. Normally the first too or a pdf with more than one page.</param>
    Public Sub New(firstStationery As TStationerySource, otherStationery As TStationerySource)
        ' Falls back to Stationery.DefaultIsBackground when the caller does not choose a
        ' background mode.
        MyBase.New(firstStationery, otherStationery, Stationery.DefaultIsBackground)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="StationeryLoaderBase"/> by setting <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.FirstStationery"/> and <see cref="P:MELVANIA.Documents.Stationeries.StationeryLoaderBase`3.OtherStationery"/>.
    ''' </summary>
    ''' <param name="firstStationery">The stationery for the first page.</param>
    ''' <param name="otherStationery">The stationery for all other pages. Normally the first too or a pdf with more than one page.</param>
    Public Sub New(firstStationery As TStationerySource, otherStationery As TStationerySource, isBackground As Boolean)
        ' This class fixes the background type to Boolean so that CreateDefaultStationery can pass
        ' it straight to Stationery.
        MyBase.New(firstStationery, otherStationery, isBackground)
    End Sub


    ''' <inheritdoc/>
    Protected Overrides Function CreateDefaultStationery() As IStationery
        ' Each Load call gets a fresh Stationery with this loader's IsBackground and no pages set;
        ' Load then fills First and Other.
        Return New Stationery(IsBackground)
    End Function

End Class
End Namespace
