Namespace Collections.Generic

    ''' <summary>
    ''' A one-to-one dictionary: each key has one value and each value one key, so it is looked up
    ''' both ways (ContainsValue, GetKey). Entries keep their add order (Value(index)). Nothing is a
    ''' valid key; a missing key reads as the default of TValue.
    ''' </summary>
    <DebuggerDisplay("Count = {Count}")>
    Public Class PeerToPeerDictionary(Of TKey, TValue)
        Implements IDictionary(Of TKey, TValue), IReadOnlyDictionary(Of TKey, TValue)

        Private ReadOnly _forward As AllowNullDictionary(Of TKey, TValue)
        Private ReadOnly _backward As AllowNullDictionary(Of TValue, TKey)
        Protected ReadOnly _syncObject As New Object

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(keyComparer As IEqualityComparer(Of TKey))
            _forward = New AllowNullDictionary(Of TKey, TValue)(keyComparer) With {.MaintainAddOrder = True}
            _backward = New AllowNullDictionary(Of TValue, TKey)()
        End Sub

        ''' <summary>
        ''' A one-way dictionary (key to value) whose reads of a missing key give Nothing.
        ''' </summary>
        Public Class fw
            Inherits AllowNullDictionary(Of TKey, TValue)

            Public Sub New()
                MyBase.New()
            End Sub

            Public Sub New(keyComparer As IEqualityComparer(Of TKey))
                MyBase.New(keyComparer)
            End Sub

            Public Function RemoveKey(key As TKey) As Boolean
                Return Remove(key)
            End Function
        End Class

        ''' <summary>
        ''' Adds the pair; False where the key or the value is already there.
        ''' </summary>
        Protected Overridable Function AddCore(key As TKey, value As TValue) As Boolean
            SyncLock _syncObject
                If _forward.ContainsKey(key) OrElse _backward.ContainsKey(value) Then Return False
                _forward.Add(key, value)
                _backward.Add(value, key)
                Return True
            End SyncLock
        End Function

        Protected Overridable Function RemoveKeyCore(key As TKey) As Boolean
            SyncLock _syncObject
                Dim value As TValue = Nothing
                If Not _forward.TryGetValue(key, value) Then Return False
                _forward.Remove(key)
                _backward.Remove(value)
                Return True
            End SyncLock
        End Function

        ''' <summary>
        ''' Throws ArgumentException where the key or the value is already there.
        ''' </summary>
        Public Overridable Sub Add(key As TKey, value As TValue) Implements IDictionary(Of TKey, TValue).Add
            If Not AddCore(key, value) Then Throw New ArgumentException("The key or the value has already been added.")
        End Sub

        Private Sub ICollection_Add(item As KeyValuePair(Of TKey, TValue)) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Add
            Add(item.Key, item.Value)
        End Sub

        Public Function RemoveKey(key As TKey) As Boolean
            Return RemoveKeyCore(key)
        End Function

        Public Function RemoveValue(value As TValue) As Boolean
            Dim key As TKey = Nothing
            Return _backward.TryGetValue(value, key) AndAlso RemoveKeyCore(key)
        End Function

        Public Overridable Function Remove(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).Remove
            Return RemoveKeyCore(key)
        End Function

        Public Overridable Function Remove(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Remove
            Return Contains(item) AndAlso RemoveKeyCore(item.Key)
        End Function

        Public Overridable Sub Clear() Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Clear
            SyncLock _syncObject
                _forward.Clear()
                _backward.Clear()
            End SyncLock
        End Sub

        Public Function Contains(item As KeyValuePair(Of TKey, TValue)) As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).Contains
            Return DirectCast(_forward, ICollection(Of KeyValuePair(Of TKey, TValue))).Contains(item)
        End Function

        Public Overridable Function ContainsKey(key As TKey) As Boolean Implements IDictionary(Of TKey, TValue).ContainsKey, IReadOnlyDictionary(Of TKey, TValue).ContainsKey
            Return _forward.ContainsKey(key)
        End Function

        Public Function ContainsValue(value As TValue) As Boolean
            Return _backward.ContainsKey(value)
        End Function

        Public Function GetKey(value As TValue) As TKey
            Return _backward(value)
        End Function

        Public Function TryGetKey(value As TValue, ByRef key As TKey) As Boolean
            Return _backward.TryGetValue(value, key)
        End Function

        Public Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean Implements IDictionary(Of TKey, TValue).TryGetValue, IReadOnlyDictionary(Of TKey, TValue).TryGetValue
            Return _forward.TryGetValue(key, value)
        End Function

        ''' <summary>
        ''' Setting replaces the pair of the key (a value held by another key is moved to this one).
        ''' </summary>
        Default Public Overridable Property Item(key As TKey) As TValue Implements IDictionary(Of TKey, TValue).Item
            Get
                Return _forward(key)
            End Get
            Set(value As TValue)
                SyncLock _syncObject
                    RemoveKeyCore(key)
                    RemoveValue(value)
                    AddCore(key, value)
                End SyncLock
            End Set
        End Property

        Private ReadOnly Property IReadOnlyDictionary_Item(key As TKey) As TValue Implements IReadOnlyDictionary(Of TKey, TValue).Item
            Get
                Return Item(key)
            End Get
        End Property

        ''' <summary>
        ''' The value at index in add order.
        ''' </summary>
        Public Function Value(index As Integer) As TValue
            Return _forward.GetValueAt(index)
        End Function

        ''' <summary>
        ''' The value under key; Nothing where the key is absent.
        ''' </summary>
        Public Function Value(key As TKey) As TValue
            Dim result As TValue = Nothing
            TryGetValue(key, result)
            Return result
        End Function

        Public Function Key(index As Integer) As TKey
            Return _forward.GetKeyAt(index)
        End Function

        Public ReadOnly Property FirstValue As TValue
            Get
                SyncLock _syncObject
                    Return If(_forward.Count = 0, Nothing, _forward.GetValueAt(0))
                End SyncLock
            End Get
        End Property

        Public Overridable ReadOnly Property Keys As ICollection(Of TKey) Implements IDictionary(Of TKey, TValue).Keys
            Get
                Return _forward.Keys
            End Get
        End Property

        Public Overridable ReadOnly Property Values As ICollection(Of TValue) Implements IDictionary(Of TKey, TValue).Values
            Get
                Return _forward.Values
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
                Return _forward.Count
            End Get
        End Property

        Public Overridable ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of KeyValuePair(Of TKey, TValue)).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public Sub CopyTo(array() As KeyValuePair(Of TKey, TValue), arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of TKey, TValue)).CopyTo
            _forward.CopyTo(array, arrayIndex)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of TKey, TValue)) Implements IEnumerable(Of KeyValuePair(Of TKey, TValue)).GetEnumerator
            Return _forward.GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ''' <summary>
        ''' A list of values that each carry their key (the key selector gives it), kept in add order
        ''' and looked up by key or by value.
        ''' </summary>
        Public Class PeerToPeerMappedList
            Inherits PeerToPeerDictionary(Of TKey, TValue)

            Private ReadOnly _keySelector As Func(Of TValue, TKey)

            Public Sub New(keySelector As Func(Of TValue, TKey))
                Me.New(keySelector, Nothing)
            End Sub

            Public Sub New(keySelector As Func(Of TValue, TKey), keyComparer As IEqualityComparer(Of TKey))
                MyBase.New(keyComparer)
                _keySelector = keySelector
            End Sub

            ''' <summary>
            ''' Adds the value under the key its selector gives; False where the key is taken.
            ''' </summary>
            Public Overloads Function Add(value As TValue) As Boolean
                Return AddCore(_keySelector(value), value)
            End Function

            Public Overloads Function Contains(value As TValue) As Boolean
                Return ContainsValue(value)
            End Function

            Public Overloads Function Remove(value As TValue) As Boolean
                Return RemoveValue(value)
            End Function

        End Class

    End Class

End Namespace
