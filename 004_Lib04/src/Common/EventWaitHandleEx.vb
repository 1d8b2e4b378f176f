Imports System.Threading
Imports Lib04.Common.Generic

Namespace Common

Public Class EventWaitHandleEx
    Inherits EventWaitHandle

    ''' <summary>
    ''' Keeps a strong reference to each instance until its lease expires, so it cannot be collected
    ''' before then.
    ''' </summary>
    Private Shared _gcProtectedInstances As New Queue(Of EventWaitHandleEx)
    Private Shared _instances As New Dictionary(Of String, WeakReference(Of EventWaitHandleEx))

    Private Shared _syncObject As New Object
    Private _id As String
    Private _leaseTime As DateTime

    Shared Sub New()
        ' Cleanup only runs when a Windows Forms message loop raises Idle, so without one nothing
        ' is dequeued or removed.
        AddHandler System.Windows.Forms.Application.Idle, AddressOf Application_Idle
    End Sub

    ''' <summary>
    ''' Retrieves an instance with the given id or nothing if currently no instance with this id exists.
    ''' </summary>
    Public Shared Function GetInstance(id As String) As EventWaitHandleEx
        SyncLock _syncObject
            Return If(_instances.ContainsKey(id),
                _instances(id),
                Nothing)
        End SyncLock
    End Function

    ''' <summary>
    ''' Checks regularly if GC protected instance can be removed.
    ''' </summary>
    Private Shared Sub Application_Idle(sender As Object, e As EventArgs)
        SyncLock _syncObject
            ' Stops at the first unexpired head, so an instance with a short lifetime queued
            ' behind a longer one stays until that one expires.
            While _gcProtectedInstances.Count > 0 AndAlso _gcProtectedInstances.Peek._leaseTime < DateTime.UtcNow
                _gcProtectedInstances.Dequeue()
            End While
            ' collect keys first into list to avoid modifying the dictionary while looping over it.
            Dim deadKeys = (From de In _instances Where de.Value.Target Is Nothing Select de.Key).ToList
            For Each deadKey In deadKeys
                _instances.Remove(deadKey)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' As long as the instance leaseTime isn't reached, the instance will not be disposed
    ''' to avoid null reference results on a retrieve through GetInstance with the Id in a dispose statement of another thread
    ''' shortly after Dispose is called here.
    ''' </summary>
    Public Sub New(initialState As Boolean, mode As EventResetMode, Optional minLifeTime As Double = 60 * 1000)
        MyBase.New(initialState, mode)
        SyncLock _syncObject
            _id = Guid.NewGuid.ToString("N")
            ' UTC keeps the comparison in Application_Idle free of clock shifts. The default 60 *
            ' 1000 ms is 60 s, and a zero or negative value lets the next idle pass release it.
            _leaseTime = DateTime.UtcNow.AddMilliseconds(minLifeTime)
            _gcProtectedInstances.Enqueue(Me)
            _instances.Add(_id, Me)
        End SyncLock
    End Sub

    Public ReadOnly Property Id As String
        Get
            Return _id
        End Get
    End Property

End Class

End Namespace
