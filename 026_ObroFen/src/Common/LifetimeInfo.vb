' Tracks an expiration time for an object and runs callbacks when that time passes or the limit is
' lifted. Each instance is active, cancelled or rejected, and the nullable flag that records this
' seals it once set. Observe hands the instance to a shared observer whose background thread keeps
' entries in a balanced tree sorted by expiration date. On each pass it applies queued cancels,
' renewals and additions, rejects entries whose date has passed, and drops those whose
' LifetimeInfo is gone. Cancelling or rejecting runs the registered purge delegates on the thread
' pool, and that is how the observer learns to drop a cancelled entry.
Imports ObroFen.Collections.Generic
Imports ObroFen.PrimitivesExt
Imports ObroFen.Threading

Namespace Common
  Public Class LifetimeInfo
    ''' <summary>
    ''' The date is stored in UTC so every later comparison with DateTime.UtcNow uses one time base;
    ''' dismissTarget may be Nothing, and then rejecting runs only the purge chain.
    ''' </summary>
    Protected Sub New(expirationDate As DateTime, dismissTarget As PurgeDelegate)
      _expirationDateUtc = expirationDate.ToUniversalTime()
      _dismissTarget = dismissTarget
    End Sub


#Region "Lifetime Observer"

    ''' <summary>
    ''' Orders tree entries by their stored UTC date, earliest first, so the sweep in Run can stop
    ''' at the first entry that is still in the future.
    ''' </summary>
    Private Class Comparer
      Inherits System.Collections.Generic.Comparer(Of WeakLifetimeInfo)

      Private Sub New()
      End Sub

      Public Shared ReadOnly Instance As New Comparer()


      Public Overrides Function Compare(x As WeakLifetimeInfo, y As WeakLifetimeInfo) As Integer
        If x.ExpirationDateUtc.Equals(y.ExpirationDateUtc) Then
          Return 0
        Else
          Return If(x.ExpirationDateUtc < y.ExpirationDateUtc, -1, 1)
        End If
      End Function

    End Class


    Private NotInheritable Class Observer

      ''' <summary>
      ''' Auto-reset event that wakes Run; several Set calls before Run waits collapse into one
      ''' wake-up, which is enough because Run drains whole queues on each pass. It is also the lock
      ''' for the three pending queues.
      ''' </summary>
      Private Shared _ewh As System.Threading.EventWaitHandle

      Private Shared _lifetimeInfos As BalancedTree(Of WeakLifetimeInfo) = New BalancedTree(Of WeakLifetimeInfo)(Comparer.Instance)

      ''' <summary>
      ''' One shared delegate instance, so the same callback that is added to each LifetimeInfo's
      ''' purge chain can later be removed from it.
      ''' </summary>
      Private Shared ReadOnly _onCancelLifetimeLimitation As PurgeDelegate = AddressOf OnCancelLifetimeLimitation

      ''' <summary>
      ''' Enqueue receives a LifetimeInfo through the widening conversion, so it reuses the
      ''' WeakLifetimeInfo stored in that instance's tag or creates a new one.
      ''' </summary>
      Private Shared _pendingAdditionals As Queue(Of WeakLifetimeInfo) = New Queue(Of WeakLifetimeInfo)

      Private Shared _pendingMovements As Queue(Of WeakLifetimeInfo) = New Queue(Of WeakLifetimeInfo)

      Private Shared _pendingRemovals As Queue(Of WeakLifetimeInfo) = New Queue(Of WeakLifetimeInfo)

      ''' <summary>
      ''' The event is created before the thread starts because Run waits on it at once;
      ''' IsBackground lets the process exit while Run still loops.
      ''' </summary>
      Shared Sub New()
        _ewh = New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
        With New System.Threading.Thread(AddressOf Run)
          .IsBackground = True
          .Name = "LifetimeInfo.Observer.Run"
          .Start()
        End With
      End Sub

      Public Shared Sub Observe(lti As LifetimeInfo)
        If lti IsNot Nothing Then
          SyncLock _ewh
            _pendingAdditionals.Enqueue(lti)
            _ewh.Set()
          End SyncLock
        End If
      End Sub

      Private Shared Sub OnCancelLifetimeLimitation(lti As LifetimeInfo)
        If lti IsNot Nothing Then
          SyncLock _ewh
            _pendingRemovals.Enqueue(lti)
            _ewh.Set()
          End SyncLock
        End If
      End Sub

      ''' <summary>
      ''' The conversion finds, through the tag, the entry that is currently in the tree, which
      ''' still carries the old date, so Run can delete it at its old position.
      ''' </summary>
      Public Shared Sub RenewLeaseTime(lti As LifetimeInfo)
        If lti IsNot Nothing Then
          SyncLock _ewh
            _pendingMovements.Enqueue(lti)
            _ewh.Set()
          End SyncLock
        End If
      End Sub

      Private Shared Sub Run()
        Dim timeout As Integer = -1
        ' wait and process forever => Run must be executed in an own background thread
        Do
          Try
            ' wait for changement in _pending* queues
            _ewh.WaitOne(timeout)

            Dim pendingAdditionals As Queue(Of WeakLifetimeInfo)
            Dim pendingMovements As Queue(Of WeakLifetimeInfo)
            Dim pendingRemovals As Queue(Of WeakLifetimeInfo)
            ' Non-empty queues are detached and replaced under the lock, so producers are held up
            ' only for the swap while the detached queues are processed without the lock.
            SyncLock _ewh
              ' swap queues, inside sync-block, to let processing outside immediatly
              If _pendingAdditionals.Count = 0 Then
                pendingAdditionals = Nothing
              Else
                pendingAdditionals = _pendingAdditionals
                _pendingAdditionals = New Queue(Of WeakLifetimeInfo)
              End If
              If _pendingMovements.Count = 0 Then
                pendingMovements = Nothing
              Else
                pendingMovements = _pendingMovements
                _pendingMovements = New Queue(Of WeakLifetimeInfo)
              End If
              If _pendingRemovals.Count = 0 Then
                pendingRemovals = Nothing
              Else
                pendingRemovals = _pendingRemovals
                _pendingRemovals = New Queue(Of WeakLifetimeInfo)
              End If
            End SyncLock

            ' first process cancel requests
            If pendingRemovals IsNot Nothing Then
              ' remove pending removals
              Do While pendingRemovals.Count > 0
                _lifetimeInfos.Delete(pendingRemovals.Dequeue)
              Loop
            End If

            ' second process renewals
            If pendingMovements IsNot Nothing Then
              Do While pendingMovements.Count <> 0
                Dim weakLti As WeakLifetimeInfo = pendingMovements.Dequeue
                ' If the LifetimeInfo can no longer be reached, lti is Nothing: the stale entry is
                ' still deleted, but nothing is reinserted. Otherwise a new WeakLifetimeInfo
                ' records the renewed date and takes over the tag.
                Dim lti As LifetimeInfo = weakLti.LifetimeInfo
                ' remove lifetime information from old location
                _lifetimeInfos.Delete(weakLti)

                If lti IsNot Nothing Then
                  ' insert lifetime information with adjusted newer expiration date
                  _lifetimeInfos.Insert(New WeakLifetimeInfo(lti))
                End If
              Loop
            End If

            ' third process new additionals
            If pendingAdditionals IsNot Nothing Then
              Do While pendingAdditionals.Count > 0
                Dim weakLti As WeakLifetimeInfo = pendingAdditionals.Dequeue
                Dim lti As LifetimeInfo = weakLti.LifetimeInfo
                If lti IsNot Nothing Then
                  ' Insert first, then register the cancel callback; if the instance was already
                  ' sealed, registration returns False and the new node is removed, so a sealed
                  ' instance does not stay in the tree.
                  Dim node As BalancedTree(Of WeakLifetimeInfo).Node = _lifetimeInfos.Insert(weakLti)
                  If Not lti.AddDeleteLifetimeInfo(_onCancelLifetimeLimitation) Then
                    node.Delete()
                  End If
                End If
              Loop
            End If

            ' fourth, collect and dismiss expired objects.
            Dim toBeDeleted As New List(Of WeakLifetimeInfo)
            Dim minExpirationDate As DateTime? = Nothing
            ' process lifetime informations
            ' (tree keep lifetime informations ordered according its maturities
            For Each weakLti As WeakLifetimeInfo In _lifetimeInfos
              ' Entries come in ascending date order, so expired ones come first; entries whose
              ' LifetimeInfo is gone are collected only if they are reached before the first valid
              ' entry.
              If weakLti.LifetimeInfo.Target Is Nothing OrElse weakLti.ExpirationDateUtc < DateTime.UtcNow Then
                ' return only objects which are expired => enqueue lifetime information to be deleted and continue the loop 
                toBeDeleted.Add(weakLti)
              Else
                ' working thread found a lifetime information which is still _valid in the future 
                ' (we told you, the lifetime informations are stored in a tree which is ordered 
                ' according the storage 'time'). Remember the expiration date and terminating the loop 
                ' and prepare for sleeping.
                minExpirationDate = weakLti.ExpirationDateUtc
                Exit For
              End If
            Next

            For i As Integer = 0 To toBeDeleted.Count - 1
              Dim weakLti As WeakLifetimeInfo = toBeDeleted(i)
              Dim lti As LifetimeInfo = weakLti.LifetimeInfo

              If lti IsNot Nothing Then
                ' The observer's callback is removed before Reject so that the purge chain Reject
                ' runs does not queue a second removal of an entry that is deleted just below.
                lti.RemoveDeleteLifetimeInfo(_onCancelLifetimeLimitation)
                lti.Reject()
              End If

              ' delete expired lifetime informations and objects, if still alive
              _lifetimeInfos.Delete(weakLti)
            Next

            If minExpirationDate IsNot Nothing Then
              ' Waits until just past the earliest remaining date, clamped to 1..Integer.MaxValue
              ' ms. For example, an entry due in 250.4 ms gives 251.4, which CInt rounds to 251,
              ' and a date already past gives 1.
              timeout = CInt(Math.Min(Integer.MaxValue, Math.Max(1, (minExpirationDate.Value - DateTime.UtcNow).TotalMilliseconds + 1)))
            Else
              timeout = -1
            End If

          Catch ex As System.Threading.ThreadAbortException
            ' A thread abort ends the worker; any other exception is swallowed, and the loop waits
            ' again using the timeout from the last complete pass.
            Exit Do
          Catch ex As Exception
            ' just suppress any exception to keep the working thread running
          End Try
        Loop
      End Sub
    End Class

#End Region ' Lifetime Observer

#Region "Lifetime informations"

    ''' <summary>
    ''' Tree entry that snapshots the expiration date when it is created; the snapshot, not the live
    ''' date, fixes the entry's position, so renewals replace the entry instead of editing it.
    ''' </summary>
    Private Class WeakLifetimeInfo
      Public Sub New(lti As LifetimeInfo)
        Me.LifetimeInfo = lti
        lti.SetTag(Of WeakLifetimeInfo)(Me)
        Me.ExpirationDateUtc = lti._expirationDateUtc
      End Sub

      Public Shared Widening Operator CType(value As LifetimeInfo) As WeakLifetimeInfo
        Return If(value.GetTag(Of WeakLifetimeInfo)(), New WeakLifetimeInfo(value))
      End Operator

      Public ReadOnly ExpirationDateUtc As DateTime

      Public ReadOnly LifetimeInfo As ObroFen.Common.Generic.WeakReference(Of LifetimeInfo)
    End Class

    ''' <summary>
    ''' Adds a callback to the multicast purge chain and returns True only while the instance is
    ''' unsealed; Nothing or a sealed instance returns False.
    ''' </summary>
    Public Function AddDeleteLifetimeInfo(deleteLifetimeInfo As PurgeDelegate) As Boolean
      If deleteLifetimeInfo IsNot Nothing Then
        SyncLock Me
          If Not _lifetimeExpired.HasValue Then
            If _purgeLifetimeInfo Is Nothing Then
              _purgeLifetimeInfo = deleteLifetimeInfo
            Else
              _purgeLifetimeInfo = DirectCast([Delegate].Combine(_purgeLifetimeInfo, deleteLifetimeInfo), PurgeDelegate)
            End If
            Return True
          End If
        End SyncLock
      End If
      Return False
    End Function

    Protected Sub PurgeLifetimeInfo(dismissTarget As Boolean)
      ' The target is dismissed only if the caller asks for it and a callback exists, so
      ' cancelling runs only the purge chain.
      dismissTarget = dismissTarget AndAlso _dismissTarget IsNot Nothing
      If dismissTarget OrElse _purgeLifetimeInfo IsNot Nothing Then
        ' This is reached only after _lifetimeExpired is set, so AddDeleteLifetimeInfo and
        ' RemoveDeleteLifetimeInfo no longer change the chain while the pool thread reads it.
        ThreadPool.Execute(
         Sub()
           If dismissTarget Then
             Try
               _dismissTarget(Me)
             Catch
             End Try
           End If

           If _purgeLifetimeInfo IsNot Nothing Then
             ' Each callback gets its own Try, so one that throws does not stop the rest.
             For Each lifetimeDeletionDelegate As PurgeDelegate In _purgeLifetimeInfo.GetInvocationList()
               Try
                 lifetimeDeletionDelegate(Me)
               Catch
               End Try
             Next
             _purgeLifetimeInfo = Nothing
           End If
         End Sub, False)
      End If
    End Sub

    Protected ReadOnly _dismissTarget As PurgeDelegate

    Private _expirationDateUtc As DateTime

    ''' <summary>
    ''' Nothing while active, False after CancelLifetimeLimitation, True after Reject; once set it
    ''' never changes again.
    ''' </summary>
    Protected _lifetimeExpired As Boolean?

    Private _observationStarted As Boolean

    Protected _purgeLifetimeInfo As PurgeDelegate

    Protected _tags As Dictionary(Of Type, Object)

    Public Delegate Sub PurgeDelegate(target As LifetimeInfo)

    ''' <summary>
    ''' Returns True if this call or an earlier cancel ended the limit, and False if the instance
    ''' was rejected; only the first call runs the purge chain, and it never dismisses the target.
    ''' </summary>
    Public Function CancelLifetimeLimitation() As Boolean
      SyncLock Me
        If _lifetimeExpired.HasValue Then
          Return Not _lifetimeExpired.Value
        Else
          _lifetimeExpired = False
        End If
      End SyncLock
      PurgeLifetimeInfo(False)
      Return True
    End Function

    Public ReadOnly Property ExpirationDateUtc As Date
      Get
        Return _expirationDateUtc
      End Get
    End Property

    ''' <summary>
    ''' A cancelled instance is never expired, even past its date; an unsealed one compares its date
    ''' with the current time, whether or not the observer has processed it yet.
    ''' </summary>
    Public ReadOnly Property Expired As Boolean
      Get
        Return If(_lifetimeExpired, (_expirationDateUtc < DateTime.UtcNow))
      End Get
    End Property

    Public Sub Observe()
      SyncLock Me
        If _observationStarted Then
          Return
        End If
        _observationStarted = True
      End SyncLock
      Observer.Observe(Me)
    End Sub

    ''' <summary>
    ''' Returns True if this call or an earlier one rejected the instance, and False if it was
    ''' cancelled first; only the first rejection dismisses the target and runs the chain.
    ''' </summary>
    Public Function Reject() As Boolean
      SyncLock Me
        If _lifetimeExpired.HasValue Then
          Return _lifetimeExpired.Value
        Else
          _lifetimeExpired = True
        End If
      End SyncLock
      PurgeLifetimeInfo(True)
      Return True
    End Function

    Public Sub RemoveDeleteLifetimeInfo(deleteLifetimeInfo As PurgeDelegate)
      SyncLock Me
        If Not _lifetimeExpired.HasValue Then
          If deleteLifetimeInfo IsNot Nothing AndAlso _purgeLifetimeInfo IsNot Nothing Then
            _purgeLifetimeInfo = DirectCast([Delegate].Remove(_purgeLifetimeInfo, deleteLifetimeInfo), PurgeDelegate)
            If _purgeLifetimeInfo IsNot Nothing AndAlso _purgeLifetimeInfo.GetInvocationList.Length = 0 Then
              _purgeLifetimeInfo = Nothing
            End If
          End If
        End If
      End SyncLock
    End Sub

    ''' <summary>
    ''' A rejected instance returns False, and a cancelled one returns True without taking the date.
    ''' The tree keeps ordering the entry by its old date until Run reinserts it.
    ''' </summary>
    Public Function RenewLeaseTime(expirationDate As DateTime) As Boolean
      SyncLock Me
        If _lifetimeExpired.HasValue Then
          Return Not _lifetimeExpired.Value
        Else
          _expirationDateUtc = expirationDate.ToUniversalTime
          Observer.RenewLeaseTime(Me)
          Return True
        End If
      End SyncLock
    End Function

    Public ReadOnly Property Sealed As Boolean
      Get
        Return _lifetimeExpired.HasValue
      End Get
    End Property

#End Region ' Lifetime informations

#Region "Tags"

    ''' <summary>
    ''' Returns the default of T when no value of type T was ever set; values are keyed by T, then
    ''' by propertyName, and the default Nothing is itself used as a key.
    ''' </summary>
    Public Function GetTag(Of T)(Optional propertyName As String = Nothing) As T
      SyncLock Me
        Dim tag As AllowNullDictionary(Of String, T) = Nothing
        If _tags IsNot Nothing AndAlso _tags.TryGetValue(GetType(T), tag) Then
          Return tag(propertyName)
        Else
          Return Nothing
        End If
      End SyncLock
    End Function


    ''' <summary>
    ''' Values are separated by their type argument, so SetTag(Of A) and SetTag(Of B) under one name
    ''' do not overwrite each other.
    ''' </summary>
    Public Sub SetTag(Of T)(value As T, Optional propertyName As String = Nothing)
      SyncLock Me
        If _tags Is Nothing Then
          _tags = New Dictionary(Of Type, Object)
        End If
        Dim tag As AllowNullDictionary(Of String, T) = Nothing
        If Not _tags.TryGetValue(GetType(T), tag) Then
          tag = New AllowNullDictionary(Of String, T)
          _tags(GetType(T)) = tag
        End If
        tag(propertyName) = value
      End SyncLock
    End Sub

#End Region 'Tags
  End Class

End Namespace
