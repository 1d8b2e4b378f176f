Imports System.Threading

''' <summary>
''' A named system mutex (shared across processes, e.g. "Global\..."). WaitOne acquires it; Dispose
''' releases every acquisition of this instance and closes the handle, so a Using block frees it.
''' </summary>
Public Class Mutex
    Implements IDisposable

    Private ReadOnly _mutex As System.Threading.Mutex
    Private _acquiredCount As Integer
    Private _disposed As Boolean

    Public Sub New(name As String)
        Me.Name = name
        _mutex = New System.Threading.Mutex(False, name)
    End Sub

    Public ReadOnly Property Name As String

    ''' <summary>
    ''' Waits without time limit.
    ''' </summary>
    Public Function WaitOne() As Boolean
        Return WaitOne(Timeout.Infinite, False)
    End Function

    ''' <summary>
    ''' True when acquired within timeout (ms); a mutex left by a thread or process that ended
    ''' without releasing it counts as acquired. The same thread may acquire it more than once.
    ''' </summary>
    Public Overridable Function WaitOne(timeout As Integer, exitContext As Boolean) As Boolean
        If _disposed Then Throw New ObjectDisposedException(Me.GetType().FullName)

        Dim acquired As Boolean
        Try
            acquired = _mutex.WaitOne(timeout, exitContext)
        Catch ex As AbandonedMutexException
            acquired = True
        End Try

        If acquired Then Interlocked.Increment(_acquiredCount)
        Return acquired
    End Function

    ''' <summary>
    ''' Must run on the thread that acquired the mutex, as the system mutex requires.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If _disposed Then Return
        If disposing Then
            While _acquiredCount > 0
                _mutex.ReleaseMutex()
                _acquiredCount -= 1
            End While
            _mutex.Dispose()
        End If
        _disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
End Class
