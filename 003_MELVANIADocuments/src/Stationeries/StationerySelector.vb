Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Core.Collections.Collection

Namespace Stationeries
''' <summary>
'''   Encapsulate the selection of a document stationery from different <see cref="IStationeryLoader"/> objects.
''' </summary>
Public Class StationerySelector
    Implements IStationerySelector


    ''' <summary>
    '''   Gets a <see cref="IList"/> of <see cref="IStationeryLoader"/> which can load documents stationery.
    ''' </summary>
    ''' <returns>A collection of <see cref="IStationeryLoader"/>.</returns>
    Private _StationeryLoaders As IList(Of IStationeryLoader)


    ''' <summary>
    '''   Creates a new instance of <see cref="StationerySelector"/>.
    ''' </summary>
    Public Sub New()
        ' Starts with an empty list; loaders are added through StationeryLoaders.
        _StationeryLoaders = New List(Of IStationeryLoader)
    End Sub

    ''' <summary>
    '''   Creates a new instance of <see cref="StationerySelector"/>.
    ''' </summary>
    ''' <param name="stationeryLoaders">Initial collection of <see cref="IStationeryLoader"/>.</param>
    Public Sub New(stationeryLoaders As IEnumerable(Of IStationeryLoader))
        ' The loaders are copied into a new list, so later changes to the passed sequence have no
        ' effect here; Nothing raises ArgumentNullException from the List constructor.
        _StationeryLoaders = New List(Of IStationeryLoader)(stationeryLoaders)
    End Sub


    ''' <summary>
    '''   Gets the <see cref="IList"/> of <see cref="IStationeryLoader"/>.
    ''' </summary>
    ''' <returns>A collection of <see cref="IStationeryLoader"/>.</returns>
    Public ReadOnly Property StationeryLoaders As IList(Of IStationeryLoader)
        Get
            Return _StationeryLoaders
        End Get
    End Property


    ''' <summary>
    '''   Selects a stationery of the specified <paramref name="stationeryMode"/> and returns it or Nothing if no stationery can be selected.
    ''' </summary>
    ''' <param name="stationeryMode">Specify the stationery pages to load.</param>
    ''' <returns>The selected stationery or Nothing.</returns>
    Public Overridable Function SelectStationery(stationeryMode As StationeryMode) As IStationery Implements IStationerySelector.SelectStationery
        Dim result As IStationery = Nothing

        ' The cache holds every stationery loaded during this call, so the First fallback reuses
        ' them instead of loading again.
        Dim stationeryCache = New Dictionary(Of IStationeryLoader, IStationery)()
        Try
            If TrySelectStationery(stationeryMode, stationeryCache, result) Then
                Return result
            End If
        Finally
            ' This runs even on the early return or an exception; everything left in the cache is
            ' disposed, and the selected stationery was removed beforehand so it reaches the
            ' caller.
            stationeryCache.Values.Dispose()
        End Try

        ' Reached only when no loader produced a valid stationery, so result is Nothing.
        Return result
    End Function

    Private Function TrySelectStationery(stationeryMode As StationeryMode, stationeryCache As IDictionary(Of IStationeryLoader, IStationery), ByRef result As IStationery) As Boolean
        ' Loaders are tried in list order, and the first valid stationery wins.
        For Each stationeryLoader As IStationeryLoader In StationeryLoaders
            Dim stationery As IStationery = Nothing

            If stationeryCache.TryGetValue(stationeryLoader, stationery) = False Then
                stationery = stationeryLoader.Load(stationeryMode)
                ' Invalid results are cached too, so the fallback pass checks them again without
                ' reloading.
                stationeryCache(stationeryLoader) = stationery
            End If

            If Verify(stationery, stationeryMode) Then
                ' Removing the winner keeps the Finally block from disposing the stationery that
                ' is returned.
                stationeryCache.Remove(stationeryLoader)
                result = stationery
                Return True
            End If
        Next

        If stationeryMode Is StationeryMode.Full Then
            ' Full falls back to First over the same cached stationeries; the recursion stops
            ' because First does not recurse again.
            Return TrySelectStationery(StationeryMode.First, stationeryCache, result)
        End If

        Return False
    End Function


    ''' <summary>
    '''   Determines whether the selected <paramref name="stationery"/> is valid for the specified <paramref name="stationeryMode"/> and <see cref="StationeryLoaders"/>.
    ''' </summary>
    ''' <param name="stationery">The stationery to be verified.</param>
    ''' <param name="stationeryMode">The stationery pages to be loaded.</param>
    ''' <returns>True if the selected stationery is valid; otherwise, False.</returns>
    Protected Overridable Function Verify(stationery As IStationery, stationeryMode As StationeryMode) As Boolean
        Return stationery.IsValidFor(stationeryMode)
    End Function

    ''' <summary>
    '''   Determines whether the selected <paramref name="stationery"/> is valid for the specified <paramref name="stationeryMode"/>.
    ''' </summary>
    ''' <param name="stationery">The stationery to be verified.</param>
    ''' <param name="stationeryMode">The stationery pages to be loaded.</param>
    ''' <returns>True if the selected stationery is valid; otherwise, False.</returns>
    <Obsolete("24.04.2022 jdo: Use Verify(IStationery, StationeryMode) instead!")>
    Protected Overridable Function IsValidFor(stationery As IStationery, stationeryMode As StationeryMode) As Boolean
        ' Selection only calls Verify, so overriding this method alone does not change which
        ' stationery is chosen.
        Return Verify(stationery, stationeryMode)
    End Function

End Class
End Namespace
