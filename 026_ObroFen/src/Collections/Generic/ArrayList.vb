' Observable list backed by an array that grows by a bounded step. It raises CollectionChanged
' when Add, Insert, an in-range indexer write, Move, RemoveAt or Clear acts. Elements live in
' _items, with _count marking how many slots are in use. IndexOf lazily builds an
' item-to-first-position dictionary in _indices, and every mutating member sets that cache to
' Nothing so the next lookup rebuilds it. Indexer reads and writes, RemoveAt and Move ignore
' out-of-range positions instead of throwing, and the nested Enumerator reads the owner's live
' fields on each step.
Imports System.Collections
Imports System.Collections.Specialized
Imports ObroFen.Interfaces.Generic
Namespace Collections.Generic
    Public Class ArrayList(Of T)
        Inherits Object
        Implements IList(Of T), INotifyCollectionChanged

#Region "Private Fields"
        ''' <summary>
        ''' Cache from each item to the index of its first occurrence; Nothing means stale, and
        ''' IndexOf rebuilds it on demand.
        ''' </summary>
        Private _indices As AllowNullDictionary(Of T, Integer)
        Private _initialCapacity As Integer
        Private _items() As T
        ''' <summary>
        ''' Upper bound on how many slots one growth step adds; the constructor forces it to at
        ''' least 4.
        ''' </summary>
        Private _maxIncrease As Integer
#End Region

#Region "Public Constructors"
        Public Sub New()
            Me.New(DefaultInitialCapacity, DefaultMaxIncrease)
        End Sub

        Public Sub New(initialCapacity As Integer, maxIncrease As Integer)
            _initialCapacity = initialCapacity
            _maxIncrease = Math.Max(4, maxIncrease)
            Me.Clear()
        End Sub
#End Region

#Region "Public Methods"
        Public Sub Add(item As T) Implements ICollection(Of T).Add
            ' The event args are built before _count changes, so they carry the position the item
            ' is stored at.
            Dim args As NotifyCollectionChangedEventArgs = New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, item, _count)

            _indices = Nothing

            If _items.Length = _count Then
                ' Growth doubles small arrays and adds at most _maxIncrease slots to large ones.
                ' With the defaults, 4 full slots grow to 8, while 100 grow to 164.
                Dim increase As Integer = If(_count > _maxIncrease, _maxIncrease, _count)
                Dim tmp() As T = DirectCast(Array.CreateInstance(GetType(T), _count + increase), T())

                Array.Copy(_items, tmp, _count)
                _items = tmp
            End If

            _items(_count) = item

            _count += 1

            OnCollectionChanged(args)
        End Sub

        Public Sub Clear() Implements ICollection(Of T).Clear
            _indices = Nothing
            _count = 0
            ' Clear allocates a fresh array of the initial capacity instead of wiping the old one,
            ' so an array returned earlier by GetItems keeps its contents.
            _items = DirectCast(Array.CreateInstance(GetType(T), _initialCapacity), T())

            OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset))
        End Sub

        Public Function Contains(item As T) As Boolean Implements ICollection(Of T).Contains
            Return Me.IndexOf(item) >= 0
        End Function

        Public Sub CopyTo(array() As T, arrayIndex As Integer) Implements ICollection(Of T).CopyTo
            ' Copies only the used slots, starting at position 0 of the backing array.
            System.Array.Copy(_items, 0, array, arrayIndex, _count)
        End Sub

        Public ReadOnly Property Count As Integer Implements ICollection(Of T).Count
            Get
                Return _count
            End Get
        End Property

        Private Function IEnumerableOf_GetEnumerator() As System.Collections.Generic.IEnumerator(Of T) Implements System.Collections.Generic.IEnumerable(Of T).GetEnumerator
            Return New Enumerator(Me)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return IEnumerableOf_GetEnumerator()
        End Function

        Public Function GetItems() As T()
            ' Returns the backing array itself, including unused slots past Count. Writes through
            ' it raise no event and do not clear the _indices cache.
            Return _items
        End Function

        Public Function IndexOf(item As T) As Integer Implements IList(Of T).IndexOf
            Dim index As AllowNullDictionary(Of T, Integer) = _indices

            If index Is Nothing Then
                index = New AllowNullDictionary(Of T, Integer)()

                ' Only the first occurrence of a duplicate is recorded, which matches the
                ' first-match result of a linear search.
                For i As Integer = 0 To _count - 1 Step 1
                    Dim key As T = _items(i)

                    If Not index.ContainsKey(key) Then
                        index.Add(key, i)
                    End If
                Next

                _indices = index
            End If

            If Not index.ContainsKey(item) Then
                Return -1
            End If

            Return index(item)
        End Function

        Public Sub Insert(index As Integer, item As T) Implements IList(Of T).Insert
            _indices = Nothing
            ' Negative positions clamp to 0, and positions at or past the end append through Add,
            ' which raises its own event.
            index = Math.Max(0, index)

            If index >= _count Then
                Add(item)
                Return
            End If

            ' When the array is full, the elements are copied into a larger array with a one-slot
            ' gap at index. Otherwise they shift right in place into the spare slot past _count;
            ' Array.Copy handles the overlapping ranges correctly.
            If _items.Length = _count Then
                Dim increase As Integer = If(_count > _maxIncrease, _maxIncrease, _count)
                Dim tmp() As T = DirectCast(Array.CreateInstance(GetType(T), _count + increase), T())

                If index = 0 Then
                    Array.Copy(_items, 0, tmp, 1, _count)
                Else
                    Array.Copy(_items, tmp, index)
                    Array.Copy(_items, index, tmp, index + 1, _count - index)
                End If

                _items = tmp
            Else
                If index = 0 Then
                    Array.Copy(_items, 0, _items, 1, _count)
                Else
                    Array.Copy(_items, index, _items, index + 1, _count - index)
                End If
            End If

            _items(index) = item
            _count += 1
            OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, item, index))
        End Sub

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of T).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Default Public Property Item(index As Integer) As T Implements IList(Of T).Item
            Get
                ' Out-of-range reads return the default value of T instead of throwing.
                If index >= 0 AndAlso index < _count Then
                    Return _items(index)
                End If

                Return Nothing
            End Get
            Set
                _indices = Nothing

                ' Out-of-range writes are silently ignored, though the cache has already been
                ' cleared.
                If index >= 0 AndAlso index < _count Then
                    Dim args As NotifyCollectionChangedEventArgs = New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Replace, value, _items(index), index)
                    _items(index) = value
                    OnCollectionChanged(args)
                End If
            End Set
        End Property

        Public Sub Move(oldIndex As Integer, newIndex As Integer) Implements IList(Of T).Move
            ' Only moves between two distinct valid positions; any other call does nothing and
            ' raises no event.
            If (oldIndex >= 0 AndAlso oldIndex < _count) AndAlso (newIndex >= 0 AndAlso newIndex < _count AndAlso oldIndex <> newIndex) Then
                Dim value As T = Me(oldIndex)
                _indices = Nothing

                ' Shifts the elements between the two positions one step toward oldIndex, then
                ' writes the value into the freed slot. Example: moving 5 to 2 copies slots 2 to 4
                ' into 3 to 5 and writes the value at 2.
                If oldIndex > newIndex Then
                    Array.Copy(_items, newIndex, _items, newIndex + 1, oldIndex - newIndex)
                Else
                    Array.Copy(_items, oldIndex + 1, _items, oldIndex, newIndex - oldIndex)
                End If

                _items(newIndex) = value
                OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Move, value, newIndex, oldIndex))
            End If
        End Sub

        Public Function Remove(item As T) As Boolean Implements ICollection(Of T).Remove
            ' Removes only the first occurrence, found through the cached index.
            Dim index As Integer = Me.IndexOf(item)
            _indices = Nothing

            If index >= 0 Then
                Me.RemoveAt(index)
                Return True
            End If

            Return False
        End Function

        Public Sub RemoveAt(index As Integer) Implements IList(Of T).RemoveAt
            If index >= 0 AndAlso index < _count Then
                Dim args As NotifyCollectionChangedEventArgs = New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, _items(index), index)
                _indices = Nothing
                ' Shifts the tail left by one. The array length does not change, so capacity is
                ' released only by TrimToSize.
                Array.Copy(_items, index + 1, _items, index, _count - index - 1)
                _count -= 1
                OnCollectionChanged(args)
            End If
        End Sub

        Public Sub TrimToSize()
            ' An empty list is reset to the initial capacity rather than to zero slots; otherwise
            ' the array is cut to exactly _count.
            Dim size As Integer = If(_count = 0, _initialCapacity, _count)

            If size <> _items.Length Then
                Dim items() As T = DirectCast(Array.CreateInstance(GetType(T), size), T())

                Array.Copy(_items, items, _count)
                _items = items
            End If
        End Sub
