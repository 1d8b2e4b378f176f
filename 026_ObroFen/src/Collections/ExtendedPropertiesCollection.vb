' Gives a string-keyed dictionary view of properties kept in a trie that a container supplies,
' with values inherited through a chain of containers reached by GetInheritedPropertiesContainer.
' Reads walk from this container outward, and the first level holding the key wins. A separate
' logically-removed node lists keys removed at this level, so inherited values for those keys stay
' hidden. Writes always go to this level's own properties node, which is created on first use, and
' they clear any matching removed marker. Enumeration, Count, Keys, Values, CopyTo and
' ToDictionary all run the same layered walk, which drops shadowed and removed keys.
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports System.Collections
Imports System.Runtime.CompilerServices

Namespace Collections
    Public Class ExtendedPropertiesCollection
        Implements IEnumerable, IDictionary
        ''' <summary>
        ''' Supplies the storage, the node indices and the start of the inheritance chain.
        ''' </summary>
        Private ReadOnly _container As IExtendedPropertiesContainer
        ''' <summary>
        ''' Trie node listing keys removed at this level, or -1 when there is none. Keys listed here
        ''' hide the same keys in inherited containers.
        ''' </summary>
        Private _logicalRemovedTrieIndex As Integer
        ''' <summary>
        ''' This level's own properties node, or -1 until the first write or after it becomes empty.
        ''' </summary>
        Private _propertiesTrieIndex As Integer
        ''' <summary>
        ''' Obtained from the container. Both index fields refer to nodes inside it.
        ''' </summary>
        Private ReadOnly _storage As Trie(Of Object, Object)


        ''' <summary>
        ''' Asks for the indices with False, so building a view never creates nodes. Absent nodes
        ''' come back as -1, which every method checks.
        ''' </summary>
        Public Sub New(container As IExtendedPropertiesContainer)
            _container = container
            _storage = container.GetPropertiesStorage
            _propertiesTrieIndex = container.GetPropertiesTrieIndex(False)
            _logicalRemovedTrieIndex = container.GetLogicalRemovedTrieIndex(False)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New Enumerator(Me)
        End Function

        ''' <summary>
        ''' Yields (hash code, key, value) tuples level by level, starting at this collection and
        ''' moving outward through inherited containers.
        ''' </summary>
        Private Class Enumerator
            Implements IEnumerator
            ''' <summary>
            ''' Item1 is the hash code passed back to TryIndexOf, Item2 the key and Item3 the value.
            ''' </summary>
            Protected _current As (Integer, Object, Object)
            ''' <summary>
            ''' One enumerator per level, in chain order. The head is the level currently being
            ''' read.
            ''' </summary>
            Private _currentEnumerator As Queue(Of IEnumerator(Of (Integer, Object, Object)))
            Private _properties As ExtendedPropertiesCollection
            ''' <summary>
            ''' Keys already seen. Nearer levels are read first, so an inherited copy of a key that
            ''' exists closer is skipped.
            ''' </summary>
            Private ReadOnly _uniqueKeys As HashSet(Of String)

            Public Sub New(properties As ExtendedPropertiesCollection)
                _uniqueKeys = New HashSet(Of String)
                _properties = properties
            End Sub

            ''' <summary>
            ''' Boxes a KeyValuePair(Of String, Object), casting the stored key object to String.
            ''' </summary>
            Public Overridable ReadOnly Property Current As Object Implements IEnumerator.Current
                Get
                    Return New KeyValuePair(Of String, Object)(CType(_current.Item2, String), _current.Item3)
                End Get
            End Property

            ''' <summary>
            ''' The queue is built lazily on the first call.
            ''' </summary>
            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                If _currentEnumerator Is Nothing Then
                    Reset()
                End If

                While _currentEnumerator.Count <> 0
                    If _currentEnumerator.Peek.MoveNext Then
                        _current = _currentEnumerator.Peek.Current
                        Dim key As String = CType(_current.Item2, String)
                        ' Add runs before the removed check, so a masked key still enters the set.
                        ' Example: "a" is removed here and exists in both parent and grandparent.
                        ' The parent's "a" is skipped as removed, and the grandparent's "a" is
                        ' skipped as a duplicate.
                        If _uniqueKeys.Add(key) = False OrElse (_properties._logicalRemovedTrieIndex <> -1 AndAlso _properties._storage.TryIndexOf(_properties._logicalRemovedTrieIndex, key, _current.Item1) <> -1) Then
                            Continue While
                        End If
                        Return True
                    Else
                        ' This level is exhausted, so drop it and continue with the next inherited
                        ' level.
                        _currentEnumerator.Dequeue()
                    End If
                End While

                Return False
            End Function

            ''' <summary>
            ''' Rebuilds the queue by walking the whole chain. A level without a properties node
            ''' adds nothing, but the walk still continues past it.
            ''' </summary>
            Public Sub Reset() Implements IEnumerator.Reset
                Dim container As IExtendedPropertiesContainer = _properties._container
                Dim storage As Trie(Of Object, Object) = _properties._storage
                Dim propertiesTrieIndex As Integer = _properties._propertiesTrieIndex
                _uniqueKeys.Clear()
                ' A fresh queue discards any partly consumed level enumerators.
                _currentEnumerator = New Queue(Of IEnumerator(Of (Integer, Object, Object)))
                Do
                    If propertiesTrieIndex <> -1 Then
                        _currentEnumerator.Enqueue(storage.GetHashCodeKeyValueTuple(propertiesTrieIndex).GetEnumerator)
                    End If

                    container = container.GetInheritedPropertiesContainer
                    If container Is Nothing Then Exit Do
                    storage = container.GetPropertiesStorage
                    propertiesTrieIndex = container.GetPropertiesTrieIndex(False)
                Loop
            End Sub
        End Class

        ''' <summary>
        ''' Routes through the Item setter, so adding an existing key overwrites its value rather
        ''' than failing.
        ''' </summary>
        Public Sub Add(key As Object, value As Object) Implements IDictionary.Add
            Item(CType(key, String)) = value
        End Sub

        ''' <summary>
        ''' Drops only this level's own nodes. Removing the removed-markers node makes inherited
        ''' values for those keys visible again.
        ''' </summary>
        Public Sub Clear() Implements IDictionary.Clear
            If _logicalRemovedTrieIndex <> -1 Then
                _storage.RemoveAt(_logicalRemovedTrieIndex)
                _logicalRemovedTrieIndex = -1
            End If

            If _propertiesTrieIndex <> -1 Then
                _storage.RemoveAt(_propertiesTrieIndex)
                _propertiesTrieIndex = -1
            End If
        End Sub

        Public Function Contains(key As Object) As Boolean Implements IDictionary.Contains
            Return ContainsKey(CType(key, String))
        End Function

        ''' <summary>
        ''' Writes one DictionaryEntry per visible key, in enumeration order, into consecutive slots
        ''' starting at index.
        ''' </summary>
        Public Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            Dim e = New DictionaryEnumerator(Me)
            While e.MoveNext
                array.SetValue(e.Entry, index)
                index += 1
            End While
        End Sub

        ''' <summary>
        ''' Counts by running a full layered enumeration, so each call walks every level.
        ''' </summary>
        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Dim e = New Enumerator(Me)
                Dim ret As Integer = 0
                While e.MoveNext
                    ret += 1
                End While

                Return ret
            End Get
        End Property

        ''' <summary>
        ''' Kept private so that the public GetEnumerator yields KeyValuePair items, while the
        ''' IDictionary path yields DictionaryEntry items.
        ''' </summary>
        Private Function GetEnumerator1() As IDictionaryEnumerator Implements IDictionary.GetEnumerator
            Return New DictionaryEnumerator(Me)
        End Function

        Public ReadOnly Property IsFixedSize As Boolean Implements IDictionary.IsFixedSize
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements IDictionary.IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Private Property IDictionary_Item(key As Object) As Object Implements IDictionary.Item
            Get
                Return Me.Item(CType(key, String))
            End Get
            Set(value As Object)
                Me.Item(CType(key, String)) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns a snapshot ArrayList built by enumeration, not a live view.
        ''' </summary>
        Public ReadOnly Property Keys As ICollection Implements IDictionary.Keys
            Get
                Dim e = New DictionaryEnumerator(Me)
                Dim result = New ArrayList
                While e.MoveNext
                    result.Add(e.Key)
                End While

                Return result
            End Get
        End Property

        ''' <summary>
        ''' Discards the Boolean result of the String overload.
        ''' </summary>
        Private Sub Remove(key As Object) Implements IDictionary.Remove
            Remove(CType(key, String))
        End Sub

        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Values As ICollection Implements IDictionary.Values
            Get
                Dim e = New DictionaryEnumerator(Me)
                Dim result = New ArrayList
                While e.MoveNext
                    result.Add(e.Value)
                End While

                Return result
            End Get
        End Property

        ''' <summary>
        ''' A Nothing key is hashed as an empty string, but the key itself is passed on unchanged.
        ''' </summary>
        Public Function ContainsKey(key As String) As Boolean
            Return ContainsKeyCore(_container, _storage, _propertiesTrieIndex, key, (If(key, String.Empty)).GetHashCode)
        End Function

        ''' <summary>
        ''' Always checks this collection's own removed list (the fields, not the parameters) before
        ''' walking from the given container. So when Remove passes the inherited container, a key
        ''' already masked here reports False.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function ContainsKeyCore(container As IExtendedPropertiesContainer, storage As Trie(Of Object, Object), propertiesTrieIndex As Integer, key As String, hashCode As Integer) As Boolean
            If _logicalRemovedTrieIndex <> -1 AndAlso _storage.TryIndexOf(_logicalRemovedTrieIndex, key, hashCode) <> -1 Then
                Return False
            Else
