' Records one object used as a SyncLock target: the methods that lock on it, an optional name, a
' declaring type, and a weak reference to the object itself. It also stores links to other lock
' objects in a three-level map keyed by the other object's hash code, then by the first and last
' method of a call stack. Only the shortest stack is kept for each first/last pair. The
' ConnectedWith property turns those hash keys back into SyncLockInfo instances through
' SyncLockChecker.SyncLockInfo. Connection data is guarded by locking _connectedWith, while the
' method set, name and type are guarded by locking _syncLockMethods.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

Public Class SyncLockInfo
    ''' <summary>
    ''' Each first/last method pair under an object hash holds exactly one call stack, so the number
    ''' of stacks per linked object equals the number of distinct pairs.
    ''' </summary>
    Private ReadOnly _connectedWith As Dictionary(Of Integer, Dictionary(Of MethodBase, Dictionary(Of MethodBase, List(Of MethodBase)))) = New Dictionary(Of Integer, Dictionary(Of MethodBase, Dictionary(Of MethodBase, List(Of MethodBase)))) 'syncObjectHash,exitingMB->initialMB->List(Of CallStack)
    Private _declaringType As Type
    Private _syncLockMethods As HashSet(Of MethodBase) = New HashSet(Of MethodBase)
    Private ReadOnly _syncObject As WeakReference ' used weak reference for making au auto garbage collection possible
    ''' <summary>
    ''' The hash is kept apart from the weak reference so it stays usable as a lookup key after the
    ''' object has been collected.
    ''' </summary>
    Public ReadOnly SyncObjectHashCode As Integer ' do not change to property
    Private _syncObjectName As String ' can be empty string
    Public Sub New(ByVal mb As MethodBase, ByVal syncObject As Object, ByVal syncObjectName As String, ByVal declaringType As Type)
        _declaringType = declaringType
        _syncLockMethods.Add(mb)
        _syncObject = New WeakReference(syncObject) ' used weak reference for making au auto garbage collection possible
        ' The hash is read here while the object is still strongly held by the caller.
        SyncObjectHashCode = syncObject.GetHashCode
        _syncObjectName = syncObjectName
    End Sub

    ''' <summary>
    ''' returns true if the connection is not registered yet (in this case add it)
    ''' returns false if the connection is already in the collection (in this case do not add it)
    ''' </summary>
    Public Function AddConnection(connection As SyncLockInfo, ByVal callStack As List(Of MethodBase)) As Boolean
        Dim syncObjHash = connection.SyncObjectHashCode
        ' The callStack must hold at least one element, because an empty list makes both indexers
        ' throw. With a single element, the first and last method are the same entry.
        Dim firstMethod = callStack(0) ' first MethodBase in the call Stack register as the entering method
        Dim lastMethod = callStack(callStack.Count - 1) ' last MethodBase in the call Stack register as the exiting method
        SyncLock _connectedWith
            Dim firstCollection As Dictionary(Of MethodBase, Dictionary(Of MethodBase, List(Of MethodBase)))
            If _connectedWith.ContainsKey(syncObjHash) Then
                firstCollection = _connectedWith(syncObjHash)
            Else
                firstCollection = New Dictionary(Of MethodBase, Dictionary(Of MethodBase, List(Of MethodBase)))
                _connectedWith.Add(syncObjHash, firstCollection)
            End If
            Dim secondCollection As Dictionary(Of MethodBase, List(Of MethodBase))
            If firstCollection.ContainsKey(firstMethod) Then
                secondCollection = firstCollection(firstMethod)
            Else
                secondCollection = New Dictionary(Of MethodBase, List(Of MethodBase))
                firstCollection.Add(firstMethod, secondCollection)
            End If
            ' A new first/last pair is stored and reported as new. For an existing pair, a stored
            ' stack of 5 replaced by an incoming stack of 3 returns True, while an incoming stack
            ' of 5 or 7 leaves the stored one and returns False.
            If Not secondCollection.ContainsKey(lastMethod) Then
                secondCollection.Add(lastMethod, callStack)
                Return True
            Else
                Dim storedCallStack = secondCollection(lastMethod)
                If storedCallStack.Count > callStack.Count Then
                    ' The caller's list instance itself is stored, not a copy, so later changes to
                    ' that list show up here.
                    secondCollection(lastMethod) = callStack
                    Return True
                Else
                    Return False
                End If
            End If
        End SyncLock
    End Function

    ''' <summary>
    ''' Returns a snapshot array taken under the lock, so callers can enumerate it while connections
    ''' keep being added.
    ''' </summary>
    Public ReadOnly Property ConnectedWith() As KeyValuePair(Of SyncLockInfo, List(Of MethodBase()))()
        Get
            SyncLock _connectedWith
                Dim result = New List(Of KeyValuePair(Of SyncLockInfo, List(Of MethodBase())))
                For Each kvp In _connectedWith
                    ' A hash that the checker cannot resolve is skipped, so the result can have
                    ' fewer entries than _connectedWith.
                    Dim sli = SyncLockChecker.SyncLockInfo(kvp.Key)
                    If sli IsNot Nothing Then
                        Dim exitingCallStackList As New List(Of MethodBase())
                        For Each firstMethodEntry In kvp.Value
                            For Each lastMethodEntry In firstMethodEntry.Value
                                ' ToArray hands out a copy, so callers cannot alter the stored
                                ' stacks.
                                exitingCallStackList.Add(lastMethodEntry.Value.ToArray)
                            Next
                        Next
                        result.Add(New KeyValuePair(Of SyncLockInfo, List(Of MethodBase()))(sli, exitingCallStackList))
                    End If
                Next
                Return result.ToArray
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty list when no link to sli's hash exists.
    ''' </summary>
    Public ReadOnly Property ConnectedWith(ByVal sli As SyncLockInfo) As List(Of MethodBase())
        Get
            SyncLock _connectedWith
                Dim result = New List(Of MethodBase())
                Dim key = sli.SyncObjectHashCode
                If _connectedWith.ContainsKey(key) Then
                    Dim firstCollection = _connectedWith(key)
                    For Each firstMethodEntry In firstCollection
                        For Each lastMethodEntry In firstMethodEntry.Value
                            result.Add(lastMethodEntry.Value.ToArray)
                        Next
                    Next
                End If
                Return result
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' the mb param MUST be a valid syncLock Method
    ''' </summary>
    ''' <param name="mb"></param>
    ''' <returns>true, if the mb param is a valid syncLock Method</returns>
    Public Function Contains(mb As MethodBase) As Boolean
        SyncLock _syncLockMethods
            Return _syncLockMethods.Contains(mb)
        End SyncLock
    End Function

    Public ReadOnly Property DeclaringType As Type
        Get
            Return _declaringType
        End Get
    End Property

    Public Function IsConnectedWith(sli As SyncLockInfo) As Boolean
        SyncLock _connectedWith
            ' The match is by hash code only, so two distinct objects with equal hash codes count
            ' as the same link.
            Return _connectedWith.ContainsKey(sli.SyncObjectHashCode)
        End SyncLock
    End Function

    Public ReadOnly Property SyncLockMethods() As MethodBase()
        Get
            SyncLock _syncLockMethods
                Return _syncLockMethods.ToArray
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property SyncObject As Object
        Get
            ' Returns Nothing once the lock object has been garbage collected.
            Return _syncObject.Target
        End Get
    End Property

    Public ReadOnly Property SyncObjectName As String
        Get
            Return _syncObjectName
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim result As New List(Of String)
        ' An empty or missing name or type prints as "notSet" instead of failing.
        result.Add("Name: " & If(String.IsNullOrEmpty(_syncObjectName), "notSet", _syncObjectName))
        result.Add("DeclaringType: " & If(_declaringType Is Nothing, "notSet", _declaringType.Name))
        SyncLock _syncLockMethods
            result.Add("Calls:")
            result.Add(String.Join(", " & vbNewLine, _syncLockMethods.Select(Function(mb) "   " & mb.DeclaringType.Name & "." & mb.Name)))
        End SyncLock
        Return String.Join(" " & vbNewLine, result)
    End Function

    ''' <summary>
    ''' A repeated method is ignored by the HashSet. The name and type are filled only while still
    ''' unset, so the first non-empty value supplied wins.
    ''' </summary>
    Public Sub Update(ByVal mb As MethodBase, ByVal syncObjectName As String, ByVal declaringType As Type)
        SyncLock _syncLockMethods
            _syncLockMethods.Add(mb)
            If String.IsNullOrEmpty(_syncObjectName) Then
                _syncObjectName = syncObjectName
            End If
            If _declaringType Is Nothing Then
                _declaringType = declaringType
            End If
        End SyncLock
    End Sub

End Class
