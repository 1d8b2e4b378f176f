Imports System.Runtime.CompilerServices

''' <summary>
''' How a requested cancellation is reported: by default callers get True from
''' CheckCancellationRequest and end quietly; with ThrowIfCancellationRequested set, the
''' cancellation is raised (OperationCanceledException, or a cancelled task in Thread.RunAsync).
''' </summary>
Public Module CancellationTokenExtensions

    ''' <summary>
    ''' True: cancellation is raised as OperationCanceledException / a cancelled task. False (the
    ''' default): it is only reported, and the caller ends without an error.
    ''' </summary>
    Public Property ThrowIfCancellationRequested As Boolean = False

    ''' <summary>
    ''' True when cancellation was requested (the caller should stop); throws
    ''' OperationCanceledException instead when ThrowIfCancellationRequested is set.
    ''' </summary>
    <Extension>
    Public Function CheckCancellationRequest(cancellationToken As System.Threading.CancellationToken) As Boolean
        If Not cancellationToken.IsCancellationRequested Then Return False
        If ThrowIfCancellationRequested Then cancellationToken.ThrowIfCancellationRequested()
        Return True
    End Function

End Module
