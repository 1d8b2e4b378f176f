' Provides the base for row indexes plus a unique-key index that maps each key tuple to at most
' one row, stored in a trie. IndexBase tracks disposal through a flag and a Disposed event, and
' trims a column list down to the columns of a single container. UniqueIndex keeps rows in trie
' slots. Register and InitRow claim an empty slot for rows whose state matches the index's
' row-state mask and record that slot against the row. Unregister uses the recorded slot to read
' the keys back, then clears it. Row lookups, Register, InitRow and Unregister lock on the index
' instance.
Imports ObroFen.Common
Imports ObroFen.Data.Collections

Namespace Data.Indices
    Public MustInherit Class IndexBase
        Inherits ModelRowCollection.ModelRowCollectionService
        Implements Interfaces.IDisposable

#Region "DisposableImplementation"

        Public Event Disposed As EventHandler Implements Interfaces.IDisposable.Disposed

        Public ReadOnly Property IsDisposed As Boolean Implements Interfaces.IDisposable.IsDisposed
            Get
                Return _isDisposed
            End Get
        End Property

        ''' <summary>
        ''' The flag is set before Disposed is raised, so handlers already see IsDisposed as True.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            _isDisposed = True

            RaiseEvent Disposed(Me, EventArgs.Empty)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub


#End Region

        Friend Sub New()
        End Sub

        ''' <summary>
        ''' Reduces the provided columns to a list of columns restricted by a container.
        ''' </summary>
        ''' <remarks>In case the <paramref name="columns"/> contain more than one container,
        ''' the result will contain only the columns of the first found container.
        ''' It is not recommended to use indexes in such case because only the first column
        ''' can be properly optimized by the use of <see cref="CommonFunctions.GetBestfitItems(Of TItem)(CommonCollections.ITrie, IEnumerable())"/>
        ''' method. All other columns must be filtered sequentially.</remarks>
        Public Shared Function NormalizeColumns(ParamArray columns As ModelColumn()) As ModelColumn()
            ' A Nothing array is treated like an empty one and falls through to the shared empty
            ' result.
            Dim count = If(columns Is Nothing, 0, columns.Length)
            If count <> 0 Then
                ' Scans for the first column that has a container; columns before it are Nothing
                ' or containerless and are dropped from the result.
                For ix As Integer = 0 To count - 1
                    Dim container = columns(ix)?.Container
                    If container IsNot Nothing Then
                        For i As Integer = ix + 1 To count - 1
                            ' A Nothing column or one from another container triggers filtering,
                            ' which keeps in order only columns whose container is the same
                            ' instance; e.g. {A1, B1, A2} yields {A1, A2}.
                            If columns(i)?.Container IsNot container Then
                                Return columns.Where(Function(column) column?.Container Is container).Select(Function(column) column).ToArray
                            End If
                        Next
                        ' Every column from here on shares the container. At index 0 the caller's
                        ' own array is returned, not a copy; otherwise the tail is copied, e.g.
                        ' {Nothing, A1, A2} gives ix 1 and the two-element array {A1, A2}.
                        If ix = 0 Then
                            Return columns
                        Else
                            Dim rv As ModelColumn() = New ModelColumn(count - ix - 1) {}
                            Array.Copy(columns, ix, rv, 0, count - ix)
                            Return rv
                        End If
                    End If
                Next
            End If
            ' Reached when no column has a container; the same shared empty array instance is
            ' returned every time.
            Return _emptyColumns
        End Function

        Private Shared ReadOnly _emptyColumns As ModelColumn() = New ModelColumn() {}
        ''' <summary>
        ''' Backs IsDisposed; the code shown only ever sets it to True.
        ''' </summary>
        Friend _isDisposed As Boolean
    End Class

    ''' <summary>
    ''' Index in which each key tuple owns one trie slot holding at most one row; a second row with
    ''' the same keys is not stored.
    ''' </summary>
    Public Class UniqueIndex
        Inherits Index(Of ModelRowBase)

        Public Sub New(container As IndexContainer, itemsSource As Collections.ModelRowCollection, rowState As DataViewRowState, ParamArray columns() As ModelColumn)
            MyBase.New(container, itemsSource, rowState, columns)
        End Sub

        Public Overloads ReadOnly Property Row(ParamArray keys() As Object) As ModelRowBase
            Get
                ' Keys are normalised through GetKeys before the lookup; a negative TryIndexOf
                ' result means the key path is absent, giving Nothing.
                keys = GetKeys(keys)
                SyncLock Me
                    Dim ix = _rows.TryIndexOf(keys)
                    Return If(ix < 0, Nothing, _rows.Value(ix))
                End SyncLock
            End Get
        End Property

        Public Overrides Function GetRows(keySelector As Common.CommonFunctions.KeySelector) As IEnumerable(Of ModelRowBase)
            Return CommonFunctions.GetItems(_rows, keySelector)
        End Function

        Protected Overrides Function GetBestfitRowsCore(keyCollections() As IEnumerable) As IEnumerable(Of ModelRowBase)
            Return CommonFunctions.GetBestfitItems(_rows, keyCollections)
        End Function

        Protected Overrides Sub InitRow(row As ModelRowBase)
            ' Only rows whose state, mapped to a DataViewRowState, overlaps the index's mask are
            ' indexed; e.g. with a mask of CurrentRows, a row whose state maps to Deleted is
            ' skipped.
            If (GetDataViewRowState(row.State) And _rowState) <> 0 Then
                Dim keys = GetKeys(row)
                SyncLock Me
                    ' The row is stored only if the slot for its keys is empty, so the first row
                    ' under a key keeps it and a later duplicate gets no recorded slot.
                    Dim index = _rows.IndexOf(keys)
                    If _rows.Value(index) Is Nothing Then
                        _rows.Value(index) = row
                        TrieIndex(row) = index
                    End If
                End SyncLock
            End If
        End Sub

        Protected Overrides Function KeysChanged(row As ModelRowBase) As Boolean
            ' Looks up the row stored under the row's current keys; any other result, including
            ' Nothing, means the keys no longer match where the row is indexed.
            Return Not row Is Me(GetKeys(row))
        End Function

        ''' <summary>
        ''' Keys are returned even when another row already held the slot; Nothing means the row's
        ''' state is outside the mask.
        ''' </summary>
        Protected Overrides Function Register(row As ModelRowBase) As Object()
            If (GetDataViewRowState(row.State) And _rowState) <> 0 Then
                SyncLock Me
                    Dim keys = GetKeys(row)
                    Dim index = _rows.IndexOf(keys)
                    If _rows.Value(index) Is Nothing Then
                        _rows.Value(index) = row
                        TrieIndex(row) = index
                    End If
                    Return keys
                End SyncLock
            End If
            Return Nothing
        End Function

        Protected Overrides Sub Reset(trieIndex As Integer)
            ' Clears a slot by position; the row's recorded slot index is left unchanged.
            _rows.Value(trieIndex) = Nothing
        End Sub

        Protected Overrides Function Unregister(row As ModelRowBase) As Object()
            SyncLock Me
                ' A recorded slot of -1 means the row is not in this index. Otherwise the keys are
                ' rebuilt from the slot's trie path, so they are the keys the row was stored under
                ' even if its values have changed since.
                Dim index = TrieIndex(row)
                If index <> -1 Then
                    Dim keys = _rows.GetPath(index)
                    _rows.Value(index) = Nothing
                    TrieIndex(row) = -1
                    Return keys
                End If
            End SyncLock
            Return Nothing
        End Function

    End Class
End Namespace
