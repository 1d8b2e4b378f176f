' Builds an IStationery by registering loaders with a new StationerySelector and asking it to
' select for a StationeryMode. Path-based creation uses PathStationeryLoader with a first and an
' other path, and can add the registry loader after it. The combined-source and registry variants
' go through the path overload and cast the result to Stationery.
Imports MELVANIA.Documents.Stationeries

Namespace Convert
<Obsolete("05.05.2021 xyz: Use explicit stationery creation with some MELVANIA.Document.StationeryLoader oder MELVANIA.Documents.StationerySelector instead!")>
Public Class StationeryFactory
    Public Shared Function Create(ByVal stationeryFirst As String, ByVal stationeryOther As String, ByVal stationeryMode As Stationeries.StationeryMode) As IStationery
        Dim stationerySelector As StationerySelector = New StationerySelector
        stationerySelector.StationeryLoaders.Add(New PathStationeryLoader(stationeryFirst, stationeryOther))
        Return stationerySelector.SelectStationery(stationeryMode)
    End Function

    Public Shared Function Create(ByVal stationeryFirst As String, ByVal stationeryOther As String, ByVal stationeryMode As Stationeries.StationeryMode, ByVal tryUseTelteRiaStationeryIfNecessary As Boolean) As IStationery
        Dim stationerySelector As StationerySelector = New StationerySelector
        stationerySelector.StationeryLoaders.Add(New PathStationeryLoader(stationeryFirst, stationeryOther))

        ' The registry loader is added after the path loader, and only when the flag is set.
        If tryUseTelteRiaStationeryIfNecessary Then
            stationerySelector.StationeryLoaders.Add(New DefaultRegistryStationeryLoader)
        End If

        Return stationerySelector.SelectStationery(stationeryMode)
    End Function

    Public Shared Function CreateFromCombinedSource(ByVal path As String) As Stationery
        Return CreateFromCombinedSource(path, Stationeries.StationeryMode.Full)
    End Function

    Public Shared Function CreateFromCombinedSource(ByVal path As String, ByVal stationeryMode As Stationeries.StationeryMode) As Stationery
        ' Passes the single path as the first stationery with an empty other path. DirectCast
        ' throws InvalidCastException if the selector returns another IStationery type.
        Return DirectCast(Create(path, String.Empty, stationeryMode), Stationery)
    End Function

    Public Shared Function CreateTelteRiaStationery() As Stationery
        Return CreateTelteRiaStationery(Stationeries.StationeryMode.Full)
    End Function

    Public Shared Function CreateTelteRiaStationery(ByVal stationeryMode As Stationeries.StationeryMode) As Stationery
        Dim defaultRegistryStationeryLoader As DefaultRegistryStationeryLoader = New DefaultRegistryStationeryLoader

        ' Reads only the two paths from the registry loader and passes them to the path overload;
        ' the registry loader itself is never registered with the selector.
        Return DirectCast(Create(defaultRegistryStationeryLoader.FirstStationery, defaultRegistryStationeryLoader.OtherStationery, stationeryMode), Stationery)
    End Function
End Class
End Namespace
