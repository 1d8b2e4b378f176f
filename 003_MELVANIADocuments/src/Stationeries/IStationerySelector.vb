Namespace Stationeries

    ''' <summary>
    ''' Selects the stationery to use for a given stationery mode.
    ''' </summary>
    Public Interface IStationerySelector

        Function SelectStationery(stationeryMode As StationeryMode) As IStationery

    End Interface

End Namespace
