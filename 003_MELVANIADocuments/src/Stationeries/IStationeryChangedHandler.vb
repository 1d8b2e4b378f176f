' Reacts asynchronously to a stationery change, taking a cancellation token and returning a task.
Imports System.Threading.Tasks
Imports System.Threading

Namespace Stationeries

    Public Interface IStationeryChangedHandler

        Function StationeryChangedAsync(stationery As IStationery, cancellationToken As CancellationToken) As Task

    End Interface

End Namespace
