' Applies stationery in a given mode and returns a Boolean result.
Namespace Stationeries

    Public Interface IStationeryHandler

        Function ApplyStationery(stationery As IStationery, stationeryMode As StationeryMode) As Boolean

    End Interface

End Namespace