' Each pass tests one level's properties node, then moves to the next inherited container until
' the chain ends.
LOOPSTART:
                If propertiesTrieIndex <> -1 AndAlso storage.TryIndexOf(propertiesTrieIndex, key, hashCode) <> -1 Then
                    Return True
                Else
                    container = container.GetInheritedPropertiesContainer
                    If container Is Nothing Then
                        Return False
                    Else
                        storage = container.GetPropertiesStorage
                        propertiesTrieIndex = container.GetPropertiesTrieIndex(False)
                        GoTo LOOPSTART
                    End If
                End If
            End If
        End Function

        ''' <summary>
        ''' Merges only this level's own values, never inherited ones, into the destination,
        ''' overwriting equal keys, then copies the removed markers. Destination nodes are requested
        ''' with True only when there is something to copy.
        ''' </summary>
        Public Sub CopyTo(destination As ExtendedPropertiesCollection)
            If Me._propertiesTrieIndex <> -1 Then
                Dim propertiesTrieIndex = destination._propertiesTrieIndex

                If propertiesTrieIndex = -1 Then
                    propertiesTrieIndex = destination._container.GetPropertiesTrieIndex(True)
                    destination._propertiesTrieIndex = propertiesTrieIndex
                End If

                For Each n In _storage.GetHashCodeKeyValueTuple(_propertiesTrieIndex)
                    ' IndexOf is used as find-or-add here, so a key the destination lacks gets a
                    ' new slot before its value is set.
                    destination._storage.Value(destination._storage.IndexOf(propertiesTrieIndex, n.Item2, n.Item1)) = n.Item3
                Next n
            End If

            If Me._logicalRemovedTrieIndex <> -1 Then
                Dim logicalRemovedTrieIndex = destination._logicalRemovedTrieIndex

                If logicalRemovedTrieIndex = -1 Then
                    logicalRemovedTrieIndex = destination._container.GetLogicalRemovedTrieIndex(True)
                    destination._logicalRemovedTrieIndex = logicalRemovedTrieIndex
                End If

                For Each n In _storage.GetHashCodeKeyValueTuple(_logicalRemovedTrieIndex)
                    ' The result is discarded. The call only registers the key in the
                    ' destination's removed list.
                    destination._storage.IndexOf(logicalRemovedTrieIndex, n.Item2, n.Item1)
                Next n
            End If
        End Sub


        ''' <summary>
        ''' With includeLogicalDeleted False, copies only own values not listed in this level's
        ''' removed node, and copies no removed markers. The destination node is created only once a
        ''' qualifying entry is found, so an empty result leaves the destination untouched.
        ''' </summary>
        Public Sub CopyTo(destination As ExtendedPropertiesCollection, includeLogicalDeleted As Boolean)
            If includeLogicalDeleted Then
                CopyTo(destination)
                Return
            End If

            If (Me._propertiesTrieIndex <> -1) Then
                Dim propertiesTrieIndex = destination._propertiesTrieIndex
                For Each n In _storage.GetHashCodeKeyValueTuple(_propertiesTrieIndex)
                    If Me._logicalRemovedTrieIndex = -1 OrElse _storage.TryIndexOf(_logicalRemovedTrieIndex, n.Item2, n.Item1) = -1 Then
                        If propertiesTrieIndex = -1 Then
                            propertiesTrieIndex = destination._container.GetPropertiesTrieIndex(True)
                            destination._propertiesTrieIndex = propertiesTrieIndex
                        End If

                        destination._storage.Value(destination._storage.IndexOf(propertiesTrieIndex, n.Item2, n.Item1)) = n.Item3
                    End If
                Next n
            End If
        End Sub

        ''' <summary>
        ''' Returns Nothing for a masked key, for a key found on no level and for a stored Nothing
        ''' alike. It never throws for a missing key.
        ''' </summary>
        Default Public Property Item(key As String) As Object
            Get
                Dim hashCode As Integer = (If(key, String.Empty)).GetHashCode
                If _logicalRemovedTrieIndex <> -1 AndAlso _storage.TryIndexOf(_logicalRemovedTrieIndex, key, hashCode) <> -1 Then
                    Return Nothing
                Else
                    Dim container As IExtendedPropertiesContainer = _container
                    Dim storage As Trie(Of Object, Object) = _storage
                    Dim propertiesTrieIndex As Integer = _propertiesTrieIndex

                    Do
                        If propertiesTrieIndex <> -1 Then
                            Dim index = storage.TryIndexOf(propertiesTrieIndex, key, hashCode)
                            If index <> -1 Then
                                Return storage.Value(index)
                            End If
                        End If

                        container = container.GetInheritedPropertiesContainer
                        If container Is Nothing Then
                            Return Nothing
                        End If

                        storage = container.GetPropertiesStorage
                        propertiesTrieIndex = container.GetPropertiesTrieIndex(False)
                    Loop
                End If

            End Get

            Set(value As Object)
                ' Always writes to this level, even when the key only exists on an inherited
                ' level, so the new value shadows the inherited one.
                Dim hashCode As Integer = (If(key, String.Empty)).GetHashCode
                ' Creates this level's properties node on the first write.
                If _propertiesTrieIndex = -1 Then
                    _propertiesTrieIndex = _container.GetPropertiesTrieIndex(True)
                End If
                _storage.Value(_storage.IndexOf(_propertiesTrieIndex, key, hashCode)) = value
                'remove the logical removed item
                If _logicalRemovedTrieIndex <> -1 Then
                    Dim index = _storage.TryIndexOf(_logicalRemovedTrieIndex, key, hashCode)
                    If index <> -1 Then
                        ' Removes the marker. If the removed node is then empty, the node itself
                        ' is removed and the field is reset to -1, so later checks skip it.
                        _storage.RemoveAt(index)
                        If _storage.HasChildren(_logicalRemovedTrieIndex) = False Then
                            _storage.RemoveAt(_logicalRemovedTrieIndex)
                            _logicalRemovedTrieIndex = -1
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Two cases. If the key is stored at this level, it is deleted, an emptied node is pruned,
        ''' and a marker is added so inherited copies stay hidden: with own "a"=1 and parent "a"=2,
        ''' Item("a") then returns Nothing, not 2. If the key exists only on an inherited level,
        ''' only the marker is added. Returns False when the key is not visible.
        ''' </summary>
        Public Function Remove(key As String) As Boolean
            Dim hashCode As Integer = (If(key, String.Empty)).GetHashCode

            If _propertiesTrieIndex <> -1 Then
                Dim index = _storage.TryIndexOf(_propertiesTrieIndex, key, hashCode)
                If index <> -1 Then
                    _storage.RemoveAt(index)
                    If _storage.HasChildren(_propertiesTrieIndex) = False Then
                        _storage.RemoveAt(_propertiesTrieIndex)
                        _propertiesTrieIndex = -1
                    End If

                    ' The marker is recorded even when no inherited level holds the key.
                    If _logicalRemovedTrieIndex = -1 Then
                        _logicalRemovedTrieIndex = _container.GetLogicalRemovedTrieIndex(True)
                    End If
                    _storage.IndexOf(_logicalRemovedTrieIndex, key, hashCode)
                    Return True
                End If
            End If

            ' Starts the search at the inherited container, since this level is already known not
            ' to hold the key.
            Dim inheritedProperties = _container.GetInheritedPropertiesContainer
            If inheritedProperties IsNot Nothing AndAlso ContainsKeyCore(inheritedProperties, inheritedProperties.GetPropertiesStorage, inheritedProperties.GetPropertiesTrieIndex(False), key, hashCode) Then
                If _logicalRemovedTrieIndex = -1 Then
                    _logicalRemovedTrieIndex = _container.GetLogicalRemovedTrieIndex(True)
                End If

                _storage.IndexOf(_logicalRemovedTrieIndex, key, hashCode)
                Return True
            End If

            Return False
        End Function

        ''' <summary>
        ''' A Nothing key is stored under an empty string. Because Nothing and "" are distinct keys
        ''' during enumeration, both can appear, and whichever comes later overwrites the other.
        ''' </summary>
        Public Function ToDictionary() As Dictionary(Of String, Object)
            Dim d As Dictionary(Of String, Object) = New Dictionary(Of String, Object)

            Dim e = New DictionaryEnumerator(Me)

            While e.MoveNext
                d(If(e.Key, String.Empty)) = e.Value
            End While

            Return d
        End Function

        ''' <summary>
        ''' Exposes the same current tuple as Key, Value and Entry. Key is the raw stored object,
        ''' not a cast String.
        ''' </summary>
        Private Class DictionaryEnumerator
            Inherits Enumerator
            Implements IDictionaryEnumerator

            Public Sub New(properties As ExtendedPropertiesCollection)
                MyBase.New(properties)
            End Sub
            Public ReadOnly Property Entry As DictionaryEntry Implements IDictionaryEnumerator.Entry
                Get
                    Return New DictionaryEntry(_current.Item2, _current.Item3)
                End Get
            End Property
            Public ReadOnly Property Key As Object Implements IDictionaryEnumerator.Key
                Get
                    Return _current.Item2
                End Get
            End Property
            Public ReadOnly Property Value As Object Implements IDictionaryEnumerator.Value
                Get
                    Return _current.Item3
                End Get
            End Property
        End Class
    End Class
End Namespace
