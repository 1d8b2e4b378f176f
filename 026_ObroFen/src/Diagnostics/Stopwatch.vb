' Records named time intervals. Each AddMeasurePoint stops the inner system stopwatch, stores the
' text with the milliseconds since the last restart, and starts timing again, so consecutive
' points measure the steps between calls. A shared dictionary holds one instance per thread,
' created on the first access from that thread. That dictionary is guarded by a lock; the
' instances themselves are not.
Imports System.Diagnostics
Imports System.Collections.Generic
Imports System.Linq

Namespace Diagnostics
    Public Class Stopwatch

        Private Shared _threadBoundStopWatches As New Dictionary(Of System.Threading.Thread, Stopwatch)

        Public Shared ReadOnly Property ThreadBoundStopwatches As Stopwatch()
            Get
                ' Returns a snapshot array, so callers can iterate while other threads add
                ' instances.
                SyncLock _threadBoundStopWatches
                    Return _threadBoundStopWatches.Values.ToArray
                End SyncLock
            End Get
        End Property

        Public Shared ReadOnly Property ThreadBoundStopwatch As Stopwatch
            Get
                SyncLock _threadBoundStopWatches
                If _threadBoundStopWatches.ContainsKey(System.Threading.Thread.CurrentThread) Then
                    Return _threadBoundStopWatches(System.Threading.Thread.CurrentThread)
                Else
                    Dim sw As New Stopwatch
                    _threadBoundStopWatches.Add(System.Threading.Thread.CurrentThread, sw)
                    Return sw
                End If
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' CInt throws if a single interval exceeds Integer.MaxValue milliseconds.
        ''' </summary>
        Private _measurePoints As New List(Of KeyValuePair(Of String, Integer))
        Private _sw As New System.Diagnostics.Stopwatch

        Public ReadOnly Property MeasurePoints As KeyValuePair(Of String, Integer)()
            Get
                Return _measurePoints.ToArray
            End Get
        End Property

        Public ReadOnly Property RelevantMeasurePoints As KeyValuePair(Of String, Integer)()
            Get
                ' Drops points of 0 ms: an interval of 0.7 ms is stored as 0 and omitted here.
                Return (From mp As KeyValuePair(Of String, Integer)
                        In _measurePoints
                        Where mp.Value > 0
                        Select mp).ToArray
            End Get
        End Property

        ''' <summary>
        ''' Timing must be started first. Otherwise the first point records 0, and the Restart
        ''' inside starts timing.
        ''' </summary>
        Public Sub AddMeasurePoint(text As String)
            _sw.Stop()
            _measurePoints.Add(New KeyValuePair(Of String, Integer)(text, CInt(_sw.ElapsedMilliseconds)))
            _sw.Restart()
        End Sub

        ''' <summary>
        ''' Records an externally measured value without touching the inner stopwatch.
        ''' </summary>
        Public Sub AddMeasurePoint(text As String, elapsedMilliseconds As Integer)
            _measurePoints.Add(New KeyValuePair(Of String, Integer)(text, elapsedMilliseconds))
        End Sub

        Public Sub Restart()
            _sw.Restart()
        End Sub

        Public Sub Start()
            _sw.Start()
        End Sub

        Public Sub [Stop]()
            _sw.Stop()
        End Sub

    End Class
End Namespace
