' Holds values in insertion order and indexes them by a key computed from each value by a
' delegate. Adding, inserting and setting by index derive the key with GetKeyForItem and then pass
' key and value to the inherited TryAdd, TryInsertAt and SetAt. Values can be read by position or
' by key. CreateInstance picks a private subclass that holds the delegate and, if one is given, a
' key comparer. UpdateKey re-derives a stored item's key after the item has changed.
Namespace Collections.Generic
Partial Public MustInherit Class KeyedCollection(Of TKey, TValue)
    Inherits UniqueKeyValuePairCollection(Of TKey, TValue, TValue)
    Implements IList(Of TValue)

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Shadows the inherited factory. A Nothing comparer gives the plain subclass, whose
    ''' GetKeyComparer returns Nothing. Otherwise the comparer subclass returns the given comparer
    ''' to every add.
    ''' </summary>
    Public Shared Shadows Function CreateInstance( _
        getKeyForItem As Func(Of TValue, TKey), _
        Optional comparer As IEqualityComparer(Of TKey) = Nothing) _
    As KeyedCollection(Of TKey, TValue)

        If (comparer Is Nothing) Then
            Return New KeyedCollectionImpl(getKeyForItem)
        Else
            Return New KeyedCollectionWithComparerImpl(getKeyForItem, comparer)
        End If
    End Function

    ''' <summary>
    ''' The Boolean from Add is dropped here, so callers using ICollection get no sign that TryAdd
    ''' refused the value.
    ''' </summary>
    Protected Overrides Sub ICollection_Add(item As TValue) Implements ICollection(Of TValue).Add
        Add(item)
    End Sub

    Public Overloads Overrides Function Contains(item As TValue) As Boolean
        ' The value hash is taken with no comparer, and entryIndex only serves as the ByRef output
        ' slot of the lookup.
        Dim hashCode = GetHashCode(item, Nothing)
        Dim entryIndex = -1
        Return (GetEntryIndex(item, hashCode, entryIndex) <> 0)
    End Function

    Public Function IndexOf(item As TValue) As Integer Implements IList(Of TValue).IndexOf
        Return GetIndexOfValue(item)
    End Function

    Private Sub IList_Insert(index As Integer, item As TValue) Implements IList(Of TValue).Insert
        Insert(index, item)
    End Sub

    Default Public Overridable Property Item(index As Integer) As TValue Implements IList(Of TValue).Item
        Get
            Return GetValueAt(index)
        End Get
        Set(value As TValue)
            ' The key is recomputed from the new value, so the stored key always matches the value
            ' now held at that position.
            SetAt(index, GetKeyForItem(value), value)
        End Set
    End Property

    Public Overrides Function Remove(item As TValue) As Boolean
        Return RemoveValue(item)
    End Function

    Private Sub IList_RemoveAt(index As Integer) Implements IList(Of TValue).RemoveAt
        RemoveAt(index)
    End Sub

    Public Overridable Function Add(item As TValue) As Boolean
        Return TryAdd(GetKeyForItem(item), item, GetKeyComparer(), GetValueComparer())
    End Function

    ''' <summary>
    ''' Items and values are the same type here, so the stored value is returned unchanged and the
    ''' key is ignored.
    ''' </summary>
    Protected Overrides Function ConvertToItem(key As TKey, value As TValue) As TValue
        Return value
    End Function

    Protected Overrides Function GetKeyComparer() As IEqualityComparer(Of TKey)
        Return Nothing
    End Function

    Protected Overrides Function GetValueComparer() As IEqualityComparer(Of TValue)
        Return Nothing
    End Function

    Public Overridable Function Insert(index As Integer, item As TValue) As Boolean
        Return TryInsertAt(index, GetKeyForItem(item), item)
    End Function

    Default Public ReadOnly Property Item(key As TKey) As TValue
        Get
            Return MyBase.Value(key)
        End Get
    End Property

    ''' <summary>
    ''' Call this after changing an item in a way that changes its key, so the stored key matches
    ''' GetKeyForItem again.
    ''' </summary>
    Public Function UpdateKey(item As TValue) As Boolean
        Return TrySetKey(item, GetKeyForItem(item))
    End Function

    Partial Private Class KeyedCollectionImpl
        Inherits KeyedCollection(Of TKey, TValue)

        Public Sub New(getKeyForItem As Func(Of TValue, TKey))
            ' The delegate is not checked, so a Nothing delegate fails with a
            ' NullReferenceException on the first GetKeyForItem call.
            _getKeyForItem = getKeyForItem
        End Sub

        Protected Overrides Function GetKeyForItem(item As TValue) As TKey
            Return _getKeyForItem.Invoke(item)
        End Function

    End Class

    Partial Private Class KeyedCollectionWithComparerImpl
        Inherits KeyedCollectionImpl

        Public Sub New(getKeyForItem As Func(Of TValue, TKey), comparer As IEqualityComparer(Of TKey))
            MyBase.New(getKeyForItem)
            _comparer = comparer
        End Sub

        Protected Overrides Function GetKeyComparer() As IEqualityComparer(Of TKey)
            Return _comparer
        End Function
    End Class
End Class
End Namespace
