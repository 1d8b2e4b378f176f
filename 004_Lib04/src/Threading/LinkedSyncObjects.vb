' Groups lock objects under enum keys so callers can run a delegate while holding every object
' registered under one or more keys. The shared constructor creates one registry instance per enum
' value. AddSyncObject and RemoveSyncObject swap in new arrays under a lock on that instance, and
' the SyncLock overloads read the array once as a snapshot. Several keys, or an extra object, are
' merged into a throwaway instance. Holding more than one object goes through Enter, which takes
' all of them or none and retries after a short random sleep.
Option Strict On
Option Infer Off
Option Explicit On

Imports System.Threading

Namespace Threading
  Public NotInheritable Class LinkedSyncObjects

#Region "declarations"

    ''' <summary>
    ''' Indexed directly by enum value, not by position, and slots for integers that are not enum
    ''' values stay Nothing.
    ''' </summary>
    Private Shared ReadOnly _instances As LinkedSyncObjects()
    Private Shared _rnd As New Random()
    Private Shared _sharedSyncObject As Object = New Object()

    Private _syncObjects As Object()

#End Region

#Region "constructor(s)"

    Shared Sub New()
      Dim _orderedValues_ As Integer() =
          (From value In [Enum].GetValues(GetType(PatConstants.enumLinkedSyncObjects)).Cast(Of Object)()
           Let orderedValue = CInt(value)
           Select orderedValue
           Order By orderedValue).ToArray()
      Dim _max_ As Integer = _orderedValues_.Length - 1
      ' Sized by the largest enum value: for example, values 0, 2 and 5 give a six-slot array with
      ' instances in slots 0, 2 and 5.
      _instances = DirectCast(Array.CreateInstance(GetType(LinkedSyncObjects), _orderedValues_(_max_) + 1), LinkedSyncObjects())
      For _i_ As Integer = 0 To _max_
        _instances(_orderedValues_(_i_)) = New LinkedSyncObjects()
      Next _i_
    End Sub

    Private Sub New()
    End Sub

#End Region