#End Region

#Region "Events"
        Public Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged
        Protected Overridable Sub OnCollectionChanged(ByVal e As NotifyCollectionChangedEventArgs)
            RaiseEvent CollectionChanged(Me, e)
        End Sub

#End Region

#Region "Private Classes"
        ''' <summary>
        ''' Holds no snapshot: it reads _count and _items from the owner on every call, so changes
        ''' made during enumeration are seen and no error is raised.
        ''' </summary>
        Private Class Enumerator

#Region "Private Fields"
            Implements IEnumerator(Of T)

            Public ReadOnly Property Current As T Implements IEnumerator(Of T).Current
                Get
                    ' Before the first MoveNext or after the end, Current yields the default of T.
                    If _currentIndex >= _owner._count OrElse _currentIndex < 0 Then
                        Return Nothing
                    End If

                    Return _owner._items(_currentIndex)
                End Get
            End Property

            Private _currentIndex As Integer

            Private _owner As ArrayList(Of T)

#End Region

#Region "Public Constructors"
            Public Sub New(owner As ArrayList(Of T))
                _currentIndex = -1
                _owner = owner
            End Sub

#End Region

#Region "Private Properties"
            Private ReadOnly Property IEnumerator_Current As Object Implements System.Collections.IEnumerator.Current
                Get
                    Return Me.Current
                End Get
            End Property

#End Region

#Region "Public Methods"
            Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
                _currentIndex += 1
                Return _currentIndex < _owner._count
            End Function

            Public Sub Reset() Implements System.Collections.IEnumerator.Reset
                _currentIndex = -1
            End Sub

#End Region

#Region "IDisposable Support"
            Private disposedValue As Boolean ' To detect redundant calls

            ' This code added by Visual Basic to correctly implement the disposable pattern.
            Protected Overridable Sub Dispose(ByVal disposing As Boolean)
                ' No resources are held, so disposing only sets the flag.
                If Not disposedValue Then
                End If

                disposedValue = True
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
                ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub
#End Region

        End Class

#End Region

#Region "Public Fields"
        ''' <summary>
        ''' Defaults used by the parameterless constructor: 4 initial slots and growth steps of at
        ''' most 64.
        ''' </summary>
        Public Const DefaultInitialCapacity As Integer = 4
        Public Const DefaultMaxIncrease As Integer = 64
#End Region

        Private _count As Integer = 0
    End Class
End Namespace
