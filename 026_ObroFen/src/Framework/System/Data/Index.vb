' Keeps, for one DataTable, a lookup from the values of one or more columns to the rows that hold
' them, limited by row version: Current leaves out deleted rows, Original leaves out added rows,
' and any other version takes every attached row. CreateInstance picks a one- or two-column
' subclass when it can and then fills the index from the table. After that, handlers on the
' table's ColumnChanged, RowChanged, RowDeleted and TableCleared events keep the index current by
' removing a row under its remembered keys and filing it again under fresh ones. _keys maps each
' filed row to its key array, and _rowsCollection is a tree with one level per column whose leaves
' hold the rows; every change and read of both happens under a lock on _keys.
Imports System.Collections.ObjectModel
Imports System.Data

Imports ObroFen.Collections.Generic
Imports System.Runtime.CompilerServices
Imports ObroFen.Common

Namespace Framework.System.Data
Public Class Index
    Implements IDisposable

#Region "Nested Types"

    ''' <summary>
    ''' Reads its single key directly instead of looping over _columns as the base GetKeys does.
    ''' </summary>
    Private Class OneColumnIndex
        Inherits Index

#Region " Private Fields "

        Private _column As DataColumn

#End Region

#Region " C'Tors "

        Public Sub New(ByVal indexContainer As IndexContainer, ByVal dt As DataTable, ByVal rowVersion As DataRowVersion, ByVal column As DataColumn)
            MyBase.New(indexContainer, dt, rowVersion, column)

            _column = column
        End Sub

#End Region

#Region " Protected Methods "

        Protected Overrides Function GetKeys(ByVal row As DataRow) As Object()
            ' Deleted rows only have an Original version, and ADO.NET throws when Current is read
            ' on them, so a deleted row's keys come from Original. An Original index always reads
            ' Original.
            Return New Object() {row.Item(_column, If(row.RowState = DataRowState.Deleted OrElse MyBase._rowVersion = DataRowVersion.Original, DataRowVersion.Original, DataRowVersion.Current))}
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Built by CreateInstance only when exactly two columns are given, so columns(0) and
    ''' columns(1) always exist here.
    ''' </summary>
    Private Class TwoColumnsIndex
        Inherits Index

#Region " Private Fields "

        Private _column0 As DataColumn
        Private _column1 As DataColumn

#End Region

#Region " C'Tors "

        Public Sub New(ByVal indexContainer As IndexContainer, ByVal dt As DataTable, ByVal rowVersion As DataRowVersion, ByVal columns() As DataColumn)
            MyBase.New(indexContainer, dt, rowVersion, columns)

            _column0 = columns(0)
            _column1 = columns(1)
        End Sub

#End Region

#Region " Protected Methods "

        Protected Overrides Function GetKeys(ByVal row As DataRow) As Object()
            Dim rowVersion As DataRowVersion = If(row.RowState = DataRowState.Deleted OrElse MyBase._rowVersion = DataRowVersion.Original, DataRowVersion.Original, DataRowVersion.Current)
            Return New Object() {row.Item(_column0, rowVersion), row.Item(_column1, rowVersion)}
        End Function

#End Region

    End Class

#End Region

#Region "Private Fields"

    Private _columns As DataColumn()
    Private _container As IndexContainer
    ''' <summary>
    ''' Holds the key array each row was filed under; after an edit the row's values no longer lead
    ''' to its old leaf, so removal has to use this stored copy.
    ''' </summary>
    Private _keys As New Dictionary(Of DataRow, Object())
    ''' <summary>
    ''' One tree level per key column, in _columns order; each leaf's value is the list of rows that
    ''' share that key tuple.
    ''' </summary>
    Private _rowsCollection As New Tree(Of Object, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow))(True)
    Private _rowVersion As DataRowVersion

#End Region

#Region "Constructors"

    Public Shared Function CreateInstance(ByVal indexContainer As IndexContainer, ByVal dt As DataTable, ByVal rowVersion As DataRowVersion, ByVal ParamArray columns() As DataColumn) As Index
        Dim result As Index

        Select Case If(columns Is Nothing, 0, columns.Length)
            Case 1
                result = New OneColumnIndex(indexContainer, dt, rowVersion, columns(0))

            Case 2
                result = New TwoColumnsIndex(indexContainer, dt, rowVersion, columns)

            Case Else
                result = New Index(indexContainer, dt, rowVersion, columns)
        End Select

        ' Initialize runs only after the constructor has returned, so subclass fields such as
        ' _column are already set when GetKeys is reached through RegisterRow.
        result.Initialize()

        Return result
    End Function

    ''' <summary>
    ''' Rows are taken in table order and appended with the position check turned off, so each leaf
    ''' already ends up in DataRowCollection order without a search.
    ''' </summary>
    Private Sub Initialize()
        SyncLock _keys
            For Each row As DataRow In _dt.Rows
                If Match(row) Then
                    RegisterRow(row, suppressRowIndexCheck:=True)
                End If
            Next row
        End SyncLock
    End Sub

    ''' <summary>
    ''' Private, so instances come only from CreateInstance or the nested subclasses; construction
    ''' alone leaves the index empty until Initialize runs.
    ''' </summary>
    Private Sub New(ByVal indexContainer As IndexContainer, ByVal dt As DataTable, ByVal rowVersion As DataRowVersion, ByVal ParamArray columns() As DataColumn)
        _container = indexContainer
        _columns = columns
        _dt = dt
        _rowVersion = rowVersion
    End Sub

#End Region

#Region "Public Fields"

    ''' <summary>
    ''' When this flag or the container's flag is True, UpdateRow appends a refiled row to the end
    ''' of its leaf, so that leaf may stop following table order.
    ''' </summary>
    Public SuppressRowIndexCheck As Boolean = False

#End Region

#Region "Public Methods"

    Public Function GetBestfitRows(ByVal ParamArray keyCollections() As IEnumerable) As IEnumerable(Of DataRow)
        Dim result As IEnumerable(Of DataRow)
        Dim count As Integer = If(keyCollections Is Nothing, 0, keyCollections.Length)

        SyncLock _keys
            ' When no key collections are given, or their number differs from the column count,
            ' GetBestfitItems is called without keys.
            If count = 0 OrElse count <> _columns.Length Then
                result = CommonFunctions.GetBestfitItems(Of DataRow, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow))(_rowsCollection)
            Else
                result = CommonFunctions.GetBestfitItems(Of DataRow, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow))(_rowsCollection, keyCollections)
            End If
        End SyncLock

        Return result
    End Function

    ''' <summary>
    ''' Returns one value per column in _columns order, matching the tree levels; deleted rows and
    ''' Original indexes read the Original version.
    ''' </summary>
    Protected Overridable Function GetKeys(ByVal row As DataRow) As Object()
        Dim rowVersion As DataRowVersion = If(row.RowState = DataRowState.Deleted OrElse _rowVersion = DataRowVersion.Original, DataRowVersion.Original, DataRowVersion.Current)
        Dim columnCount As Integer = _columns.Length
        Dim result(columnCount - 1) As Object

        For i As Integer = 0 To columnCount - 1
            result(i) = row.Item(_columns(i), rowVersion)
        Next i

        Return result
    End Function

    Public Function GetKeysCollection(Optional ByVal keySelector As CommonFunctions.KeySelector = Nothing) As IEnumerable(Of Object())
        Dim result As IEnumerable(Of Object())

        SyncLock _keys
            ' The column count is passed as the tree depth at which the key tuples end.
            result = CommonFunctions.GetKeysCollection(Of DataRow, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow))(_rowsCollection, _columns.Length, keySelector)
        End SyncLock

        Return result
    End Function

    Public Function GetRows(ByVal keySelector As CommonFunctions.KeySelector) As IEnumerable(Of DataRow)
        Dim result As IEnumerable(Of DataRow)

        SyncLock _keys
            result = CommonFunctions.GetItems(Of DataRow, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow))(_rowsCollection, keySelector)
        End SyncLock

        Return result
    End Function
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Detached rows never match. An Original index skips Added rows because they have no original
    ''' values, and a Current index skips Deleted rows.
    ''' </summary>
    Private Function Match(ByVal row As DataRow) As Boolean
        Dim result As Boolean

        If row.RowState = DataRowState.Detached Then
            result = False
        Else
            Select Case _rowVersion
                Case DataRowVersion.Original
                    result = (row.RowState <> DataRowState.Added)

                Case DataRowVersion.Current
                    result = (row.RowState <> DataRowState.Deleted)

                Case Else
                    result = True
            End Select
        End If

        Return result
    End Function

    Private Sub RegisterRow(ByVal row As DataRow, ByVal suppressRowIndexCheck As Boolean)
        Dim keys() As Object = GetKeys(row)
        Dim collection As Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow) = _rowsCollection(keys).Value
        Dim count As Integer

        If suppressRowIndexCheck Then
            collection.Insert(collection.Count, row)

        Else
            ' Binary search by position in the table's Rows. For example, a leaf holding rows at
            ' positions 2, 5 and 9 with a new row at 7: mid=1 (5<7) gives count=2, then mid=2
            ' (9>7) gives upperBound=1, so the row is inserted at 2, giving 2, 5, 7, 9.
            Dim upperBound As Integer = collection.Count - 1
            Dim rowCollection As DataRowCollection = row.Table.Rows
            Dim rowIndex As Integer = rowCollection.IndexOf(row)
            Dim midIndex As Integer

            count = 0

            While count <= upperBound
                midIndex = (count + upperBound) \ 2

                Select Case rowCollection.IndexOf(collection.Item(midIndex))
                    Case rowIndex
                        ' The row already sits in this leaf at its table position, so nothing is
                        ' inserted and _keys is not written.
                        Exit Sub

                    Case Is < rowIndex
                        count = midIndex + 1

                    Case Else
                        upperBound = midIndex - 1
                End Select
            End While

            collection.Insert(count, row)
        End If

        ' Stores the keys used for filing so UnregisterRow can find this leaf later, even after
        ' the column values change.
        _keys(row) = keys
    End Sub

    ''' <summary>
    ''' Walks down the stored key path, pushing each node onto a stack, and exits if a level is
    ''' missing. After removing the row, an empty leaf is pruned upward. For example, with keys
    ''' (A,1): once leaf (A,1) is empty, 1 is removed from node A, and A is removed from the root
    ''' only if node A has no children left.
    ''' </summary>
    Private Sub UnregisterRow(ByVal row As DataRow, ByVal keys() As Object)
        Dim treeNodes As New Stack(Of Tree(Of Object, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow)))
        Dim treeNode As Tree(Of Object, Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow)) = _rowsCollection
        Dim keyCount As Integer = keys.Length
        Dim i As Integer

        'Remove row from keys
        _keys.Remove(row)

        'Add root node
        treeNodes.Push(treeNode)

        'Find nodes
        For i = 0 To keyCount - 2
            If Not treeNodes.Peek.TryGetChild(keys(i), treeNode) Then Exit Sub

            treeNodes.Push(treeNode)
        Next i

        If treeNodes.Peek.TryGetChild(keys(keyCount - 1), treeNode) Then
            Dim collection As Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow) = treeNode.Value

            'Remove row
            collection.Remove(row)

            'Check if collection empty
            If collection.Count = 0 Then
                'Remove empty nodes
                For i = keyCount - 1 To 0 Step -1
                    treeNode = treeNodes.Pop
                    treeNode.RemoveChild(keys(i))

                    If treeNode.Count > 0 Then Exit For
                Next i
            End If
        End If
    End Sub

#End Region

#Region "IndexedProperties"

    ''' <summary>
    ''' Returns the leaf row list for a full key tuple, in the same column order as GetKeys.
    ''' </summary>
    Default Public ReadOnly Property Rows(ByVal keys() As Object) As Global.ObroFen.Collections.Generic.ObservableCollection(Of DataRow)
        Get
            Return _rowsCollection(keys).Value
        End Get
    End Property