#Region "add/remove sync object"

    ''' <summary>
    ''' Duplicates are not filtered, so adding the same object twice lists it twice, and Monitor's
    ''' reentrancy lets Enter take it twice without blocking.
    ''' </summary>
    Private Sub AddSyncObject(syncObject As Object)
      If Not syncObject Is Nothing Then
        SyncLock Me
          If _syncObjects Is Nothing Then
            _syncObjects = New Object() {syncObject}
          Else
            Dim _length_ As Integer = _syncObjects.Length
            ' Array.Resize allocates a new array and copies into it, so a reader that already took
            ' the old array keeps it complete and unchanged.
            Dim _newSyncObjects_ As Object() = _syncObjects
            Array.Resize(_newSyncObjects_, _length_ + 1)
            _newSyncObjects_(_length_) = syncObject
            _syncObjects = _newSyncObjects_
          End If
        End SyncLock
      End If
    End Sub

    Public Shared Sub AddSyncObject(linkedSyncObjectsType As PatConstants.enumLinkedSyncObjects, syncObject As Object)
      _instances(linkedSyncObjectsType).AddSyncObject(syncObject)
    End Sub

    Private Shared Function CreateTemporaryInstance(syncObject As Object,
                                                    secondaryLinkedSyncObjectsTypes As PatConstants.enumLinkedSyncObjects()) As LinkedSyncObjects
      Dim _result_ As New LinkedSyncObjects()
      ' The set removes objects shared between keys, so an object registered under two requested
      ' keys is locked only once; order follows the set's enumeration, not key order.
      Dim _objects_ As New HashSet(Of Object)()
      If Not syncObject Is Nothing Then
        _objects_.Add(syncObject)
      End If
      If Not secondaryLinkedSyncObjectsTypes Is Nothing Then
        Dim _max_ As Integer = secondaryLinkedSyncObjectsTypes.Length - 1
        For _i_ As Integer = 0 To _max_
          ' Reads the registry array without its lock; because updates replace the array rather
          ' than change it, this reads a single snapshot.
          Dim _linkedSyncObjects_ As Object() = _instances(secondaryLinkedSyncObjectsTypes(_i_))._syncObjects
          If Not _linkedSyncObjects_ Is Nothing Then
            Dim _max2_ As Integer = _linkedSyncObjects_.Length - 1
            For _i2_ As Integer = 0 To _max2_
              _objects_.Add(_linkedSyncObjects_(_i2_))
            Next _i2_
          End If
        Next _i_
      End If
      If _objects_.Count > 0 Then
        _result_._syncObjects = _objects_.ToArray()
      End If
      Return _result_
    End Function

    ''' <summary>
    ''' Acquires every object in syncObjects or none. Under _sharedSyncObject each object is tried
    ''' without waiting, and on the first failure all taken ones are released, so a thread never
    ''' waits while holding part of a set another thread may need. It returns once the stack holds
    ''' as many entries as there are objects, and if anything throws, the taken objects are released
    ''' before rethrowing.
    ''' </summary>
    Private Sub Enter(syncObjects As Object(), lockedSyncObjects As Stack)
      Dim _linkedSyncObjectsCount_ As Integer = syncObjects.Length
      Try
        Do
          Dim _index_ As Integer = 0
          Dim _delay_ As Integer
          SyncLock _sharedSyncObject
            Do
              Dim _entered_ As Boolean = False
              Dim _syncObject_ As Object = syncObjects(_index_)
              ' TryEnter sets _entered_ by reference, and the Finally records or releases in step
              ' with it even if the call is interrupted.
              Try
                Monitor.TryEnter(_syncObject_, _entered_)
              Finally
                If _entered_ Then
                  lockedSyncObjects.Push(_syncObject_)
                Else
                  While lockedSyncObjects.Count > 0
                    Monitor.Exit(lockedSyncObjects.Pop())
                  End While
                End If
              End Try
              If Not _entered_ Then Exit Do
              If lockedSyncObjects.Count = _linkedSyncObjectsCount_ Then Exit Sub
              _index_ += 1
            Loop
          End SyncLock
          SyncLock _rnd
            ' Random is not thread-safe, hence the lock; Next(n) yields 0 to n-1, so with three
            ' objects the back-off is 1 to 3 ms.
            _delay_ = 1 + _rnd.Next(_linkedSyncObjectsCount_)
          End SyncLock
          Thread.Sleep(_delay_)
        Loop
      Catch
        Try
          'do nothing
        Finally
          [Exit](lockedSyncObjects)
        End Try
        Throw
      End Try
    End Sub

    Private Sub [Exit](lockedSyncObjects As Stack)
      While lockedSyncObjects.Count > 0
        Monitor.Exit(lockedSyncObjects.Pop())
      End While
    End Sub

    Private Sub RemoveSyncObject(syncObject As Object)
      SyncLock Me
        If Not _syncObjects Is Nothing Then
          _syncObjects = (From currentSyncObject In _syncObjects
                          Where Not currentSyncObject Is syncObject
                          Select currentSyncObject).ToArray()
          If _syncObjects.Length = 0 Then
            _syncObjects = Nothing
          End If
        End If
      End SyncLock
    End Sub

    Public Shared Sub RemoveSyncObject(linkedSyncObjectsType As PatConstants.enumLinkedSyncObjects, syncObject As Object)
      _instances(linkedSyncObjectsType).RemoveSyncObject(syncObject)
    End Sub

#End Region

#Region "sync lock"

    ''' <summary>
    ''' With no objects the action runs unlocked, and with one it uses a plain SyncLock; only two or
    ''' more need the all-or-nothing Enter. The Finally still calls Exit after Enter's own failure
    ''' cleanup, when the stack is already empty.
    ''' </summary>
    Private Sub [SyncLock](action As Action)
      Dim _syncObjects_ As Object() = _syncObjects
      Select Case (If(_syncObjects_ Is Nothing, 0, _syncObjects_.Length))
        Case 0
          action()
        Case 1
          SyncLock _syncObjects_(0)
            action()
          End SyncLock
        Case Else
          Dim _lockedSyncObjects_ As New Stack()
          Try
            Enter(_syncObjects_, _lockedSyncObjects_)
            action()
          Finally
            [Exit](_lockedSyncObjects_)
          End Try
      End Select
    End Sub

    Public Shared Sub [SyncLock](action As Action,
                                 ParamArray linkedSyncObjectsTypes As PatConstants.enumLinkedSyncObjects())
      ' One key uses its registry instance directly, and several keys are merged into a temporary
      ' instance first.
      Select Case (If(linkedSyncObjectsTypes Is Nothing, 0, linkedSyncObjectsTypes.Length))
        Case 0
          action()
        Case 1
          _instances(linkedSyncObjectsTypes(0)).[SyncLock](action)
        Case Else
          CreateTemporaryInstance(Nothing, linkedSyncObjectsTypes).[SyncLock](action)
      End Select
    End Sub

    Public Shared Sub [SyncLock](action As Action,
                                 syncObject As Object,
                                 ParamArray secondaryLinkedSyncObjectsTypes As PatConstants.enumLinkedSyncObjects())
      ' With syncObject Nothing and no keys, the merged instance is empty, so the action runs
      ' without any lock.
      CreateTemporaryInstance(syncObject, secondaryLinkedSyncObjectsTypes).[SyncLock](action)
    End Sub

#End Region

#Region "sync lock (generic)"

    Private Function [SyncLock](Of TResult)(action As Func(Of TResult)) As TResult
      Dim _syncObjects_ As Object() = _syncObjects
      Select Case (If(_syncObjects_ Is Nothing, 0, _syncObjects_.Length))
        Case 0
          Return action()
        Case 1
          SyncLock _syncObjects_(0)
            Return action()
          End SyncLock
        Case Else
          Dim _lockedSyncObjects_ As New Stack()
          Try
            Enter(_syncObjects_, _lockedSyncObjects_)
            Return action()
          Finally
            [Exit](_lockedSyncObjects_)
          End Try
      End Select
    End Function

    Public Shared Function [SyncLock](Of TResult)(action As Func(Of TResult),
                                                  ParamArray linkedSyncObjectsTypes As PatConstants.enumLinkedSyncObjects()) As TResult
      Select Case (If(linkedSyncObjectsTypes Is Nothing, 0, linkedSyncObjectsTypes.Length))
        Case 0
          Return action()
        Case 1
          Return _instances(linkedSyncObjectsTypes(0)).[SyncLock](Of TResult)(action)
        Case Else
          Return CreateTemporaryInstance(Nothing, linkedSyncObjectsTypes).[SyncLock](Of TResult)(action)
      End Select
    End Function

    Public Shared Function [SyncLock](Of TResult)(action As Func(Of TResult),
                                                  syncObject As Object,
                                                  ParamArray secondaryLinkedSyncObjectsTypes As PatConstants.enumLinkedSyncObjects()) As TResult
      Return CreateTemporaryInstance(syncObject, secondaryLinkedSyncObjectsTypes).[SyncLock](Of TResult)(action)
    End Function

#End Region

  End Class
End Namespace
