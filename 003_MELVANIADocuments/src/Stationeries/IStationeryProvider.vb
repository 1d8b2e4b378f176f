' Holds a settable stationery instance.
Namespace Stationeries

    Public Interface IStationeryProvider

        Property Stationery As IStationery

    End Interface

End Namespace
