' Loads the stationery for a given stationery mode.
Namespace Stationeries

    Public Interface IStationeryLoader

        Function Load(stationeryMode As StationeryMode) As IStationery

    End Interface

End Namespace
