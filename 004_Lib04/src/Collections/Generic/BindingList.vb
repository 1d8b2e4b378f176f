' Extends the library's list with the System.ComponentModel.IBindingList contract, adding sorting
' and searching by property for data binding. Both rest on the nested Index class, which files
' each item under the current value of one property and refiles it when the item raises a matching
' change event. _indexes holds one search index per property name, and the single sorted Index in
' _sortingIndex defines the view order. While a sort is applied, Item, IndexOf and Find report
' sorted positions and the base list keeps its own order. Each mutation updates the base list
' first, then every search index, then the sorted index, and while sorted it withholds
' intermediate notifications and raises one Reset instead.
Imports Lib04.Interfaces

Namespace Collections.Generic

    Public Class BindingList(Of T)
        Inherits List(Of T)
        Implements System.ComponentModel.IBindingList

        ''' <summary>
        ''' Files items under the current value of one property, either unordered for lookups or in
        ''' a SortedList for a sort order. Each added occurrence gets a ValueReference paired with a
        ''' KeyReference. _values, _keys and _nullList lead back from an item or a property value to
        ''' those pairs, so all four collections must change together.
        ''' </summary>
        Private Class Index
            ''' <summary>
            ''' Keyed by KeyReference instance. KeyReference does not override Equals, so the plain
            ''' Dictionary matches keys by reference, while the SortedList orders them with
            ''' KeyReferenceComparer.
            ''' </summary>
            Private _map As IDictionary(Of KeyReference, ValueReference)
            Private _pd As System.ComponentModel.PropertyDescriptor
            Private _sortDirection As System.ComponentModel.ListSortDirection

            ''' <summary>
            ''' One filed occurrence of an item. It listens for changes to the indexed property and
            ''' asks its owning Index to refile it under the new value.
            ''' </summary>
            Private Class ValueReference

                Public Sub New(owner As Index, target As T)
                    _owner = owner
                    _target = target
                    ' The property is read once here, so the key is a snapshot; it changes only
                    ' through OnKeyChanged.
                    _key = New KeyReference(_owner._pd.GetValue(_target))
                    _oldKey = _key
                    ' Looks for an event named after the property plus Changed, e.g. NameChanged
                    ' for Name, matched case-insensitively among public and non-public instance
                    ' events of the component type.
                    Dim eventItem As Reflection.EventInfo = _owner._pd.ComponentType.GetEvent(String.Concat(_owner._pd.Name, "Changed"), Reflection.BindingFlags.IgnoreCase Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                    If eventItem IsNot Nothing Then
                        ' _wehps and _changedHandler are field initializers, which run before this
                        ' constructor body, so both are ready here.
                        _wehps.Add(New Common.Generic.WeakEventHandlerProxy(Of EventArgs)(eventItem, target, _changedHandler, True))
                    End If
                    ' An item can be subscribed through both sources, the dedicated event and
                    ' PropertyChanged; both route to ChangedHandler.
                    If TypeOf target Is System.ComponentModel.INotifyPropertyChanged Then
                        Dim eventInfoPD As Reflection.EventInfo = GetType(System.ComponentModel.INotifyPropertyChanged).GetEvent("PropertyChanged")
                        _wehps.Add(New Common.Generic.WeakEventHandlerProxy(Of EventArgs)(eventInfoPD, target, _changedHandler, True))
                    End If
                End Sub


                Private _owner As Index
                Private _key As KeyReference
                ''' <summary>
                ''' The key the entry was filed under before the latest change, which
                ''' Index.OnKeyChanged needs in order to unfile it.
                ''' </summary>
                Private _oldKey As KeyReference

                Private ReadOnly _target As T
                Private _wehps As New System.Collections.Generic.List(Of Common.Generic.WeakEventHandlerProxy(Of EventArgs))
                Private _changedHandler As New EventHandler(Of EventArgs)(AddressOf ChangedHandler)
                ''' <summary>
                ''' Set once the entry leaves its index. Detach does not remove the subscriptions,
                ''' so late events still arrive and must be ignored.
                ''' </summary>
                Private _detached As Boolean

                ''' <summary>
                ''' Stops this entry from re-filing itself once it has left the index.
                ''' </summary>
                Public Sub Detach()
                    _detached = True
                End Sub

                Public ReadOnly Property Key As KeyReference
                    Get
                        Return _key
                    End Get
                End Property

                Public ReadOnly Property OldKey As KeyReference
                    Get
                        Return _oldKey
                    End Get
                End Property

                Public ReadOnly Property Target As T
                    Get
                        Return _target
                    End Get
                End Property

                Private Sub ChangedHandler(sender As Object, e As EventArgs)
                    If _detached Then
                        Return
                    End If
                    ' Any event args other than PropertyChangedEventArgs mean the dedicated
                    ' per-property event fired. PropertyChanged only counts when its PropertyName
                    ' matches the indexed property case-insensitively, e.g. "name" matches Name.
                    If TypeOf e IsNot System.ComponentModel.PropertyChangedEventArgs OrElse String.Compare(_owner._pd.Name, CType(e, System.ComponentModel.PropertyChangedEventArgs).PropertyName, True) = 0 Then
                        OnKeyChanged()
                    End If
                End Sub

                Private Sub OnKeyChanged()
                    ' Order matters: the current key is saved as the old key before a new
                    ' KeyReference, with a fresh id, is read from the property.
                    _oldKey = _key
                    _key = New KeyReference(_owner._pd.GetValue(_target))
                    _owner.OnKeyChanged(Me)
                End Sub

            End Class

            ''' <summary>
            ''' Maps an item to every ValueReference filed for it, in add order, so duplicate items
            ''' each keep their own entry.
            ''' </summary>
            Private _values As New Dictionary(Of T, System.Collections.Generic.List(Of ValueReference))
            ''' <summary>
            ''' Maps a property value to the KeyReferences currently filed under it. Values of
            ''' Nothing go to _nullList, because Dictionary keys cannot be Nothing.
            ''' </summary>
            Private _keys As New Dictionary(Of Object, System.Collections.Generic.List(Of KeyReference))
            Private _nullList As New System.Collections.Generic.List(Of KeyReference)


            Public Sub New(pd As System.ComponentModel.PropertyDescriptor)
                _pd = pd
                _map = New Dictionary(Of KeyReference, ValueReference)
            End Sub

            ''' <summary>
            ''' The sorted form. IsSorted depends only on which constructor built _map.
            ''' </summary>
            Public Sub New(pd As System.ComponentModel.PropertyDescriptor, sortDirection As System.ComponentModel.ListSortDirection)
                _pd = pd
                _map = New SortedList(Of KeyReference, ValueReference)(New KeyReferenceComparer(sortDirection))
                _sortDirection = sortDirection
            End Sub

            ''' <summary>
            ''' Creating the ValueReference reads the property and subscribes to change events
            ''' before the entry is filed.
            ''' </summary>
            Public Sub Add(item As T)
                Dim value As New ValueReference(Me, item)
                Dim valueList As System.Collections.Generic.List(Of ValueReference)

                If _values.ContainsKey(item) Then
                    valueList = _values.Item(item)
                Else
                    valueList = New System.Collections.Generic.List(Of ValueReference)
                    _values.Add(item, valueList)
                End If

                valueList.Add(value)
                Add(value)
            End Sub

            ''' <summary>
            ''' Files an entry under its current key, both in the key lookup and in _map. It leaves
            ''' _values alone, which lets OnKeyChanged reuse it for refiling.
            ''' </summary>
            Private Sub Add(value As ValueReference)
                Dim key As KeyReference = value.Key
                Dim keyList As System.Collections.Generic.List(Of KeyReference)

                If key.Target Is Nothing Then
                    keyList = _nullList
                ElseIf _keys.ContainsKey(key.Target) Then
                    keyList = _keys.Item(key.Target)
                Else
                    keyList = New System.Collections.Generic.List(Of KeyReference)
                    _keys.Add(key.Target, keyList)
                End If

                keyList.Add(key)
                _map.Add(key, value)
            End Sub

            ''' <summary>
            ''' Every entry is detached first, so change events that still reach them no longer try
            ''' to refile into the emptied collections.
            ''' </summary>
            Public Sub Clear()
                For Each valueList As System.Collections.Generic.List(Of ValueReference) In _values.Values
                    For Each v As ValueReference In valueList
                        v.Detach()
                    Next
                Next
                _map.Clear()
                _values.Clear()
                _keys.Clear()
                _nullList.Clear()
            End Sub

            Public Event ListChanged As System.ComponentModel.ListChangedEventHandler

            Public ReadOnly Property IsSorted As Boolean
                Get
                    Return TypeOf _map Is SortedList(Of KeyReference, ValueReference)
                End Get
            End Property

            Public ReadOnly Property [Property] As System.ComponentModel.PropertyDescriptor
                Get
                    Return _pd
                End Get
            End Property

            ''' <summary>
            ''' Returns Nothing, the default of T, for a position out of range instead of throwing.
            ''' The unsorted branch walks the dictionary's enumeration order.
            ''' </summary>
            Default Public ReadOnly Property ElementAt(index As Integer) As T
                Get
                    If _map.Count > index AndAlso index >= 0 Then
                        If IsSorted Then
                            Return CType(_map, SortedList(Of KeyReference, ValueReference)).Values(index).Target
                        Else
                            Return _map.ElementAt(index).Value.Target
                        End If
                    End If
                    Return Nothing
                End Get
            End Property

            Public Function Find(key As Object) As T
                Dim value As ValueReference = FindCore(key)
                If value Is Nothing Then
                    Return Nothing
                Else
                    Return value.Target
                End If
            End Function

            ''' <summary>
            ''' Returns the first entry still filed under the value, or Nothing when none is.
            ''' </summary>
            Private Function FindCore(key As Object) As ValueReference
                If key Is Nothing Then
                    If _nullList.Count > 0 Then
                        Return _map.Item(_nullList(0))
                    End If
                Else
                    If _keys.ContainsKey(key) Then
                        Return _map.Item(_keys.Item(key)(0))
                    End If
                End If
                Return Nothing
            End Function

            Public ReadOnly Property IndexOf(item As T) As Integer
                Get
                    Return IndexOf(item, 0, Integer.MaxValue)
                End Get
            End Property

            Public ReadOnly Property IndexOf(item As T, index As Integer) As Integer
                Get
                    Return IndexOf(item, index, Integer.MaxValue)
                End Get
            End Property

            ''' <summary>
            ''' A count of Integer.MaxValue means no upper bound. Otherwise positions index through
            ''' index + count - 1 qualify, e.g. index 2 and count 3 accept 2, 3 and 4. Occurrences
            ''' are checked in the order they were added and the first in range wins, which need not
            ''' be the lowest position.
            ''' </summary>
            Public ReadOnly Property IndexOf(item As T, index As Integer, count As Integer) As Integer
                Get
                    If _values.ContainsKey(item) Then
                        Dim valueList As System.Collections.Generic.List(Of ValueReference) = _values.Item(item)
                        Dim i As Integer
                        Dim maxIndex As Integer

                        If count = Integer.MaxValue Then
                            maxIndex = Integer.MaxValue
                        Else
                            maxIndex = index + count - 1
                        End If

                        For Each v As ValueReference In valueList
                            i = IndexOf(v)
                            If i >= index AndAlso i <= maxIndex Then
                                Return i
                            End If
                        Next
                    End If
                    Return -1
                End Get
            End Property

            Public ReadOnly Property IndexOf(key As Object) As Integer
                Get
                    Dim value As ValueReference = FindCore(key)
                    If value Is Nothing Then
                        Return -1
                    Else
                        Return IndexOf(value)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' ValueReference does not override Equals, so both branches match by reference. The
            ''' unsorted branch counts its steps through the dictionary's enumeration.
            ''' </summary>
            Private ReadOnly Property IndexOf(item As ValueReference) As Integer
                Get
                    If IsSorted Then
                        Return CType(_map, SortedList(Of KeyReference, ValueReference)).Values.IndexOf(item)
                    End If

                    Dim i As Integer = 0
                    Dim en As IEnumerator(Of KeyValuePair(Of KeyReference, ValueReference))
                    Try
                        en = _map.GetEnumerator
                        While en.MoveNext
                            If en.Current.Value Is item Then
                                Return i
                            End If
                            i += 1
                        End While
                    Finally
                        If en IsNot Nothing Then
                            en.Dispose()
                        End If
                    End Try

                    Return -1
                End Get
            End Property

            ''' <summary>
            ''' Refiles an entry whose property value changed. When sorted, the position before and
            ''' after is compared, and a Reset is raised only if the entry moved. E.g. ascending by
            ''' Age with A 20, B 30 and C 40: B becoming 50 moves it from 1 to 2 and raises Reset,
            ''' while B becoming 25 keeps position 1 and raises nothing.
            ''' </summary>
            Private Sub OnKeyChanged(value As ValueReference)
                Dim sorted As Boolean = IsSorted
                Dim oldIndex As Integer
                If sorted Then
                    oldIndex = IndexOf(value)
                End If

                ' Unfiling must use OldKey, because Key already holds the new value.
                RemoveKey(value.OldKey)
                Add(value)

                If sorted Then
                    If oldIndex <> IndexOf(value) Then
                        RaiseEvent ListChanged(Me, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Removes only the first occurrence of item. That entry is detached so its change
            ''' events stop refiling it, and its current key is unfiled.
            ''' </summary>
            Public Sub Remove(item As T)
                If _values.ContainsKey(item) Then
                    Dim valueList As System.Collections.Generic.List(Of ValueReference) = _values.Item(item)
                    Dim value As ValueReference = valueList(0)
                    Dim key As KeyReference = value.Key
                    value.Detach()
                    If valueList.Count = 1 Then
                        _values.Remove(item)
                    Else
                        valueList.RemoveAt(0)
                    End If

                    RemoveKey(key)
                End If
            End Sub

            ''' <summary>
            ''' Expects the key to be filed; a non-null value missing from _keys makes the
            ''' dictionary lookup throw. When only one KeyReference remains for a non-null value,
            ''' the whole value entry is dropped, while _nullList itself is never discarded.
            ''' </summary>
            Private Sub RemoveKey(key As KeyReference)
                Dim keyList As System.Collections.Generic.List(Of KeyReference) = If(key.Target Is Nothing, _nullList, _keys(key.Target))
                If key.Target IsNot Nothing AndAlso keyList.Count = 1 Then
                    _keys.Remove(key.Target)
                Else
                    keyList.Remove(key)
                End If
                _map.Remove(key)
            End Sub

            Public ReadOnly Property SortDirection As System.ComponentModel.ListSortDirection
                Get
                    Return _sortDirection
                End Get
            End Property

            Private Class KeyReference

                ''' <summary>
                ''' A SortedList built without a comparer exposes Comparer(Of Object).Default. It
                ''' compares through IComparable and places Nothing before other values.
                ''' </summary>
                Shared Sub New()
                    _objectComparer = New SortedList(Of Object, Object)().Comparer
                End Sub

                Public Sub New(target As Object)
                    _target = target
                End Sub

                ''' <summary>
                ''' Each instance takes the next id when constructed, so later keys get larger ids
                ''' until the counter wraps.
                ''' </summary>
                Private ReadOnly _id As Long = NextId
                Private ReadOnly _target As Object
                Private Shared ReadOnly _objectComparer As IComparer(Of Object)

                ''' <summary>
                ''' Orders by target value and breaks ties by id, so two distinct KeyReferences
                ''' never compare equal. This matters because SortedList rejects keys its comparer
                ''' calls equal, so items sharing a property value could not otherwise coexist.
                ''' Equal values keep creation order, e.g. two keys of 5 with ids 3 and 4 sort as 3
                ''' then 4.
                ''' </summary>
                Public Function Compare(compareTo As KeyReference) As Integer
                    Dim c As Integer = _objectComparer.Compare(_target, compareTo._target)
                    If c <> 0 Then
                        Return c
                    End If

                    If _id = compareTo._id Then
                        Return 0
                    ElseIf _id < compareTo._id Then
                        Return -1
                    End If

                    Return 1
                End Function

                Public ReadOnly Property Target() As Object
                    Get
                        Return _target
                    End Get
                End Property

                Private Shared ReadOnly Property NextId As Long
                    Get
                        ' Starts at Long.MinValue and wraps from Long.MaxValue back to it, so the
                        ' increment never overflows.
                        Static s_id As Long = Long.MinValue

                        Dim oldId As Long = s_id
                        If s_id = Long.MaxValue Then
                            s_id = Long.MinValue
                        Else
                            s_id += 1
                        End If

                        Return oldId
                    End Get
                End Property

            End Class

            ''' <summary>
            ''' Wraps KeyReference.Compare and negates it for Descending. E.g. comparing 10 with 20
            ''' gives a negative result ascending and a positive one descending, putting 20 first;
            ''' ties by id are reversed as well.
            ''' </summary>
            Private Class KeyReferenceComparer
                Implements IComparer(Of KeyReference)

                Public Sub New(sortDirection As System.ComponentModel.ListSortDirection)
                    _sortDirection = sortDirection
                End Sub

                Private _sortDirection As System.ComponentModel.ListSortDirection

                Public Function Compare(x As KeyReference, y As KeyReference) As Integer Implements IComparer(Of KeyReference).Compare
                    Dim c As Integer = x.Compare(y)
                    If _sortDirection = System.ComponentModel.ListSortDirection.Ascending Then
                        Return c
                    Else
                        Return -c
                    End If
                End Function

            End Class
        End Class

        ''' <summary>
        ''' Factory used by AddNew; AllowNew is True only when one was supplied.
        ''' </summary>
        Public Delegate Function CreateNewInstanceMethod(list As BindingList(Of T)) As T

        Public Sub New(createNewInstanceMethod As CreateNewInstanceMethod, allowEdit As Boolean, allowRemove As Boolean)
            _createNewInstanceMethod = createNewInstanceMethod
            _allowEdit = allowEdit
            _allowRemove = allowRemove
        End Sub

        ''' <summary>
        ''' Search indexes keyed by property name, created by AddIndex.
        ''' </summary>
        Private ReadOnly _indexes As New Dictionary(Of String, Index)
        ''' <summary>
        ''' Declared WithEvents so that a move inside the sorted index, caused by a property change,
        ''' is republished as a Reset of this list. Nothing means no sort is applied.
        ''' </summary>
        Private WithEvents _sortingIndex As Index
        Private ReadOnly _createNewInstanceMethod As CreateNewInstanceMethod
        Private Sub _sortingIndex_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles _sortingIndex.ListChanged
            OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
        End Sub
        ''' <summary>
        ''' While True, OnListChanged withholds ListChanged, so the notifications raised during a
        ''' sorted mutation are replaced by a single Reset.
        ''' </summary>
        Private _suppressListChanged As Boolean

        ''' <summary>
        ''' While sorted, a new item's place in the view differs from its position in the base list.
        ''' Notifications are therefore withheld, and a Reset follows once the sorted index holds
        ''' the item.
        ''' </summary>
        Protected Overrides Sub AddCore(item As T)
            If IsSorted Then
                _suppressListChanged = True
            End If

            MyBase.AddCore(item)

            For Each ii As Index In _indexes.Values
                ii.Add(item)
            Next

            If IsSorted Then
                _suppressListChanged = False
                _sortingIndex.Add(item)
                OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
            End If
        End Sub

        ''' <summary>
        ''' Indexes are cleared first, which detaches their entries. A sort stays applied, so
        ''' IsSorted remains True over the empty list.
        ''' </summary>
        Public Overrides Sub Clear()
            If IsSorted Then
                _sortingIndex.Clear()
            End If

            For Each ii As Index In _indexes.Values
                ii.Clear()
            Next

            MyBase.Clear()
        End Sub

        ''' <summary>
        ''' While sorted, positions are those of the sorted view.
        ''' </summary>
        Public Overrides Function IndexOf(item As T) As Integer
            If IsSorted Then
                Return _sortingIndex.IndexOf(item)
            Else
                Return MyBase.IndexOf(item)
            End If
        End Function

        Public Overrides Function IndexOf(item As T, index As Integer) As Integer
            If IsSorted Then
                Return _sortingIndex.IndexOf(item, index)
            Else
                Return MyBase.IndexOf(item, index)
            End If
        End Function

        Public Overrides Function IndexOf(item As T, index As Integer, count As Integer) As Integer
            If IsSorted Then
                Return _sortingIndex.IndexOf(item, index, count)
            Else
                Return MyBase.IndexOf(item, index, count)
            End If
        End Function

        Protected Overrides Sub InsertCore(index As Integer, item As T)
            If IsSorted Then
                _suppressListChanged = True
            End If

            MyBase.InsertCore(index, item)

            For Each ii As Index In _indexes.Values
                ii.Add(item)
            Next

            If IsSorted Then
                _suppressListChanged = False
                _sortingIndex.Add(item)
                OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
            End If
        End Sub

        ''' <summary>
        ''' When sorted, index addresses the sorted view rather than the base list.
        ''' </summary>
        Default Public Overrides Property Item(index As Integer) As T
            Get
                If IsSorted Then
                    Return _sortingIndex.ElementAt(index)
                Else
                    Return MyBase.Item(index)
                End If
            End Get
            Set(value As T)
                Dim previous As T = Item(index)

                If IsSorted Then
                    _suppressListChanged = True
                End If

                ' The base position is found by value, since MyBase.IndexOf returns the first
                ' equal item. E.g. base [Ann, Bob] sorted descending by name shows [Bob, Ann], so
                ' setting position 0 replaces Bob at base position 1.
                MyBase.Item(If(IsSorted, MyBase.IndexOf(previous), index)) = value

                ' Each search index drops one occurrence of the old item and files the new one.
                For Each ii As KeyValuePair(Of String, Index) In _indexes
                    ii.Value.Remove(previous)
                    ii.Value.Add(value)
                Next

                If IsSorted Then
                    _suppressListChanged = False
                    _sortingIndex.Remove(previous)
                    _sortingIndex.Add(value)
                    OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Throws NotSupportedException unless removal was allowed at construction. Otherwise it
        ''' maps a sorted position to the base list the same way the Item setter does.
        ''' </summary>
        Protected Overrides Sub RemoveAtCore(index As Integer)
            If _allowRemove Then
                Dim existing As T = Item(index)

                If IsSorted Then
                    _suppressListChanged = True
                End If

                MyBase.RemoveAtCore(If(IsSorted, MyBase.IndexOf(existing), index))

                For Each ii As Index In _indexes.Values
                    ii.Remove(existing)
                Next

                If IsSorted Then
                    _suppressListChanged = False
                    _sortingIndex.Remove(existing)
                    OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
                End If
            Else
                Throw New NotSupportedException
            End If
        End Sub

        ''' <summary>
        ''' A property name that is already indexed is ignored, and a new index is filled with the
        ''' current items. SupportsSearching always returns True here, so the throw is reached only
        ''' through an override.
        ''' </summary>
        Public Overridable Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex
            If SupportsSearching Then
                If Not _indexes.ContainsKey([property].Name) Then
                    Dim newIndex As Index = New Index([property])
                    _indexes.Add([property].Name, newIndex)
                    InitIndex(newIndex)
                End If
            Else
                Throw New NotSupportedException()
            End If
        End Sub

        ''' <summary>
        ''' The factory's result is passed to Add and then returned.
        ''' </summary>
        Public Overridable Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
            If AllowNew Then
                Dim newItem As T = _createNewInstanceMethod(Me)
                Add(newItem)
                Return newItem
            Else
                Throw New NotSupportedException
            End If
        End Function

        Public Overridable ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
            Get
                Return _allowEdit
            End Get
        End Property
        Private ReadOnly _allowEdit As Boolean

        Public Overridable ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
            Get
                Return (_createNewInstanceMethod IsNot Nothing)
            End Get
        End Property

        Public Overridable ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
            Get
                Return _allowRemove
            End Get
        End Property
        Private ReadOnly _allowRemove As Boolean

        ''' <summary>
        ''' The previous sorted index is cleared so its entries stop refiling. A new one is then
        ''' built over the current items, and a Reset is raised because every position may change.
        ''' </summary>
        Public Overridable Sub ApplySort([property] As System.ComponentModel.PropertyDescriptor, direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort
            If SupportsSorting Then
                If _sortingIndex IsNot Nothing Then
                    _sortingIndex.Clear()
                End If
                _sortingIndex = New Index([property], direction)
                InitIndex(_sortingIndex)
                OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
            Else
                Throw New NotSupportedException
            End If
        End Sub

        ''' <summary>
        ''' Returns a position, or -1 when the property has no index or no item matches. The sort
        ''' property is answered directly by the sorted index. Other properties go through their
        ''' search index, and the found item is converted with IndexOf, which gives a sorted-view
        ''' position while sorted.
        ''' </summary>
        Public Overridable Function Find([property] As System.ComponentModel.PropertyDescriptor, key As Object) As Integer Implements System.ComponentModel.IBindingList.Find
            If SupportsSearching Then
                Dim item As T

                If _sortingIndex IsNot Nothing AndAlso [property].Name = _sortingIndex.[Property].Name Then
                    Return _sortingIndex.IndexOf(key)
                End If

                If _indexes.ContainsKey([property].Name) Then
                    item = _indexes([property].Name).Find(key)
                    If item IsNot Nothing Then
                        Return IndexOf(item)
                    End If
                End If

                Return -1
            Else
                Throw New NotSupportedException
            End If
        End Function

        ''' <summary>
        ''' Files each item currently in the list.
        ''' </summary>
        Private Sub InitIndex(targetIndex As Index)
            For Each item As T In Me
                targetIndex.Add(item)
            Next
        End Sub

        Public Overridable ReadOnly Property IsSorted As Boolean Implements System.ComponentModel.IBindingList.IsSorted
            Get
                Return (_sortingIndex IsNot Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Custom storage lets OnListChanged test for subscribers before raising. An exception from
        ''' a handler is caught and discarded, which also ends the call chain at that handler.
        ''' </summary>
        Public Custom Event ListChanged As System.ComponentModel.ListChangedEventHandler Implements System.ComponentModel.IBindingList.ListChanged
            AddHandler(value As System.ComponentModel.ListChangedEventHandler)
                If _listChangedHandler Is Nothing Then
                    _listChangedHandler = value
                Else
                    _listChangedHandler = CType([Delegate].Combine(_listChangedHandler, value), System.ComponentModel.ListChangedEventHandler)
                End If
            End AddHandler
            RemoveHandler(value As System.ComponentModel.ListChangedEventHandler)
                If _listChangedHandler IsNot Nothing Then
                    _listChangedHandler = CType([Delegate].Remove(_listChangedHandler, value), System.ComponentModel.ListChangedEventHandler)
                    ' After removal the field is set back to Nothing when no handlers remain.
                    Dim invocationList As [Delegate]() = If(_listChangedHandler Is Nothing, Nothing, _listChangedHandler.GetInvocationList())
                    If invocationList Is Nothing OrElse (invocationList.Length = 0) Then
                        _listChangedHandler = Nothing
                    End If
                End If
            End RemoveHandler
            RaiseEvent(sender As System.Object, e As System.ComponentModel.ListChangedEventArgs)
                If _listChangedHandler IsNot Nothing Then
                    Try
                        _listChangedHandler(sender, e)
                    Catch ex As Exception
                    End Try
                End If
            End RaiseEvent
        End Event
        Private _listChangedHandler As System.ComponentModel.ListChangedEventHandler

        ''' <summary>
        ''' Runs the base handling first, then the event overload. e must be a ListChangedEventArgs,
        ''' or CType throws InvalidCastException.
        ''' </summary>
        Protected Overloads Overrides Sub OnListChanged(e As IEventArgs)
            MyBase.OnListChanged(e)
            OnListChanged(CType(e, System.ComponentModel.ListChangedEventArgs))
        End Sub

        Private Overloads Sub OnListChanged(e As System.ComponentModel.ListChangedEventArgs)
            ' Withholds the event while _suppressListChanged is set.
            If SupportsChangeNotification AndAlso Not _suppressListChanged AndAlso _listChangedHandler IsNot Nothing Then
                RaiseEvent ListChanged(Me, e)
            End If
        End Sub

        ''' <summary>
        ''' Clearing detaches the index's entries before it is dropped; an unknown name does
        ''' nothing.
        ''' </summary>
        Public Overridable Sub RemoveIndex([property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex
            If SupportsSearching Then
                If _indexes.ContainsKey([property].Name) Then
                    Dim existingIndex As Index = _indexes.Item([property].Name)
                    existingIndex.Clear()
                    _indexes.Remove([property].Name)
                End If
            Else
                Throw New NotSupportedException
            End If
        End Sub

        ''' <summary>
        ''' Does nothing when no sort is applied. Otherwise the view returns to base order,
        ''' announced by a Reset.
        ''' </summary>
        Public Overridable Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort
            If SupportsSorting Then
                If _sortingIndex IsNot Nothing Then
                    _sortingIndex.Clear()
                    _sortingIndex = Nothing
                    OnListChanged(New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
                End If
            Else
                Throw New NotSupportedException()
            End If
        End Sub

        Public Overridable ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
            Get
                ' Ascending is reported when no sort is applied.
                Return If(_sortingIndex Is Nothing, Global.System.ComponentModel.ListSortDirection.Ascending, _sortingIndex.SortDirection)
            End Get
        End Property

        Public Overridable ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
            Get
                If _sortingIndex IsNot Nothing Then
                    Return _sortingIndex.[Property]
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' SupportsChangeNotification, SupportsSearching and SupportsSorting all return True.
        ''' </summary>
        Public Overridable ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        Public Overridable ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
            Get
                Return True
            End Get
        End Property

        Public Overridable ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
