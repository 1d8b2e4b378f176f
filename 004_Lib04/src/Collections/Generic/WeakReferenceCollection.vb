' Tracks objects through weak references without keeping them alive, handing out one WeakReference
' per distinct object so that callers share it. References are bucketed by the target's hash code
' and matched by object identity. A reverse map records each reference's bucket, and a cache holds
' the most recently matched reference. Lookups prune references whose targets have been collected,
' and every member locks on one shared object.
Imports Lib04.Common.Generic

Namespace Collections.Generic

  Public Class WeakReferenceCollection(Of T)
    Private _mapHashCodeToList As New Dictionary(Of Integer, List(Of WeakReference(Of T)))
    Private _mapWRToHashCode As New Dictionary(Of WeakReference(Of T), Integer)
    Private _lastReference As WeakReference(Of T)
    Private _syncObject As New Object 'Used for thread safety

    'Constructor
    Shared Sub New()
      'Primitive types are not supported
      If GetType(T).IsPrimitive Then
        ' Checked once per closed type; callers see the exception wrapped in a
        ' TypeInitializationException on first use of the type.
        Throw New Exception(String.Format(My.Resources._Common.UnexpectedGenericType, "WeakReferenceCollection", "T", GetType(T).FullName))
      End If
    End Sub

    Public Function Contains(ByVal target As T) As Boolean
      SyncLock _syncObject
        ' The cached last reference answers repeated queries without any hashing.
        Contains = EqualsLastReference(target)
        'If the value is not found in the LastReference, then search for it
        If target IsNot Nothing AndAlso Not Contains Then
          Dim hash As Integer = target.GetHashCode
          If _mapHashCodeToList.ContainsKey(hash) Then
            Dim list = _mapHashCodeToList(hash)
            ' IndexOf may remove dead references, so the bucket can end up empty and is dropped
            ' here.
            Contains = IndexOf(list, target) >= 0
            'Check for empty lists
            If list.Count = 0 Then _mapHashCodeToList.Remove(hash)
          End If
        End If
      End SyncLock
    End Function

    ''' <summary>
    ''' Returns the existing reference for this exact object, or registers a new one, and makes it
    ''' the cached last reference. The target's hash code must not change while it is stored, or
    ''' later lookups search the wrong bucket.
    ''' </summary>
    Public Function GetReference(ByVal target As T) As WeakReference(Of T)
      SyncLock _syncObject
        'If _lastReference does not contain target
        If Not EqualsLastReference(target) Then
          'Reset _lastReference
          _lastReference = Nothing
          If target IsNot Nothing Then
            Dim list As List(Of WeakReference(Of T))
            Dim hash As Integer = target.GetHashCode
            If _mapHashCodeToList.ContainsKey(hash) Then
              list = _mapHashCodeToList(hash)
            Else
              'Create a new list and register it
              list = New List(Of WeakReference(Of T))
              _mapHashCodeToList.Add(hash, list)
            End If
            Dim index As Integer = IndexOf(list, target)
            'If it's the first time the weak reference has been added
            If index < 0 Then
              _lastReference = New WeakReference(Of T)(target)
              _mapWRToHashCode.Add(_lastReference, hash)
              list.Add(_lastReference)
            Else
              _lastReference = list(index)
            End If
          End If
        End If
        Return _lastReference
      End SyncLock
    End Function

    Public Function GetReferences() As List(Of WeakReference(Of T))
      SyncLock _syncObject
        GetReferences = New List(Of WeakReference(Of T))
        ' A snapshot copy taken under the lock; references in it may already have lost their
        ' targets.
        GetReferences.AddRange(_mapWRToHashCode.Keys)
      End SyncLock
    End Function

    ''' <summary>
    ''' Removes a reference from both maps and from the cache; a reference this collection does not
    ''' hold is ignored.
    ''' </summary>
    Public Sub RemoveReference(ByVal ref As WeakReference(Of T))
      SyncLock _syncObject
        If _mapWRToHashCode.ContainsKey(ref) Then
          Dim hash = _mapWRToHashCode(ref)
          _mapWRToHashCode.Remove(ref)
          If _mapHashCodeToList.ContainsKey(hash) Then
            Dim list As List(Of WeakReference(Of T)) = _mapHashCodeToList(hash)
            list.Remove(ref)
            If list.Count = 0 Then _mapHashCodeToList.Remove(hash)
            If ref Is _lastReference Then _lastReference = Nothing
          End If
        End If
      End SyncLock
    End Sub

    Public Sub RemoveReference(ByVal target As T)
      SyncLock _syncObject
        If target IsNot Nothing Then
          Dim hash As Integer = target.GetHashCode
          If _mapHashCodeToList.ContainsKey(hash) Then
            Dim list As List(Of WeakReference(Of T)) = _mapHashCodeToList(hash)
            Dim index As Integer = IndexOf(list, target)
            If index >= 0 Then
              _mapWRToHashCode.Remove(list(index))
              list.RemoveAt(index)
              If list.Count = 0 Then _mapHashCodeToList.Remove(hash)
            End If
          End If
          ' Checked after the bucket search, because IndexOf sets the cache to the matched
          ' reference, which then has to be cleared.
          If EqualsLastReference(target) Then _lastReference = Nothing
        End If
      End SyncLock
    End Sub

    ''' <summary>
    ''' Scans from the end so that RemoveAt does not shift indexes still to be visited. Dead
    ''' references met on the way are removed from both the bucket and the reverse map, and a match
    ''' becomes the cached last reference. Returns -1 when no live reference targets this exact
    ''' object.
    ''' </summary>
    Private Function IndexOf(ByVal list As List(Of WeakReference(Of T)), ByVal target As T) As Integer
      ' Taking the lock again from a caller that already holds it works, because Monitor locks are
      ' re-entrant for the same thread.
      SyncLock _syncObject
        For i As Integer = list.Count - 1 To 0 Step -1
          If CObj(list(i).Target) Is CObj(target) Then
            _lastReference = list(i)
            Return i
          ElseIf list(i).Target Is Nothing Then
            _mapWRToHashCode.Remove(list(i))
            list.RemoveAt(i)
          End If
        Next
      End SyncLock
      Return -1
    End Function

    Private Function EqualsLastReference(ByVal target As T) As Boolean
      SyncLock _syncObject
        ' CObj turns the test into one of object identity, which Is cannot do directly on an
        ' unconstrained T.
        Return _lastReference IsNot Nothing AndAlso CObj(_lastReference.Target) Is CObj(target)
      End SyncLock
    End Function

  End Class

End Namespace
