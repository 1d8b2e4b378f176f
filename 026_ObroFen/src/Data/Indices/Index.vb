' Groups the rows of a source collection into per-key row collections held in the `_rows` trie,
' and keeps each group in the same relative order as the source. Rows must pass a row-state filter
' before they are grouped. InitRow and Register compute a row's keys, then find or create its
' group under the instance lock and record the group's trie slot with TrieIndex. They then insert
' the row at a position found by binary search over source positions. Unregister and Reset look up
' a group under the lock but change it only after the lock is released, and source Moves are
' handled by repositioning the row inside its group.
Imports System.Collections.Specialized
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports ObroFen.Common
Imports ObroFen.Data.Collections

Namespace Data.Indices


    Public Class Index
        Inherits Index(Of Collections.ModelRowCollection)
        Implements Data.Indexes.ModelIndex

        ''' <summary>
        ''' The rows stored under a single key.
        ''' </summary>
        Public Overloads Function GetRows(Of TKey)(key As TKey) As Collections.ModelRowCollection Implements Data.Indexes.ModelIndex.GetRows
            ' The single key goes through the ParamArray of Rows, so a key with no rows yet yields
            ' a new empty group rather than Nothing.
            Return Rows(key)
        End Function


#Region "Initialization"


        Public Sub New(container As IndexContainer,
                       itemsSource As Collections.ModelRowCollection,
                       rowState As DataViewRowState,
                       columns As ModelColumn())

            MyBase.New(container, itemsSource, rowState, columns)

        End Sub

        Public Overloads ReadOnly Property Rows(ParamArray keys As Object()) As Collections.ModelRowCollection Implements ModelIndex.Rows
            Get
                keys = GetKeys(keys)

                SyncLock Me
                    ' Finding the slot and lazily creating its collection happen under one lock,
                    ' so two callers asking for a new key cannot each store their own collection.
                    Return GetRows(keys, _rows.IndexOf(keys))
                End SyncLock
            End Get
        End Property

        Protected Overrides Sub _itemsSource_PreviewCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs)

            ' A Move changes no keys, so the row stays in its group and only its place inside the
            ' group is adjusted; the base handler is skipped for Moves.
            If e.Action = NotifyCollectionChangedAction.Move Then
                Dim row = DirectCast(e.NewItems(0), ModelRowBase)
                Dim rows = Me.Rows(GetKeys(row))
                Dim oldListIndex = rows.IndexOf(row)

                ' A row absent from its group, such as one excluded by the row-state filter, is
                ' ignored.
                If oldListIndex >= 0 Then
                    Dim newListIndex = PreferredIndex(rows, e.OldStartingIndex, e.NewStartingIndex)
                    If oldListIndex = newListIndex Then Return
                    rows.Move(oldListIndex, newListIndex)
                End If

                Return
            End If

            MyBase._itemsSource_PreviewCollectionChanged(sender, e)

        End Sub

        Protected Overrides Function GetBestfitRowsCore(ByVal keyCollections() As IEnumerable) As IEnumerable(Of ModelRowBase)

            Return CommonFunctions.GetBestfitItems(Of ModelRowBase, Collections.ModelRowCollection)(_rows, keyCollections)

        End Function

        Public Overrides Function GetRows(ByVal keySelector As CommonFunctions.KeySelector) As IEnumerable(Of ModelRowBase)

            Return CommonFunctions.GetItems(Of ModelRowBase, Collections.ModelRowCollection)(_rows, keySelector)

        End Function

        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Overloads Function GetRows(keys As Object(), trieIndex As Integer) As Collections.ModelRowCollection

            ' A slot returned by IndexOf may still be empty for a key path never used before; the
            ' collection is then created and stored in that slot.
            Dim rows = _rows.Value(trieIndex)

            If rows Is Nothing Then
                rows = New ModelRowCollection(Me, keys)
                _rows.Value(trieIndex) = rows
            End If

            Return rows
        End Function

        Protected Overrides Sub InitRow(ByVal row As ModelRowBase)

            ' GetDataViewRowState maps the row's state to flags; if none of them overlap
            ' `_rowState`, the row is not indexed at all.
            If (GetDataViewRowState(row.State) And _rowState) = 0 Then Return

            Dim listIndex As Integer
            Dim keys As Object() = GetKeys(row)
            Dim rows As Collections.ModelRowCollection

            SyncLock Me
                listIndex = _rows.IndexOf(keys)

                rows = GetRows(keys, listIndex)

                ' The slot is remembered per row so that KeysChanged and Unregister can find the
                ' group later without recomputing keys.
                TrieIndex(row) = listIndex
            End SyncLock
            Collections.ModelRowCollection.ModelRowCollectionService.InsertRow(rows, row, PreferredIndex(rows, row))

        End Sub

        Protected Overrides Function KeysChanged(ByVal row As ModelRowBase) As Boolean
            Dim trieIndex As Integer

            SyncLock Me
                trieIndex = Me.TrieIndex(row)
                ' A slot of -1 means the row is not registered and counts as changed; otherwise
                ' any difference from the slot of the row's current keys means it belongs to
                ' another group.
                Return trieIndex = -1 OrElse trieIndex <> _rows.TryIndexOf(GetKeys(row))
            End SyncLock

        End Function

        ''' <summary>
        ''' Binary search over the group, comparing each member's position in the source with the
        ''' row's source position. Example: members at source positions 2, 5, 9 and a row at 7 give
        ''' mid 1 (5&lt;7, low 2), then mid 2 (9&gt;7, high 1). The loop ends and returns 2, giving
        ''' 2, 5, 7, 9.
        ''' </summary>
        Private Overloads Function PreferredIndex(rows As Collections.ModelRowCollection, row As ModelRowBase) As Integer
            Dim count As Integer = rows.Count
            Dim index As Integer = _itemsSource.IndexOf(row)
            Dim test As Integer
            Dim low As Integer
            Dim high As Integer
            Dim mid As Integer

            ' A row first in the source goes to the front of its group, and one last in the source
            ' goes to the end, without searching.
            If count = 0 OrElse index = 0 Then
                Return 0
            ElseIf _itemsSource.Count = index + 1 Then

                ' Fast insert at the end

                Return count
            End If

            low = 0
            high = count - 1

            Do
                mid = (low + high) >> 1
                test = _itemsSource.IndexOf(rows, mid)
                If test = index Then
                    Return mid
                ElseIf test < index Then
                    low = mid + 1
                Else
                    high = mid - 1
                End If
            Loop While low <= high
            If test < index Then
                Return low
            Else
                Return mid
            End If

        End Function

        Private Overloads Function PreferredIndex(rows As Collections.ModelRowCollection, oldIndex As Integer, newIndex As Integer) As Integer
            Dim count As Integer = rows.Count
            Dim test As Integer
            Dim low As Integer
            Dim high As Integer
            Dim mid As Integer
            Dim min As Integer
            Dim max As Integer
            Dim direction As Integer

            If count = 0 OrElse newIndex = 0 Then
                Return 0
            ElseIf _itemsSource.Count = newIndex + 1 Then

                ' Fast insert at the end

                Return count
            End If

            low = 0
            high = count - 1

            ' [min, max] is the span of source positions shifted by the move. Example: old 2, new
            ' 6 gives min 2, max 5, direction +1, so a member at 4 is read as 5.
            If oldIndex < newIndex Then
                min = oldIndex
                max = newIndex - 1
                direction = 1
            Else
                min = newIndex + 1
                max = oldIndex
                direction = -1
            End If

            Do
                mid = (low + high) >> 1
                test = _itemsSource.IndexOf(rows, mid)
                ' The member at newIndex is read as being at oldIndex, and members inside [min,
                ' max] are shifted by direction before being compared with newIndex.
                If test = newIndex Then
                    test = oldIndex
                ElseIf min <= test AndAlso test <= max Then
                    test += direction
                End If
                If test = newIndex Then Return mid
                If test < newIndex Then
                    low = mid + 1
                Else
                    high = mid - 1
                End If
            Loop While low <= high
            If test < newIndex Then
                Return low
            Else
                Return mid
            End If

        End Function

        ''' <summary>
        ''' Returns Nothing for rows outside the row-state filter. The collection is found under the
        ''' lock, but the row is inserted only after Monitor.Exit, so the collection's change
        ''' handling never runs while the index lock is held. The local rows reference carries that
        ''' decision out of the lock.
        ''' </summary>
        Protected Overrides Function Register(row As ModelRowBase) As Object()
            If (GetDataViewRowState(row.State) And _rowState) = 0 Then Return Nothing

            Dim keys As Object()
            Dim listIndex As Integer
            Dim rows As Collections.ModelRowCollection = Nothing
            Dim lockTaken As Boolean = False

            Try
                Monitor.Enter(Me, lockTaken)
                keys = GetKeys(row)
                listIndex = _rows.IndexOf(keys)
                rows = GetRows(keys, listIndex)

                ' The slot is recorded while still under the lock, before the insertion that
                ' follows the lock's release.
                TrieIndex(row) = listIndex

            Finally
                If lockTaken Then
                    Monitor.Exit(Me)
                    If rows IsNot Nothing Then
                        Collections.ModelRowCollection.ModelRowCollectionService.InsertRow(rows, row, PreferredIndex(rows, row))
                    End If
                End If
            End Try

            ' Callers receive the keys the row was grouped under; rows outside the filter return
            ' Nothing earlier.
            Return keys

        End Function

        ''' <summary>
        ''' The collection at the slot is emptied outside the lock, following the same pattern as
        ''' Register; the slot itself stays in `_rows`.
        ''' </summary>
        Protected Overrides Sub Reset(trieIndex As Integer)

            Dim rows As Collections.ModelRowCollection = Nothing
            Dim lockTaken As Boolean = False

            Try
                Monitor.Enter(Me, lockTaken)
                rows = _rows.Value(trieIndex)
            Finally
                If lockTaken Then
                    Monitor.Exit(Me)
                    If rows IsNot Nothing Then
                        rows.Clear()
                    End If
                End If
            End Try

        End Sub

        Protected Overrides Function Unregister(row As ModelRowBase) As Object()

            Dim keys As Object() = Nothing
            Dim rows As Collections.ModelRowCollection = Nothing
            Dim lockTaken As Boolean = False

            Try
                Monitor.Enter(Me, lockTaken)
                Dim trieIndex As Integer = Me.TrieIndex(row)

                If trieIndex <> -1 Then
                    ' The keys are rebuilt from the trie path rather than from the row, because
                    ' the row's key values may have changed since it was registered.
                    keys = _rows.GetPath(trieIndex)
                    rows = GetRows(keys, trieIndex)

                    ' Marking the row as -1 makes a second Unregister return Nothing and remove
                    ' nothing.
                    Me.TrieIndex(row) = -1

                End If
            Finally
                If lockTaken Then
                    Monitor.Exit(Me)
                    If rows IsNot Nothing Then
                        rows.Remove(row)
                    End If
                End If
            End Try

            Return keys

        End Function


#End Region

#Region "Helper Classes"

        ''' <summary>
        ''' A group collection that remembers its key values so that rows created through it start
        ''' out inside that group.
        ''' </summary>
        Private Class ModelRowCollection
            Inherits ObroFen.Data.Collections.ModelRowCollection

            Private _index As Index
            Private _keys() As Object

            Public Sub New(index As Index, keys As Object())
                MyBase.New(index._itemsSource.Container)

                _index = index
                _keys = keys
            End Sub

            Public Overrides Function NewRow() As ModelRowBase
                Dim row = Me.Container.NewRow

                ' Column i of the index is initialised with key i, pairing the two arrays by
                ' position.
                For i = 0 To _index._columns.Length - 1
                    _index._columns(i).InitRow(row, _keys(i))
                Next

                Return row
            End Function

        End Class

#End Region

    End Class

End Namespace
