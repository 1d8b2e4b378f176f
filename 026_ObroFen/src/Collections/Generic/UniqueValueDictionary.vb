' Implements a generic dictionary on top of a base collection that indexes each entry by its key
' and also by its value. The base class can therefore look an entry up from either side, as the
' Key property does. The two comparers chosen at construction are held here and handed to the base
' through GetKeyComparer and GetValueComparer. Reads and removals of pairs run under the base
' SyncObject lock. A pair counts as present only when its key and its value resolve to the same
' entry.
Namespace Collections.Generic
    Public Class UniqueValueDictionary(Of TKey, TValue)
        Inherits UniqueKeyValuePairCollection(Of TKey, TValue, KeyValuePair(Of TKey, TValue))
        Implements System.Collections.Generic.IDictionary(Of TKey, TValue)


        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(keyComparer As IEqualityComparer(Of TKey))
            Me.New(keyComparer, Nothing)
        End Sub

        Public Sub New(valueComparer As IEqualityComparer(Of TValue))
            Me.New(Nothing, valueComparer)
        End Sub

        ''' <summary>
        ''' Either comparer may be Nothing, which is what the one-comparer overloads pass for the
        ''' other side; the same fields feed the hash and equality helpers used below.
        ''' </summary>
        Public Sub New(keyComparer As IEqualityComparer(Of TKey), valueComparer As IEqualityComparer(Of TValue))
            Me._keyComparer = keyComparer
            Me._valueComparer = valueComparer
        End Sub

        Public Overridable Overloads Sub Add(key As TKey, value As TValue) Implements IDictionary(Of TKey, TValue).Add
            ' Add passes True as the third SetValue argument, while the indexer setter passes
            ' False.
            Me.SetValue(key, value, True)
        End Sub

        ''' <summary>
        ''' Routing the explicit ICollection add through the Overridable Add means a subclass
        ''' override also catches pairs added through the interface.
        ''' </summary>
        Protected Overrides Sub ICollection_Add(item As KeyValuePair(Of TKey, TValue))
            Me.Add(item.Key, item.Value)
        End Sub

        Public Overrides Function Contains(item As KeyValuePair(Of TKey, TValue)) As Boolean
            SyncLock Me.SyncObject
                ' GetEntryIndex returns -1 when no entry has the key; otherwise the stored value
                ' at that index is compared with the value comparer, so (k, 2) is not contained
                ' when k maps to 1.
                Dim entryIndex As Integer = Me.GetEntryIndex(item.Key, GetHashCode(item.Key, Me._keyComparer), -1)

                Return (entryIndex <> -1) AndAlso Equals(item.Value, Me.GetValueAt(entryIndex), Me._valueComparer)
            End SyncLock
        End Function

        Public Function ContainsKey(key As TKey) As Boolean Implements System.Collections.Generic.IDictionary(Of TKey, TValue).ContainsKey
            SyncLock Me.SyncObject
                Return Me.GetEntryIndex(key, GetHashCode(key, Me._keyComparer), -1) <> -1
            End SyncLock
        End Function

        Default Public Overloads Property Item(key As TKey) As TValue Implements IDictionary(Of TKey, TValue).Item
            Get
                Return MyBase.Value(key)
            End Get
            Set(value As TValue)
                Me.SetValue(key, value, False)
            End Set
        End Property

        Private ReadOnly Property IDictionary_Keys As System.Collections.Generic.ICollection(Of TKey) Implements IDictionary(Of TKey, TValue).Keys
            Get
                Return Me.Keys
            End Get
        End Property

        Public Overrides Function Remove(item As KeyValuePair(Of TKey, TValue)) As Boolean
            SyncLock Me.SyncObject
                ' Capacity is read once inside the lock so that the key bucket and the value
                ' bucket are computed with the same modulus.
                Dim currentCapacity As Integer = Me.Capacity

                Dim keyHashCode As Integer = GetHashCode(item.Key, Me._keyComparer)
                ' Masking with Integer.MaxValue clears the sign bit so the bucket is never
                ' negative: a hash of -7 becomes 2147483641, which gives bucket 9 when the
                ' capacity is 16.
                Dim keyBucket As Integer = (keyHashCode And Integer.MaxValue) Mod currentCapacity
                Dim previousKeyEntryIndex As Integer

                Dim keyEntryIndex As Integer = Me.GetEntryIndex(item.Key, keyHashCode, keyBucket, previousKeyEntryIndex)

                If keyEntryIndex = -1 Then
                    Return False
                Else
                    Dim valueHashCode As Integer = GetHashCode(item.Value, Me._valueComparer)
                    Dim valueBucket As Integer = (valueHashCode And Integer.MaxValue) Mod currentCapacity
                    Dim previousValueEntryIndex As Integer

                    ' The value lookup must land on the same entry as the key lookup, so a pair
                    ' whose value belongs to another key is not removed. Both buckets and both
                    ' predecessor indices are then passed to RemoveAt.
                    Return (Me.GetEntryIndex(item.Value, valueHashCode, valueBucket, previousValueEntryIndex) = keyEntryIndex) AndAlso Me.RemoveAt(keyEntryIndex, keyBucket, previousKeyEntryIndex, valueBucket, previousValueEntryIndex)
                End If
            End SyncLock
        End Function

        Private Function IDictionary_Remove(key As TKey) As Boolean Implements System.Collections.Generic.IDictionary(Of TKey, TValue).Remove
            Return Me.RemoveKey(key)
        End Function

        Private Function IDictionary_TryGetValue(key As TKey, ByRef value As TValue) As Boolean Implements System.Collections.Generic.IDictionary(Of TKey, TValue).TryGetValue
            Return Me.TryGetValue(key, value)
        End Function

        Private ReadOnly Property IDictionary_Values As System.Collections.Generic.ICollection(Of TValue) Implements IDictionary(Of TKey, TValue).Values
            Get
                Return Me.Values
            End Get
        End Property

        Protected Overrides Function ConvertToItem(key As TKey, value As TValue) As KeyValuePair(Of TKey, TValue)
            Return New KeyValuePair(Of TKey, TValue)(key, value)
        End Function

        Protected Overrides Function GetKeyComparer() As IEqualityComparer(Of TKey)
            Return Me._keyComparer
        End Function

        Protected Overrides Function GetValueComparer() As IEqualityComparer(Of TValue)
            Return Me._valueComparer
        End Function

        ''' <summary>
        ''' Reverse lookup: the getter finds the key stored for a value, and the setter gives that
        ''' value's entry a new key through SetKey.
        ''' </summary>
        Public Overloads Property Key(currentValue As TValue) As TKey
            Get
                Return MyBase.Key(currentValue)
            End Get
            Set(key As TKey)
                Me.SetKey(currentValue, key)
            End Set
        End Property

        Public Overloads Function TryAdd(key As TKey, value As TValue) As Boolean
            ' Passes this instance's comparers to the base TryAdd overload.
            Return Me.TryAdd(key, value, Me._keyComparer, Me._valueComparer)
        End Function

    End Class

End Namespace
