Imports ObroFen.Interfaces

Namespace Collections.Generic

    ''' <summary>
    ''' A hash dictionary that takes Nothing as a key. Entries stay dense in add order (index 0 to
    ''' Count - 1, see GetValueAt); a derived class may create missing values on read (CreateValue).
    ''' Sealed, it ignores changes.
    ''' </summary>
    <DebuggerDisplay("Count = {Count}")>
    Public Class AllowNullDictionary(Of TKey, TValue)
        Implements IDictionary(Of TKey, TValue), IReadOnlyDictionary(Of TKey, TValue), ISealable

        Private Const NoEntry As Integer = -1

        Private _buckets As Integer()
        Private _hashCodes As Integer()
        Private _next As Integer()
        Private _keys As TKey()
        Private _values As TValue()
        Private _count As Integer
        Private ReadOnly _comparer As IEqualityComparer(Of TKey)
        Private ReadOnly _fnCreateValueCallback As Func(Of TKey, TValue)
        Private _isSealed As Boolean
        Private _unsealKey As Object

        Protected ReadOnly SyncObject As New Object

        ''' <summary>
        ''' Entries keep their add order also after removals (they always do here: removal closes the gap).
        ''' </summary>
        Public Property MaintainAddOrder As Boolean

        Public Sub New()
            Me.New(CType(Nothing, IEqualityComparer(Of TKey)), Nothing)
        End Sub

        Public Sub New(comparer As IEqualityComparer(Of TKey))
            Me.New(comparer, Nothing)
        End Sub

        Public Sub New(fnCreateValueCallback As Func(Of TKey, TValue))
            Me.New(Nothing, fnCreateValueCallback)
        End Sub

        Public Sub New(comparer As IEqualityComparer(Of TKey), fnCreateValueCallback As Func(Of TKey, TValue))
            _comparer = If(comparer, EqualityComparer(Of TKey).Default)
            _fnCreateValueCallback = fnCreateValueCallback
            Resize(7)
        End Sub

#Region "Core"

        Protected ReadOnly Property Capacity As Integer
            Get
                Return _buckets.Length
            End Get
        End Property

        Protected Overloads Function GetHashCode(key As TKey) As Integer
            If key Is Nothing Then Return 0
            Return _comparer.GetHashCode(key) And &H7FFFFFFF
        End Function

        Protected Function GetEntryIndex(key As TKey, hashCode As Integer, targetBucket As Integer) As Integer
            Dim i = _buckets(targetBucket)
            While i <> NoEntry
                If _hashCodes(i) = hashCode AndAlso KeyEquals(_keys(i), key) Then Return i
                i = _next(i)
            End While
            Return NoEntry
        End Function

        Private Function KeyEquals(a As TKey, b As TKey) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
            Return _comparer.Equals(a, b)
        End Function

        Private Function FindEntry(key As TKey) As Integer
            Dim hashCode = GetHashCode(key)
            Return GetEntryIndex(key, hashCode, (hashCode And &H7FFFFFFF) Mod Capacity)
        End Function

        Public Function GetKeyAt(index As Integer) As TKey
            If index < 0 OrElse index >= _count Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Return _keys(index)
        End Function

        Public Function GetValueAt(index As Integer) As TValue
            If index < 0 OrElse index >= _count Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Return _values(index)
        End Function

        Protected Sub SetValueAt(index As Integer, value As TValue)
            _values(index) = value
        End Sub

        ''' <summary>
        ''' Adds a key known to be absent; targetBucket is the bucket of hashCode for the current Capacity.
        ''' </summary>
        Protected Sub AddCore(key As TKey, value As TValue, hashCode As Integer, targetBucket As Integer)
            If _count = _keys.Length Then
                Resize(_keys.Length * 2 + 1)
                targetBucket = (hashCode And &H7FFFFFFF) Mod Capacity
            End If
            Dim i = _count
            _keys(i) = key
            _values(i) = value
            _hashCodes(i) = hashCode
            _next(i) = _buckets(targetBucket)
            _buckets(targetBucket) = i
            _count += 1
        End Sub

        Private Sub Resize(size As Integer)
            ReDim Preserve _keys(size - 1)
            ReDim Preserve _values(size - 1)
            ReDim Preserve _hashCodes(size - 1)
            ReDim _next(size - 1)
            ReDim _buckets(size - 1)
            Rehash()
        End Sub

        Private Sub Rehash()
            For b = 0 To _buckets.Length - 1
                _buckets(b) = NoEntry
            Next
            For i = 0 To _count - 1
                Dim b = (_hashCodes(i) And &H7FFFFFFF) Mod _buckets.Length
                _next(i) = _buckets(b)
                _buckets(b) = i
            Next
        End Sub

        Private Sub RemoveAt(index As Integer)
            _count -= 1
            If index < _count Then
                Array.Copy(_keys, index + 1, _keys, index, _count - index)
                Array.Copy(_values, index + 1, _values, index, _count - index)
                Array.Copy(_hashCodes, index + 1, _hashCodes, index, _count - index)
            End If
            _keys(_count) = Nothing
            _values(_count) = Nothing
            Rehash()
        End Sub

        ''' <summary>
        ''' Makes the value of a missing key read through the indexer (only where CreateValueSupported).
        ''' </summary>
        Protected Overridable Function CreateValue(key As TKey) As TValue
            Return _fnCreateValueCallback(key)
        End Function

        Protected Overridable ReadOnly Property CreateValueSupported As Boolean
            Get
                Return _fnCreateValueCallback IsNot Nothing
            End Get
        End Property

#End Region

#Region "IDictionary"

        ''' <summary>
        ''' Reading a missing key creates, stores and returns its value where CreateValueSupported;
        ''' else it gives the default of TValue. Writing to a sealed dictionary is ignored.
        ''' </summary>
        Default Public Overridable Property Item(key As TKey) As TValue Implements IDictionary(Of TKey, TValue).Item
            Get
                SyncLock SyncObject
                    Dim hashCode = GetHashCode(key)
                    Dim targetBucket = (hashCode And &H7FFFFFFF) Mod Capacity
                    Dim ei = GetEntryIndex(key, hashCode, targetBucket)
                    If ei <> NoEntry Then Return _values(ei)
                    If Not _isSealed AndAlso CreateValueSupported Then
                        Dim value = CreateValue(key)
                        AddCore(key, value, hashCode, targetBucket)
                        Return value
                    End If
                    Return Nothing
                End SyncLock
            End Get
            Set(value As TValue)
                SyncLock SyncObject
                    If _isSealed Then Return
                    Dim hashCode = GetHashCode(key)
                    Dim targetBucket = (hashCode And &H7FFFFFFF) Mod Capacity
                    Dim ei = GetEntryIndex(key, hashCode, targetBucket)
                    If ei = NoEntry Then
                        AddCore(key, value, hashCode, targetBucket)
                    Else
                        _values(ei) = value
                    End If
                End SyncLock
            End Set
        End Property

        Private ReadOnly Property IReadOnlyDictionary_Item(key As TKey) As TValue Implements IReadOnlyDictionary(Of TKey, TValue).Item
            Get
                Return Item(key)
            End Get
        End Property

        Public ReadOnly Property Keys As ICollection(Of TKey) Implements IDictionary(Of TKey, TValue).Keys
            Get
                SyncLock SyncObject
                    Dim result(_count - 1) As TKey
                    Array.Copy(_keys, result, _count)
                    Return result
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property Values As ICollection(Of TValue) Implements IDictionary(Of TKey, TValue).Values
            Get
                SyncLock SyncObject
                    Dim result(_count - 1) As TValue
                    Array.Copy(_values, result, _count)
                    Return result
                End SyncLock
            End Get
        End Property

        Private ReadOnly Property IReadOnlyDictionary_Keys As IEnumerable(Of TKey) Implements IReadOnlyDictionary(Of TKey, TValue).Keys
            Get
                Return Keys
            End Get
        End Property

        Private ReadOnly Property IReadOnlyDictionary_Values As IEnumerable(Of TValue) Implements IReadOnlyDictionary(Of TKey, TValue).Values
            Get
                Return Values
            End Get
        End Property

        Public Overridable ReadOnly Property Count As Integer Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Count, IReadOnlyCollection(Of KeyValuePair(Of TKey, TValue)).Count
            Get
                Return _count
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).IsReadOnly
            Get
                Return _isSealed
            End Get
        End Property

        ''' <summary>
        ''' Throws ArgumentException for a key already there; ignored when sealed.
        ''' </summary>
        Public Overridable Sub Add(key As TKey, value As TValue) Implements IDictionary(Of TKey, TValue).Add
            SyncLock SyncObject
                If _isSealed Then Return
                Dim hashCode = GetHashCode(key)
                Dim targetBucket = (hashCode And &H7FFFFFFF) Mod Capacity
                If GetEntryIndex(key, hashCode, targetBucket) <> NoEntry Then Throw New ArgumentException("An item with the same key has already been added.")
                AddCore(key, value, hashCode, targetBucket)
            End SyncLock
        End Sub

        Private Sub ICollection_Add(item As KeyValuePair(Of TKey, TValue)) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Add
            Add(item.Key, item.Value)
        End Sub

        Public Overridable Sub Clear() Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Clear
            SyncLock SyncObject
                If _isSealed Then Return
                Array.Clear(_keys, 0, _count)
                Array.Clear(_values, 0, _count)
                _count = 0
                Rehash()
            End SyncLock
        End Sub

        Public Function Contains(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Contains
            SyncLock SyncObject
                Dim ei = FindEntry(item.Key)
                Return ei <> NoEntry AndAlso EqualityComparer(Of TValue).Default.Equals(_values(ei), item.Value)
            End SyncLock
        End Function

        Public Overridable Function ContainsKey(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).ContainsKey, IReadOnlyDictionary(Of TKey, TValue).ContainsKey
            SyncLock SyncObject
                Return FindEntry(key) <> NoEntry
            End SyncLock
        End Function

        Public Sub CopyTo(array() As KeyValuePair(Of TKey, TValue), arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).CopyTo
            SyncLock SyncObject
                For i = 0 To _count - 1
                    array(arrayIndex + i) = New KeyValuePair(Of TKey, TValue)(_keys(i), _values(i))
                Next
            End SyncLock
        End Sub

        ''' <summary>
        ''' Removes the pair only where key and value both match.
        ''' </summary>
        Public Overridable Function Remove(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Remove
            SyncLock SyncObject
                If _isSealed Then Return False
                Dim ei = FindEntry(item.Key)
                If ei = NoEntry OrElse Not EqualityComparer(Of TValue).Default.Equals(_values(ei), item.Value) Then Return False
                RemoveAt(ei)
                Return True
            End SyncLock
        End Function

        Public Overridable Function Remove(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).Remove
            SyncLock SyncObject
                If _isSealed Then Return False
                Dim ei = FindEntry(key)
                If ei = NoEntry Then Return False
                RemoveAt(ei)
                Return True
            End SyncLock
        End Function

        ''' <summary>
        ''' removed (value holds what was removed), valueIsValid (found but sealed: value holds it) or unknown (absent).
        ''' </summary>
        Public Function TryRemove(key As TKey, ByRef value As TValue) As Common.Enums.enumTryRemoveResult
            SyncLock SyncObject
                Dim ei = FindEntry(key)
                If ei = NoEntry Then
                    value = Nothing
                    Return Common.Enums.enumTryRemoveResult.unknown
                End If
                value = _values(ei)
                If _isSealed Then Return Common.Enums.enumTryRemoveResult.valueIsValid
                RemoveAt(ei)
                Return Common.Enums.enumTryRemoveResult.removed
            End SyncLock
        End Function

        ''' <summary>
        ''' Gets the value of key, creating and storing it (created = True) where it is missing and
        ''' CreateValueSupported. False where it is missing and can't be created.
        ''' </summary>
        Public Function TryGetOrCreateItem(key As TKey, ByRef value As TValue, ByRef created As Boolean) As Boolean
            SyncLock SyncObject
                created = False
                Dim hashCode = GetHashCode(key)
                Dim targetBucket = (hashCode And &H7FFFFFFF) Mod Capacity
                Dim ei = GetEntryIndex(key, hashCode, targetBucket)
                If ei <> NoEntry Then
                    value = _values(ei)
                    Return True
                End If
                If _isSealed OrElse Not CreateValueSupported Then
                    value = Nothing
                    Return False
                End If
                value = CreateValue(key)
                AddCore(key, value, hashCode, targetBucket)
                created = True
                Return True
            End SyncLock
        End Function

        ''' <summary>
        ''' Never creates a value.
        ''' </summary>
        Public Overridable Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean Implements IDictionary(Of TKey, TValue).TryGetValue, IReadOnlyDictionary(Of TKey, TValue).TryGetValue
            SyncLock SyncObject
                Dim ei = FindEntry(key)
                If ei = NoEntry Then
                    value = Nothing
                    Return False
                End If
                value = _values(ei)
                Return True
            End SyncLock
        End Function

        Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of TKey, TValue)) Implements IEnumerable(Of KeyValuePair(Of TKey, TValue)).GetEnumerator
            Dim result(_count - 1) As KeyValuePair(Of TKey, TValue)
            CopyTo(result, 0)
            Return DirectCast(result, IEnumerable(Of KeyValuePair(Of TKey, TValue))).GetEnumerator()
        End Function

        Protected Overridable Function IEnumerator_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

#End Region

#Region "ISealable"

        Public ReadOnly Property IsSealed As Boolean Implements ISealable.IsSealed
            Get
                Return _isSealed
            End Get
        End Property

        Public ReadOnly Property CanUnseal As Boolean Implements ISealable.CanUnseal
            Get
                Return _isSealed AndAlso _unsealKey IsNot Nothing
            End Get
        End Property

        Public Overridable Sub Seal() Implements ISealable.Seal
            _isSealed = True
        End Sub

        Public Overridable Sub Seal(unsealKey As Object) Implements ISealable.Seal
            _isSealed = True
            _unsealKey = unsealKey
        End Sub

        ''' <summary>
        ''' Unseals only with the key given to Seal; another key is ignored.
        ''' </summary>
        Public Overridable Sub Unseal(key As Object) Implements ISealable.Unseal
            If _unsealKey IsNot Nothing AndAlso _unsealKey.Equals(key) Then
                _isSealed = False
                _unsealKey = Nothing
            End If
        End Sub

#End Region

    End Class

End Namespace
