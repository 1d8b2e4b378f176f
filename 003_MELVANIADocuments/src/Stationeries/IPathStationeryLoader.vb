' Stationery loader that also exposes FirstStationery and OtherStationery strings.
Namespace Stationeries

    Public Interface IPathStationeryLoader
        Inherits IStationeryLoader

        ReadOnly Property FirstStationery As String
        ReadOnly Property OtherStationery As String

    End Interface

End Namespace
