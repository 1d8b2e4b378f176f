Option Explicit On
Option Strict On

Imports ObroFen.Interfaces

Namespace Collections.Generic
    ''' <summary>
    ''' Keeps two mirrored maps: a key lists a value in _keyToValues exactly when that value lists
    ''' the key in _valueToKeys. Every method that changes one map changes the other under the same
    ''' lock, so other threads never see the two maps disagree.
    ''' </summary>
    Public Class ManyToManyDictionary(Of TKey, TValue)
        Implements ISealable

#Region "Private Members"

        ''' <summary>A value which determines whether or not this collection is in a sealed mode.</summary>
        Private _isSealed As Boolean = False

        ''' <summary>Contains the key which was passed to the last call to the Seal() method.</summary>
        Protected _unsealKey As Object = Nothing

        ''' <summary>
        ''' The factory gives a missing key an empty set, so Add can call Item(key).Add on a first
        ''' pair without checking for the entry first.
        ''' </summary>
        Private _keyToValues As New AllowNullDictionary(Of TKey, HashSet(Of TValue))(Function(key As TKey) New HashSet(Of TValue))
        Private _valueToKeys As New AllowNullDictionary(Of TValue, HashSet(Of TKey))(Function(key As TValue) New HashSet(Of TKey))

        ''' <summary>The object used to sync this collection for read / write.</summary>
        ''' <remarks>This member is declared as Protected because it should be accessibe for the derived classes for locking and executing
        ''' multistep operations on this collection in a syncronized way.</remarks>
        Protected _syncObject As Object = New Object

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Only true after Seal(unsealKey) with a key that is not Nothing. The parameterless Seal
        ''' stores no key, so that seal cannot be undone through Unseal.
        ''' </summary>
        Public Overridable ReadOnly Property CanUnseal As Boolean Implements ISealable.CanUnseal
            Get
                Return _unsealKey IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property IsSealed As Boolean Implements ISealable.IsSealed
            Get
                Return _isSealed
            End Get
        End Property

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Seals this collection so it can't be modified anymore.
        ''' </summary>
        Public Overridable Sub Seal() Implements ISealable.Seal
            SyncLock _syncObject
                ' A Seal call on an already sealed collection does nothing, so the key from the
                ' first call stays the only one that unseals it.
                If Not _isSealed Then
                    _isSealed = True

                    'Inner collections
                    _keyToValues.Seal()
                    _valueToKeys.Seal()
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Seals this collection so it can't be modified anymore. This collection remains sealed until Unseal() method
        ''' is called with the key which was passed to the Seal() method (a kind of recursion key implementation).
        ''' </summary>
        ''' <param name="unsealKey">A key which must be passed to the Unseal() method to unlock this collection.</param>
        Public Overridable Sub Seal(ByVal unsealKey As Object) Implements ISealable.Seal
            SyncLock _syncObject
                If Not _isSealed Then
                    _isSealed = True
                    ' Passing Nothing stores no key, which makes this seal as permanent as Seal().
                    ' The inner dictionaries get the same key so Unseal can release them together
                    ' with this flag.
                    _unsealKey = unsealKey

                    'Inner collections
                    _keyToValues.Seal(unsealKey)
                    _valueToKeys.Seal(unsealKey)
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Unseal the collection completely if a key is passed which was used to seal the collection.
        ''' </summary>
        ''' <param name="key">A key to unseal the collection which was passed to a previous call to the Seal() method.</param>
        Public Overridable Sub Unseal(ByVal key As Object) Implements ISealable.Unseal
            SyncLock _syncObject
                ' The key is matched with Equals on the stored key. A wrong key or Nothing is
                ' ignored without error, and the collection stays sealed.
                If _unsealKey IsNot Nothing AndAlso _unsealKey.Equals(key) Then
                    _isSealed = False
                    _unsealKey = Nothing

                    'Inner collections
                    _keyToValues.Unseal(key)
                    _valueToKeys.Unseal(key)
                End If
            End SyncLock
        End Sub

        ''' <summary>Adds an item to the ManyToManyDictionary.</summary>
        ''' <param name="key">The key of the element to add.</param>
        ''' <param name="value">The value of the element to add. This value can be Nothing.</param>
        Public Overridable Sub Add(key As TKey, value As TValue)
            SyncLock _syncObject
                _keyToValues.Item(key).Add(value)
                _valueToKeys.Item(value).Add(key)
            End SyncLock
        End Sub

        ''' <summary>Removes all items from the ManyToManyDictionary.</summary>
        Public Sub Clear()
            SyncLock _syncObject
                _keyToValues.Clear()
                _valueToKeys.Clear()
            End SyncLock
        End Sub

        ''' <summary>Gets whether the ManyToManyDictionary contains the specified element where value can be Nothing.</summary>
        ''' <param name="key">The key of the element to check for.</param>
        ''' <param name="item">The value of the element to check for. This value can be Nothing.</param>
        Public ReadOnly Property Contains(ByVal key As TKey, item As TValue) As Boolean
            Get
                Dim list As HashSet(Of TValue) = Nothing

                SyncLock _syncObject
                    ' TryGetValue is used instead of the indexer so checking for an absent key
                    ' does not add an entry.
                    Return _keyToValues.TryGetValue(key, list) AndAlso list.Contains(item)
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets whether the ManyToManyDictionary contains the specified key.</summary>
        Public ReadOnly Property ContainsKey(key As TKey) As Boolean
            Get
                SyncLock _syncObject
                    Return _keyToValues.ContainsKey(key)
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets whether the ManyToManyDictionary contains the specified item as a value.</summary>
        Public ReadOnly Property ContainsValue(item As TValue) As Boolean
            Get
                SyncLock _syncObject
                    Return _valueToKeys.ContainsKey(item)
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets the first key to which the specified item is related. If there is no such key, default of TKey is returned.</summary>
        Public ReadOnly Property FirstKey(item As TValue) As TKey
            Get
                SyncLock _syncObject
                    Dim list As HashSet(Of TKey) = Nothing

                    If Not _valueToKeys.TryGetValue(item, list) Then
                        Return Nothing
                    Else
                        ' HashSet has no defined order, so the first key is whichever element
                        ' enumeration yields, not necessarily the one added earliest.
                        Return list.FirstOrDefault
                    End If
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets the first related item of the specified key. If there is no such item, default value of TValue is returned.</summary>
        Public ReadOnly Property FirstValue(key As TKey) As TValue
            Get
                SyncLock _syncObject
                    Dim list As HashSet(Of TValue) = Nothing

                    If Not _keyToValues.TryGetValue(key, list) Then
                        Return Nothing
                    Else
                        ' As in FirstKey, the first value depends on HashSet enumeration order,
                        ' not on insertion order.
                        Return list.FirstOrDefault
                    End If
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets the number of unique keys contained in the ManyToManyDictionary.</summary>
        Public ReadOnly Property KeyCount As Integer
            Get
                SyncLock _syncObject
                    Return _keyToValues.Count
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets a collection containing the keys of the ManyToManyDictionary.</summary>
        Public ReadOnly Property Keys As TKey()
            Get
                SyncLock _syncObject
                    ' ToArray copies under the lock, so the caller gets a snapshot that later
                    ' changes do not affect and can enumerate without holding the lock.
                    Return _keyToValues.Keys().ToArray
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets those keys to which the specified item is related. If there is no such key, an empty array is returned.</summary>
        Public Overridable ReadOnly Property Keys(item As TValue) As TKey()
            Get
                SyncLock _syncObject
                    Dim keySet As HashSet(Of TKey) = Nothing
                    If Not _valueToKeys.TryGetValue(item, keySet) Then Return New TKey() {}

                    Return (From key In keySet Select key).ToArray
                End SyncLock
            End Get
        End Property

        ''' <summary>Removes an item with specified key and value from this ManyToManyDictionary.</summary>
        Public Sub Remove(key As TKey, value As TValue)
            SyncLock _syncObject
                Dim valueSet = _keyToValues(key)

                valueSet.Remove(value)
                ' Empty sets are dropped so ContainsKey, ContainsValue, KeyCount and ValueCount
                ' only count keys and values that still have a pair.
                If valueSet.Count = 0 Then
                    _keyToValues.Remove(key)
                End If

                Dim keySet = _valueToKeys(value)
                keySet.Remove(key)
                If keySet.Count = 0 Then
                    _valueToKeys.Remove(value)
                End If
            End SyncLock
        End Sub

        ''' <summary>Removes all items with specified key from this ManyToManyDictionary.</summary>
        Public Sub RemoveKey(key As TKey)
            SyncLock _syncObject
                ' The ContainsKey guard keeps the indexer from creating an entry for an unknown
                ' key, so an unknown key is a no-op.
                If _keyToValues.ContainsKey(key) Then
                    Dim valueSet = _keyToValues(key)

                    ' Only _valueToKeys changes inside this loop, so enumerating valueSet stays
                    ' valid. The key's own entry is removed after the loop ends.
                    For Each item In valueSet
                        Dim keySet = _valueToKeys(item)

                        keySet.Remove(key)
                        If keySet.Count = 0 Then
                            _valueToKeys.Remove(item)
                        End If
                    Next

                    _keyToValues.Remove(key)
                End If
            End SyncLock
        End Sub

        ''' <summary>Removes all items with specified value from this ManyToManyDictionary.</summary>
        Public Sub RemoveValue(value As TValue)
            SyncLock _syncObject
                ' Mirror of RemoveKey with the roles swapped. An unknown value is a no-op, and the
                ' value's entry is removed only after its key set has been enumerated.
                If _valueToKeys.ContainsKey(value) Then
                    Dim keySet = _valueToKeys(value)

                    For Each key In keySet
                        Dim valueSet = _keyToValues(key)

                        valueSet.Remove(value)
                        If valueSet.Count = 0 Then
                            _keyToValues.Remove(key)
                        End If
                    Next

                    _valueToKeys.Remove(value)
                End If
            End SyncLock
        End Sub

        ''' <summary>Gets the number of unique values contained in the ManyToManyDictionary.</summary>
        Public ReadOnly Property ValueCount As Integer
            Get
                SyncLock _syncObject
                    Return _valueToKeys.Count
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets a collection containing the values in the ManyToManyDictionary. Null value is also counted once even if it is duplicated.</summary>
        Public ReadOnly Property Values As TValue()
            Get
                SyncLock _syncObject
                    Return _valueToKeys.Keys.ToArray
                End SyncLock
            End Get
        End Property

        ''' <summary>Gets those items to which the specified key is related. If there is no such item, an empty array is returned.</summary>
        Public ReadOnly Property Values(key As TKey) As TValue()
            Get
                SyncLock _syncObject
                    Dim valueSet As HashSet(Of TValue) = Nothing
                    If Not _keyToValues.TryGetValue(key, valueSet) Then Return New TValue() {}

                    Return (From value In valueSet Select value).ToArray
                End SyncLock
            End Get
        End Property

#End Region
    End Class
End Namespace
