' Keeps values ordered by a key that a caller-supplied function extracts, with each distinct key
' owning an inner list of its values. Add reuses or creates the key's inner list and hands a
' ListItem to AllowNullSortedList, which appends the value to that list and files the entry in a
' key-sorted group table and a sorted entry table; only then is the entry registered in the outer
' value map, an order the entry comparer relies on. Keys are wrapped in NullableKey so that
' Nothing can serve as a key. Each change raises CollectionChanged with the sorted index involved,
' and in group mode non-generic enumeration yields the inner lists instead of the values.
Namespace Collections.Generic
    Partial Public Class SortedList(Of TKey, TValue)
        Inherits SortedList(Of TKey, TValue, LinkedList(Of TValue))

#Region "Constructors"
        ''' <summary>
        ''' Uses the shared comparer picked by the static constructor and LinkedList(Of TValue) as
        ''' the inner list type of every key.
        ''' </summary>
        Public Sub New(fnGetKey As Func(Of TValue, TKey), Optional mode As enumSortedListMode = enumSortedListMode.sort, Optional unique As Boolean = False)
            Me.New(fnGetKey, _defaultComparer, mode, unique)
        End Sub
#End Region

    End Class

    Public Class SortedList(Of TKey, TValue, TInnerList As IList(Of TValue))
        Implements IList(Of TValue), System.Collections.Specialized.INotifyCollectionChanged
        ''' <summary>
        ''' Holds the sorted structures behind the outer list: _groups maps each distinct key to its
        ''' inner list in key order, _values orders every entry, _map finds the entries of a key,
        ''' and _nullableKeys finds the wrapper stored in _groups for a key; Add, Remove and Clear
        ''' change all four together.
        ''' </summary>
        Private Class AllowNullSortedList
            Private _groups As System.Collections.Generic.SortedList(Of NullableKey, TInnerList)
            Private _map As New OneToManyDictionary(Of TKey, ListItem)
            Private _nullableKeys As New PeerToPeerDictionary(Of TKey, NullableKey).fw()
            Private _values As System.Collections.Generic.SortedList(Of ListItem, ListItem)

            Public Sub New(owner As SortedList(Of TKey, TValue, TInnerList), comparer As System.Collections.Generic.IComparer(Of TKey))
                ' Both tables sort with the caller's key comparer, so that comparer must accept
                ' Nothing keys wherever they can occur.
                _groups = New System.Collections.Generic.SortedList(Of NullableKey, TInnerList)(New NullableComparer(comparer))
                _values = New System.Collections.Generic.SortedList(Of ListItem, ListItem)(New ListItemComparer(owner, comparer))
            End Sub

            Public Sub Add(value As ListItem)
                Dim newKey As NullableKey
                ' A fresh wrapper can probe for the key because NullableComparer compares the
                ' wrapped keys, not the wrapper objects.
                If Not _groups.ContainsKey(New NullableKey(value.Key)) Then
                    newKey = New NullableKey(value.Key)
                    _nullableKeys.Add(value.Key, newKey)
                    _groups.Add(newKey, value.InnerList)
                End If

                ' The value joins its inner list before the entry goes into _values, because
                ' ListItemComparer ranks entries of one key by their position in that list. When
                ' the key already exists the caller must pass that key's inner list, or the
                ' entry's list differs from the one in _groups.
                With value.InnerList
                    .Add(value.Item)
                End With
                _map.Add(value.Key, value)
                _values.Add(value, value)
            End Sub

            Public Sub Clear()
                _groups.Clear()
                _map.Clear()
                _nullableKeys.Clear()
                _values.Clear()
            End Sub

            Public Function ContainsKey(key As TKey) As Boolean
                Return _groups.ContainsKey(New NullableKey(key))
            End Function

            Public ReadOnly Property Count As Integer
                Get
                    Return _values.Count
                End Get
            End Property

            Public Function FirstIndexOf(key As TKey) As Integer
                Dim index As Integer
                If _map.ContainsKey(key) Then
                    ' Starts from Count as an upper bound and keeps the lowest sorted index among
                    ' the key's entries; -1 when the key is absent.
                    index = _values.Count
                    For Each entry In _map.Values(key)
                        index = System.Math.Min(index, _values.IndexOfKey(entry))
                    Next
                Else
                    index = -1
                End If
                Return index
            End Function

            Default Public ReadOnly Property Group(groupIndex As Integer) As TInnerList
                Get
                    ' Out-of-range indexes here and absent keys below give Nothing rather than
                    ' throwing.
                    If groupIndex >= 0 AndAlso groupIndex < _groups.Count Then Return _groups.Values(groupIndex)
                    Return Nothing
                End Get
            End Property

            Default Public ReadOnly Property Group(key As TKey) As TInnerList
                Get
                    Dim wrappedKey = New NullableKey(key)
                    If Not _groups.ContainsKey(wrappedKey) Then Return Nothing
                    Return _groups(wrappedKey)
                End Get
            End Property

            Public ReadOnly Property GroupCount As Integer
                Get
                    Return _groups.Count
                End Get
            End Property

            Public Function GroupIndexOf(key As TKey) As Integer
                ' Goes through the stored wrapper; -1 when the key has no group.
                If Not _nullableKeys.ContainsKey(key) Then Return -1
                Return _groups.IndexOfKey(_nullableKeys(key))
            End Function

            Public Function GroupIndexOf(value As ListItem) As Integer
                Return Me.GroupIndexOf(value.Key)
            End Function

            Public ReadOnly Property Groups As System.Collections.Generic.IList(Of TInnerList)
                Get
                    Return _groups.Values
                End Get
            End Property

            Public Function IndexOf(value As ListItem) As Integer
                Return _values.IndexOfKey(value)
            End Function

            Public ReadOnly Property Item(index As Integer) As ListItem
                Get
                    If index >= 0 AndAlso index < _values.Count Then Return _values.Values(index)
                    Return Nothing
                End Get
            End Property

            Public ReadOnly Property Item(key As TKey) As ListItem
                Get
                    ' An absent key gives -1, which Item(index) turns into Nothing.
                    Return Me.Item(Me.FirstIndexOf(key))
                End Get
            End Property

            Public Function Remove(item As ListItem) As Boolean
                If item IsNot Nothing Then
                    _map.Remove(item.Key, item)
                    ' The entry leaves _values before its inner list, because the comparer ranks
                    ' items of one key by their index in that list.
                    Dim res = _values.Remove(item)
                    item.InnerList.Remove(item.Item)
                    ' An emptied inner list ends its group, and the key's wrapper mapping goes
                    ' with it, so ContainsKey and GroupIndexOf stop finding the key.
                    If item.InnerList.Count = 0 Then
                        Dim groupIndex = _groups.IndexOfKey(New NullableKey(item.Key))
                        _nullableKeys.RemoveKey(_groups.Keys(groupIndex).Key)
                        _groups.RemoveAt(groupIndex)
                    End If
                    Return res
                End If
                Return False
            End Function

            Public ReadOnly Property Values As System.Collections.Generic.IList(Of ListItem)
                Get
                    Return _values.Values
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Walks _values in sorted order and yields each entry's value.
        ''' </summary>
        Private Class ItemEnumerator
            Implements IEnumerator(Of TValue)
            Private _enumerator As IEnumerator(Of ListItem)

            Public Sub New(owner As SortedList(Of TKey, TValue, TInnerList))
                _enumerator = owner._allowNullSortedList.Values.GetEnumerator
            End Sub

            Public ReadOnly Property Current As TValue Implements IEnumerator(Of TValue).Current
                Get
                    Return _enumerator.Current.Item
                End Get
            End Property

            Private ReadOnly Property IEnumerator_Current As Object Implements IEnumerator.Current
                Get
                    Return Me.Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                Return _enumerator.MoveNext
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                _enumerator.Reset()
            End Sub

#Region "IDisposable Support"
            Private disposedValue As Boolean ' Для определения избыточных вызовов

            ' Этот код добавлен редактором Visual Basic, чтобы правильно реализовать шаблон высвобождаемого класса.
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not Me.disposedValue Then
                End If
                Me.disposedValue = True
            End Sub

            ' Этот код добавлен редактором Visual Basic, чтобы правильно реализовать шаблон высвобождаемого класса.
            Public Sub Dispose() Implements IDisposable.Dispose
                ' Не изменяйте этот код.  Разместите код очистки в приведенном выше методе Dispose(disposing As Boolean).
                Me.Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub
#End Region

        End Class

        ''' <summary>
        ''' Reference wrapper for a key: System.Collections.Generic.SortedList rejects Nothing as a
        ''' key, but a wrapper holding Nothing is an ordinary object.
        ''' </summary>
        Private Class NullableKey
            Public ReadOnly Key As TKey
            Public Sub New(key As TKey)
                Me.Key = key
            End Sub
        End Class

        ''' <summary>
        ''' Orders wrappers by their inner keys, so the inner comparer receives Nothing keys
        ''' unchanged.
        ''' </summary>
        Private Class NullableComparer
            Implements System.Collections.Generic.IComparer(Of NullableKey)

            Private _innerComparer As System.Collections.Generic.IComparer(Of TKey)

            Public Sub New(innerComparer As System.Collections.Generic.IComparer(Of TKey))
                _innerComparer = innerComparer
            End Sub

            Public Function Compare(x As NullableKey, y As NullableKey) As Integer Implements IComparer(Of NullableKey).Compare
                Return _innerComparer.Compare(x.Key, y.Key)
            End Function
        End Class

        ''' <summary>
        ''' Ranks only by whether a key is Nothing: a non-Nothing x gives 1 whatever y is, a Nothing
        ''' x with a set y gives -1, and two Nothing keys give 0.
        ''' </summary>
        Private Class NothingComparer
            Implements System.Collections.Generic.IComparer(Of TKey)
            Public Function Compare(x As TKey, y As TKey) As Integer Implements IComparer(Of TKey).Compare
                If x IsNot Nothing Then Return 1
                If y IsNot Nothing Then Return -1
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Puts Nothing before any other key and otherwise calls CompareTo, which the DirectCast
        ''' requires TKey to implement through IComparable(Of TKey).
        ''' </summary>
        Private Class ComparableComparer
            Implements System.Collections.Generic.IComparer(Of TKey)
            Public Function Compare(x As TKey, y As TKey) As Integer Implements IComparer(Of TKey).Compare
                If x IsNot Nothing Then
                    If y IsNot Nothing Then
                        Return DirectCast(x, IComparable(Of TKey)).CompareTo(y)
                    Else
                        Return 1
                    End If
                Else
                    If y IsNot Nothing Then
                        Return -1
                    Else
                        Return 0
                    End If
                End If
            End Function
        End Class

        Private Class ByteArrayComparer
            Implements System.Collections.Generic.IComparer(Of Byte())
            ''' <summary>
            ''' Orders byte-array keys through the library's memcmp function.
            ''' </summary>
            Public Function Compare(x() As Byte, y() As Byte) As Integer Implements IComparer(Of Byte()).Compare
                Return Lib04.Common.CommonFunctions.CommonFunctions.memcmp(x, y)
            End Function
        End Class

        ''' <summary>
        ''' Orders entries by key, then by the position of their value in the key's inner list.
        ''' </summary>
        Private Class ListItemComparer
            Implements IComparer(Of ListItem)

            Private _comparer As System.Collections.Generic.IComparer(Of TKey)
            Private _owner As SortedList(Of TKey, TValue, TInnerList)

            Public Sub New(owner As SortedList(Of TKey, TValue, TInnerList), comparer As System.Collections.Generic.IComparer(Of TKey))
                _comparer = comparer
                _owner = owner
            End Sub

            Public Function Compare(x As ListItem, y As ListItem) As Integer Implements IComparer(Of ListItem).Compare
                Dim stepCompare = _comparer.Compare(x.Key, y.Key)
                If stepCompare = 0 Then
                    ' IndexOf finds the first equal value, so two entries holding equal values
                    ' under one key tie here: adding the same value twice gives positions 0 and 0.
                    stepCompare = x.InnerList.IndexOf(x.Item) - y.InnerList.IndexOf(y.Item)
                Else
                    Return stepCompare
                End If
                ' A tie is broken by registration in the owner's value map: an entry not yet
                ' registered ranks after one that is. Outer Add registers a new entry only after
                ' inserting it into _values, so a duplicate value sorts after its existing twin
                ' instead of comparing equal, which SortedList.Add would reject.
                Return If(stepCompare <> 0, stepCompare, If(_owner._map.ContainsValue(x), If(_owner._map.ContainsValue(y), 0, -1), 1))
            End Function
        End Class

#Region "Constructors"
        Public Sub New(fnGetKey As Func(Of TValue, TKey), fnCreateInnerList As Func(Of TInnerList), Optional mode As enumSortedListMode = enumSortedListMode.sort, Optional unique As Boolean = False)
            Me.New(fnGetKey, fnCreateInnerList, _defaultComparer, mode, unique)
        End Sub
        ''' <summary>
        ''' The comparer goes to both tables of AllowNullSortedList; fnCreateInnerList is called
        ''' once for each newly seen key.
        ''' </summary>
        Public Sub New(fnGetKey As Func(Of TValue, TKey), fnCreateInnerList As Func(Of TInnerList), comparer As System.Collections.Generic.IComparer(Of TKey), Optional mode As enumSortedListMode = enumSortedListMode.sort, Optional unique As Boolean = False)
            _fnCreateInnerList = fnCreateInnerList
            _fnGetKey = fnGetKey
            _allowNullSortedList = New AllowNullSortedList(Me, comparer)
            _mode = mode
            _unique = unique
        End Sub
#End Region

        Public Event CollectionChanged As System.Collections.Specialized.NotifyCollectionChangedEventHandler Implements System.Collections.Specialized.INotifyCollectionChanged.CollectionChanged

        ''' <summary>
        ''' In group mode the non-generic GetEnumerator yields the inner lists; sort mode yields the
        ''' values.
        ''' </summary>
        Public Enum enumSortedListMode
            group
            sort
        End Enum

        Public Sub Add(item As TValue) Implements IList(Of TValue).Add
            ' With unique set, a value already present is ignored silently and no event is raised.
            If _unique AndAlso _map.ContainsKey(item) Then Exit Sub
            Dim keyOfItem = _fnGetKey.Invoke(item)
            ' An existing key reuses its inner list so the value joins that group; a new key gets
            ' a fresh list from the factory.
            Dim newItem = New ListItem(keyOfItem, item, If(_allowNullSortedList.ContainsKey(keyOfItem), _allowNullSortedList(keyOfItem), _fnCreateInnerList.Invoke))
            _allowNullSortedList.Add(newItem)
            ' Registered only after the insert above, which ListItemComparer's tie-break depends
            ' on.
            _map.Add(item, newItem)
            ' The event carries the sorted index the new value took.
            Me.OnCollectionChanged(New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Add, item, _allowNullSortedList.IndexOf(newItem)))
        End Sub

        Public Overridable Sub Clear() Implements IList(Of TValue).Clear
            _allowNullSortedList.Clear()
            _map.Clear()
            ' A Reset event is raised, since no single index describes the change.
            Me.OnCollectionChanged(New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Reset))
        End Sub

        Public Function Contains(item As TValue) As Boolean Implements IList(Of TValue).Contains
            Return _map.ContainsKey(item)
        End Function

        Public Sub CopyTo(array() As TValue, arrayIndex As Integer) Implements IList(Of TValue).CopyTo
            ' Copies in sorted order starting at arrayIndex; the array must have room for Count
            ' values from there.
            Dim enumerator = IEnumerableOf_GetEnumerator()
            While enumerator.MoveNext
                array(arrayIndex) = enumerator.Current
                arrayIndex += 1
            End While
        End Sub

        Public ReadOnly Property Count As Integer Implements IList(Of TValue).Count
            Get
                Return _allowNullSortedList.Count
            End Get
        End Property

        Private Function IEnumerableOf_GetEnumerator() As System.Collections.Generic.IEnumerator(Of TValue) Implements IEnumerable(Of TValue).GetEnumerator
            Return New ItemEnumerator(Me)
        End Function
        Public Overridable Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            ' Only the non-generic path honours group mode; the generic enumerator always yields
            ' values.
            Return If(_mode <> enumSortedListMode.group, DirectCast(Me.IEnumerableOf_GetEnumerator, IEnumerator), _allowNullSortedList.Groups.GetEnumerator)
        End Function

        Public Function IndexOf(item As TValue) As Integer Implements IList(Of TValue).IndexOf
            If Not _map.ContainsKey(item) Then Return -1
            ' Returns the sorted index of the entry the value map gives first for this value.
            Return _allowNullSortedList.IndexOf(_map.FirstValue(item))
        End Function

        ''' <summary>
        ''' The index is ignored, because the key decides the position.
        ''' </summary>
        Private Sub Insert(index As Integer, item As TValue) Implements IList(Of TValue).Insert
            Me.Add(item)
        End Sub

        Public ReadOnly Property IsReadOnly As Boolean Implements IList(Of TValue).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Default Public Property Item(index As Integer) As TValue Implements IList(Of TValue).Item
            Get
                Return _allowNullSortedList.Item(index).Item
            End Get
            Set(value As TValue)

            End Set
        End Property

        Public Function Remove(item As TValue) As Boolean Implements IList(Of TValue).Remove
            ' Takes the first entry registered for the value, or Nothing when the value is absent.
            Dim foundItem = If(_map.ContainsKey(item), _map.FirstValue(item), Nothing)
            If foundItem IsNot Nothing Then
                Dim currentIndex = _allowNullSortedList.IndexOf(foundItem)
                ' An equal entry may be found at that index; that entry is the one removed from both maps.
                foundItem = _allowNullSortedList.Item(currentIndex)
                Dim res = _allowNullSortedList.Remove(foundItem)
                _map.Remove(item, foundItem)
                ' The event reports the sorted index the entry held before removal.
                Me.OnCollectionChanged(New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Remove, foundItem.Item, currentIndex))
                Return res
            Else
                Return False
            End If
        End Function

        Public Overridable Sub RemoveAt(index As Integer) Implements IList(Of TValue).RemoveAt
            ' An out-of-range index gives Nothing, and the call then does nothing and raises no
            ' event.
            Dim removedItem = _allowNullSortedList.Item(index)
            If removedItem IsNot Nothing Then
                ' An equal entry may be found in its place; that entry is the one removed from both maps.
                index = _allowNullSortedList.IndexOf(removedItem)
                removedItem = _allowNullSortedList.Item(index)
                _allowNullSortedList.Remove(removedItem)
                _map.Remove(removedItem.Item, removedItem)
                Me.OnCollectionChanged(New System.Collections.Specialized.NotifyCollectionChangedEventArgs(System.Collections.Specialized.NotifyCollectionChangedAction.Remove, removedItem.Item, index))
            End If
        End Sub

        Protected Sub OnCollectionChanged(e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            RaiseEvent CollectionChanged(Me, e)
        End Sub

        Public Function ContainsKey(key As TKey) As Boolean
            Return _allowNullSortedList.ContainsKey(key)
        End Function
        ''' <summary>
        ''' Inner lists in key order, as a view over the group table.
        ''' </summary>
        Public ReadOnly Property Groups As System.Collections.Generic.IList(Of TInnerList)
            Get
                Return _allowNullSortedList.Groups
            End Get
        End Property

        Public Function ToList() As System.Collections.Generic.List(Of TValue)
            ' Pre-sized to Count and filled in sorted order.
            Dim res As New System.Collections.Generic.List(Of TValue)(Me.Count)
            Dim enumerator As System.Collections.Generic.IEnumerator(Of TValue) = IEnumerableOf_GetEnumerator()
            While enumerator.MoveNext
                res.Add(enumerator.Current)
            End While
            Return res
        End Function

        ''' <summary>
        ''' Immutable entry tying a value to its key and to its group's inner list; it keeps default
        ''' reference equality, so the maps tell apart entries holding equal values.
        ''' </summary>
        Public NotInheritable Class ListItem
            Public ReadOnly InnerList As TInnerList
            Public ReadOnly Key As TKey
            Public ReadOnly Item As TValue

            Public Sub New(key As TKey, item As TValue, innerList As TInnerList)
                Me.Key = key
                Me.Item = item
                Me.InnerList = innerList
            End Sub

        End Class

        Private _allowNullSortedList As AllowNullSortedList
        ''' <summary>
        ''' Shared per closed generic type, so each combination of TKey, TValue and TInnerList gets
        ''' its own default.
        ''' </summary>
        Protected Shared _defaultComparer As System.Collections.Generic.IComparer(Of TKey)
        Private _fnCreateInnerList As Func(Of TInnerList)
        Private _fnGetKey As Func(Of TValue, TKey)
        ''' <summary>
        ''' One-to-many because, without unique, the same value may be added more than once, each
        ''' time as a separate entry.
        ''' </summary>
        Private _map As New OneToManyDictionary(Of TValue, ListItem)
        Private _mode As enumSortedListMode
        Private _unique As Boolean

        Shared Sub New()
            ' Byte arrays get a content comparison, since arrays do not implement IComparable and
            ' Comparer(Of Byte()).Default could not order them.
            If GetType(TKey) Is GetType(Byte()) Then
                _defaultComparer = New ByteArrayComparer
            Else
                _defaultComparer = If(GetType(System.Collections.Generic.IComparer(Of TKey)).IsAssignableFrom(GetType(TKey)), DirectCast(New ComparableComparer, System.Collections.Generic.IComparer(Of TKey)), System.Collections.Generic.Comparer(Of TKey).Default)
                ' NothingComparer is the fallback when no comparer was found.
                If _defaultComparer Is Nothing Then
                    _defaultComparer = New NothingComparer
                End If
            End If
        End Sub
    End Class

End Namespace