#End Region

#Region " IDisposable "

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting the WithEvents field to Nothing unhooks every table handler, so the table stops
        ' updating this index.
        _dt = Nothing

        SyncLock _keys
            _keys.Clear()
            _rowsCollection.Clear()
        End SyncLock
    End Sub

#End Region

#Region " Table "

    Private WithEvents _dt As DataTable

    Private Sub _dt_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles _dt.ColumnChanged
        ' Edits to columns outside the index are ignored because they cannot change where the row
        ' is filed.
        If _columns.Any(Function(dc As DataColumn) dc Is e.Column) Then                                                         ' throws an exception if _columns is nothing
            UpdateRow(e.Row)
        End If
    End Sub

    ''' <summary>
    ''' Both events go through UpdateRow, which refiles the row or drops it when Match no longer
    ''' accepts it, for example after a delete.
    ''' </summary>
    Private Sub _dt_RowStateChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs) Handles _dt.RowDeleted, _dt.RowChanged
        UpdateRow(e.Row)
    End Sub

    Private Sub _dt_TableCleared(ByVal sender As Object, ByVal e As DataTableClearEventArgs) Handles _dt.TableCleared
        SyncLock _keys
            _keys.Clear()
            _rowsCollection.Clear()
            ' Initialize takes the lock on _keys again; Monitor locks are reentrant, so the same
            ' thread can nest them. The index is rebuilt from whatever rows the table still holds.
            Initialize()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Removal under the old keys and filing under the new ones happen inside one lock, so other
    ''' code that locks _keys sees the row in its old place or its new place, never both.
    ''' </summary>
    Private Sub UpdateRow(ByVal row As DataRow)
        Dim keys() As Object = Nothing

        SyncLock _keys
            If _keys.TryGetValue(row, keys) Then
                UnregisterRow(row, keys)
            End If

            If Match(row) Then
                RegisterRow(row, SuppressRowIndexCheck OrElse _container.SuppressRowIndexCheck)
            End If
        End SyncLock
    End Sub

#End Region

End Class
End Namespace
