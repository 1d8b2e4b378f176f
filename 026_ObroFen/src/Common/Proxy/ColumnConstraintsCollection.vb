Imports System.Collections.Generic

Namespace Common.Proxy

  ''' <summary>
  ''' Both type arguments are TProperty, so Convert maps a value to the same type it came from.
  ''' </summary>
  Public Class ModelProperty(Of TProperty)
    Inherits Generic.ModelProperty(Of TProperty, TProperty)

    Public Sub New(innerProperty As Generic.ModelProperty(Of TProperty))
      MyBase.New(innerProperty.Column, innerProperty)
    End Sub

    Public Overrides Sub ReplaceInnerProperty(innerProperty As Common.ModelProperty, [raiseEvent] As Boolean)
      ' An inner property of any other value type is ignored and the wrapper keeps its current
      ' inner property and values.
      If TypeOf innerProperty Is Generic.ModelProperty(Of TProperty) Then
        SetInnerProperty(DirectCast(innerProperty, Generic.ModelProperty(Of TProperty)))
        ' Original is always copied without notification; only Current can raise a change, and
        ' only when raiseEvent is True.
        _original = Convert(CType(innerProperty.Original, TProperty))
        If [raiseEvent] Then
          Current = Convert(CType(innerProperty.Current, TProperty))
        Else
          ' Writing the backing field skips the Current setter, so no change is raised.
          _current = Convert(CType(innerProperty.Current, TProperty))
        End If
      End If
    End Sub

    Public Overrides ReadOnly Property ReplaceInnerPropertySupported As Boolean
      Get
        Return True
      End Get
    End Property
  End Class

End Namespace

Namespace Data.Collections

  ''' <summary>
  ''' Keeps one row cursor for each table reachable from mainTable through child relations, stored
  ''' in a trie keyed by the path of tables.
  ''' </summary>
  Public Class CurrentRowManager
    Implements IEqualityComparer(Of ModelTable)

    Private _mainTable As ModelTable
    Private _entries As Entries

    Public Sub New(mainTable As ModelTable)

      ' Me is passed as the key comparer, so tables match by reference only.
      _entries = New Entries(Me)

      Dim indexContainer As Indices.IndexContainer = mainTable.IndexContainer

      ' initialization
      Dim trieIndex As Integer = _entries.IndexOf(mainTable)
      Dim processingQueue As Queue(Of (Data As Object, ParentTrieIndex As Integer)) = New Queue(Of (Object, Integer))()
      _mainTable = mainTable
      ' The root entry holds every row of the main table and has no parent relation.
      _entries.Value(trieIndex) = New Entry(mainTable, mainTable._rows, Nothing)
      ' With no rows the table itself is queued, so child entries are still created, just without
      ' rows.
      If mainTable._rows.Count Then
        processingQueue.Enqueue((mainTable._rows(0), trieIndex))
      Else
        processingQueue.Enqueue((mainTable, trieIndex))
      End If

      ' build currnet row structure
      Do While processingQueue.Count
        Dim stage As (Data As Object, ParentTrieIndex As Integer) = processingQueue.Dequeue
        Dim parentTrieIndex As Integer = stage.ParentTrieIndex
        Dim parentRow As ModelRow
        Dim parentTable As ModelTable
        If TypeOf stage.Data Is ModelRow Then
          parentRow = DirectCast(stage.Data, ModelRow)
          parentTable = DirectCast(parentRow.Container, ModelTable)
        Else
          parentRow = Nothing
          parentTable = DirectCast(stage.Data, ModelTable)
        End If
        For Each relation As ModelRelation In parentTable.ChildRelations
          Dim table As ModelTable = relation.ChildTable
          ' A table that already lies on the path to this parent is not entered again.
          Dim ancestorTrieIndex As Integer = parentTrieIndex
          Dim onPath As Boolean = False
          Do While ancestorTrieIndex <> -1
            If _entries.Value(ancestorTrieIndex).Table Is table Then
              onPath = True
              Exit Do
            End If
            ancestorTrieIndex = _entries.ParentTrieIndex(ancestorTrieIndex)
          Loop
          If onPath Then Continue For
          Dim tableHashCode As Integer = table.GetHashCode()
          ' Child rows are the index entries on the child column whose value equals the parent
          ' row's parent column; without a parent row there are none.
          Dim rows As ModelRowCollection = If(parentRow Is Nothing, Nothing, indexContainer.GetIndex(relation.ChildColumn)(parentRow.Item(relation.ParentColumn)))
          trieIndex = _entries.IndexOf(parentTrieIndex, table, tableHashCode)
          ' Also registers the table at top level as a link whose CurrentIndex holds this trie
          ' position; if a table is reached by several paths, the last one overwrites the link.
          _entries.Value(_entries.IndexOf(-1, table, tableHashCode)) = New Entry(trieIndex)
          ' The table is still queued when it has no rows, so its descendants get entries too.
          If rows Is Nothing OrElse rows.Count = 0 Then
            _entries.Value(trieIndex) = New Entry(table, Nothing, relation)
            processingQueue.Enqueue((table, trieIndex))
          Else
            _entries.Value(trieIndex) = New Entry(table, rows, relation)
            processingQueue.Enqueue((rows(0), trieIndex))
          End If
        Next
      Loop

    End Sub

    Private Overloads Function Equals(x As ModelTable, y As ModelTable) As Boolean Implements IEqualityComparer(Of ModelTable).Equals
      Return x Is y
    End Function

    Private Overloads Function GetHashCode(mt As ModelTable) As Integer Implements IEqualityComparer(Of ModelTable).GetHashCode
      Return mt.GetHashCode()
    End Function

    ''' <summary>
    ''' An unknown table or Nothing gives -1, and these calls then return Nothing.
    ''' </summary>
    Public Function CurrentRow(table As ModelTable) As ModelRow
      Return _entries.CurrentRow(_entries.TryIndexOf(table))
    End Function

    Public Function FirstRow(table As ModelTable) As ModelRow
      Return _entries.FirstRow(_entries.TryIndexOf(table))
    End Function

    Public Function NextRow(table As ModelTable, Optional siblingOnly As Boolean = True) As ModelRow
      Return _entries.NextRow(_entries.TryIndexOf(table), siblingOnly)
    End Function

    ''' <summary>
    ''' Position 0 is the main table; child cursors are rebuilt only if it was not already on row 0.
    ''' </summary>
    Public Sub Reset()
      _entries.FirstRow(0)
    End Sub

    ''' <summary>
    ''' Either a full cursor, or a top-level link that sets only CurrentIndex, holding the trie
    ''' position of the real entry.
    ''' </summary>
    Private Structure Entry
      Public Sub New(trieIndex As Integer)
        CurrentIndex = trieIndex
      End Sub

      Public Sub New(entryTable As ModelTable,
                     entryRows As ModelRowCollection,
                     entryRelation As ModelRelation)
        Table = entryTable
        Rows = entryRows
        ParentRelation = entryRelation
        CurrentIndex = 0
      End Sub

      Public Table As ModelTable
      Public Rows As ModelRowCollection
      Public ParentRelation As ModelRelation
      Public CurrentIndex As Integer

    End Structure

    Private Class Entries
      Inherits ObroFen.Collections.Generic.Trie(Of ModelTable, Entry)

      Public Sub New(comparer As IEqualityComparer(Of ModelTable))
        MyBase.New(comparer)
      End Sub

      ''' <summary>
      ''' Gets the current row in the parent TrieIndex.
      ''' </summary>
      ''' <param name="trieIndex">The TrieIndex where the CurrentRow has to be returned.</param>
      ''' <returns>The current row or nothing if there is no current row in the TrieIndex.</returns>
      Public Function CurrentRow(trieIndex As Integer) As ModelRow
        If trieIndex <> -1 Then
          Dim rows As ModelRowCollection = _entries(trieIndex).Value.Rows
          Dim currentIndex As Integer = _entries(trieIndex).Value.CurrentIndex
          ' CurrentIndex can equal Rows.Count after moving past the end, which yields Nothing
          ' here.
          If rows IsNot Nothing AndAlso rows.Count > currentIndex Then
            Return DirectCast(rows.Item(currentIndex), ModelRow)
          End If
        End If
        Return Nothing
      End Function

      Public Function FirstRow(trieIndex As Integer) As ModelRow
        If trieIndex <> -1 Then
          Dim rows As ModelRowCollection = _entries(trieIndex).Value.Rows
          If rows IsNot Nothing AndAlso rows.Count Then
            Dim retVal As ModelRow = DirectCast(rows.Item(0), ModelRow)
            ' Child cursors are rebuilt only when this cursor actually moves.
            If _entries(trieIndex).Value.CurrentIndex <> 0 Then
              ' always move the path to the new current index down this TriePath
              _entries(trieIndex).Value.CurrentIndex = 0
              MoveFirst(trieIndex, retVal)
            End If
            Return retVal
          End If
        End If
        Return Nothing
      End Function

      ''' <summary>
      ''' Creates a list of TrieIndices that leads to the given trieIndex.
      ''' </summary>
      ''' <param name="trieIndex">The TrieIndex for where the path has to be constructed.</param>
      ''' <returns>A list of TrieIndices that leads to the given TrieIndex.</returns>
      Private Function GetTrieIndexPath(trieIndex As Integer) As List(Of Integer)
        ' Example: for a grandchild at 5 under a child at 2 under the root at 0, this returns [5,
        ' 2, 0].
        Dim retVal As List(Of Integer) = New List(Of Integer)()
        Do
          retVal.Add(trieIndex)
          trieIndex = _entries(trieIndex).ParentEntryIndex
        Loop While trieIndex <> -1
        Return retVal
      End Function

      ' in order for relations to work like a cursor, the child rows have to be available so user code can itterate all rows in the table
      Public Function NextRow(trieIndex As Integer, siblingOnly As Boolean) As ModelRow
        If trieIndex <> -1 Then
          ' Sibling mode moves only within the rows of the current parent and never advances an
          ' ancestor.
          If siblingOnly Then
            ' get the next sibling if exists; else return nothing
            Dim rows As ModelRowCollection = If(trieIndex = -1, Nothing, _entries(trieIndex).Value.Rows)
            If rows IsNot Nothing Then
              Dim index As Integer = _entries(trieIndex).Value.CurrentIndex + 1
              If rows.Count > index Then
                _entries(trieIndex).Value.CurrentIndex = index
                MoveFirst(trieIndex, DirectCast(rows.Item(index), ModelRow))
                Return DirectCast(rows.Item(index), ModelRow)
              Else
                ' Parked past the end so CurrentRow returns Nothing; child cursors keep their
                ' previous rows.
                _entries(trieIndex).Value.CurrentIndex = rows.Count
              End If
            End If
          Else
            ' traverse the table structure
            Dim trieIndexPath() As Integer = GetTrieIndexPath(trieIndex).ToArray()
            Dim path As Integer = trieIndexPath.Length
            Dim pathIndex As Integer = 0
            Do
              trieIndex = trieIndexPath(pathIndex)
              Dim rows As ModelRowCollection = _entries(trieIndex).Value.Rows
              If rows IsNot Nothing Then
                Dim index As Integer = _entries(trieIndex).Value.CurrentIndex + 1
                While rows.Count > index
                  _entries(trieIndex).Value.CurrentIndex = index
                  MoveFirst(trieIndex, DirectCast(rows.Item(index), ModelRow))
                  ' Position 0 is the requested table; a nonzero position means an ancestor was
                  ' just advanced.
                  If pathIndex Then
                    ' not first trieIndex child; try parent
                    Dim pi As Integer = pathIndex ' store first pathIndex that could not deliver a child
                    ' The advanced ancestor refilled the requested table, so its first row, if
                    ' any, is the next row.
                    Dim parentRow As ModelRow = CurrentRow(trieIndexPath(0))
                    If parentRow IsNot Nothing Then
                      Return parentRow
                    End If
                    ' Otherwise step down to the lowest ancestor that still has a current row;
                    ' Continue Do retries from there without the increment below.
                    Do While pathIndex > 1 AndAlso CurrentRow(trieIndexPath(pathIndex - 1)) IsNot Nothing
                      pathIndex -= 1
                    Loop
                    If pathIndex <> pi Then
                      Continue Do
                    End If
                    ' child is still missing; should not happen but just in case
                    index += 1
                  Else
                    ' start of the path in now in a valid position
                    Return DirectCast(rows.Item(index), ModelRow)
                  End If
                End While
                ' This level is exhausted and parked at its end before the next ancestor is tried.
                _entries(trieIndex).Value.CurrentIndex = rows.Count
              End If
              pathIndex += 1
            Loop While pathIndex <> path
          End If
        End If
        Return Nothing
      End Function

      ''' <summary>
      ''' Sets every cursor below parentTrieIndex to the first matching child row of parentRow,
      ''' level by level.
      ''' </summary>
      Private Sub MoveFirst(parentTrieIndex As Integer, parentRow As ModelRow)
        Dim processingQueue As Queue(Of (Row As ModelRow, TrieIndex As Integer)) = New Queue(Of (ModelRow, Integer))
        ' All relation indexes are read from the main table's index container.
        Dim indexContainer As Indices.IndexContainer = _entries(0).Value.Table.IndexContainer
        processingQueue.Enqueue((parentRow, parentTrieIndex))
        Do While processingQueue.Count
          Dim parentStage As (Row As ModelRow, TrieIndex As Integer) = processingQueue.Dequeue()
          Dim trieIndex As Integer = _entries(parentStage.TrieIndex).FirstChildEntryIndex
          ' A first-child position below -1 means the children are found through
          ' GetLinkedToParentTrieIndex instead.
          If trieIndex < -1 Then trieIndex = _entries(GetLinkedToParentTrieIndex(parentStage.TrieIndex)).FirstChildEntryIndex
          ' Without a parent row the whole subtree is cleared to no rows with the cursor at 0.
          If parentStage.Row Is Nothing Then
            ' parentRow is not set. Recursively set all subtables to initial state no rows and index itterator = 0
            Do While trieIndex <> -1
              _entries(trieIndex).Value.Rows = Nothing
              _entries(trieIndex).Value.CurrentIndex = 0
              processingQueue.Enqueue((Nothing, trieIndex))
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          Else
            Do While trieIndex <> -1
              Dim relation As ModelRelation = _entries(trieIndex).Value.ParentRelation
              Dim rows As ModelRowCollection = indexContainer.GetIndex(relation.ChildColumn)(parentStage.Row.Item(relation.ParentColumn))
              ' An empty child set queues Nothing, which clears the next level on a later pass.
              Dim childRow As ModelRow = If(rows.Count, rows.Item(0), Nothing)
              _entries(trieIndex).Value.Rows = rows
              _entries(trieIndex).Value.CurrentIndex = 0
              processingQueue.Enqueue((childRow, trieIndex))
              trieIndex = _entries(trieIndex).NextSiblingEntryIndex
            Loop
          End If
        Loop
      End Sub

      ''' <summary>
      ''' Returns the row of the given trieindex as the specified index.
      ''' </summary>
      ''' <param name="trieIndex">The index of the collection of rows to return one row.</param>
      ''' <param name="rowIndex">An index of a row or -1 for the current row.</param>
      ''' <returns>The row at the specified position.</returns>
      Public Function Row(trieIndex As Integer, rowIndex As Integer) As ModelRow
        ' A negative rowIndex returns the current row without moving any cursor.
        If rowIndex < 0 Then Return CurrentRow(trieIndex)
        If trieIndex <> -1 Then
          Dim rows As ModelRowCollection = _entries(trieIndex).Value.Rows
          If rows IsNot Nothing AndAlso rows.Count > rowIndex Then
            Dim retVal As ModelRow = DirectCast(rows.Item(rowIndex), ModelRow)
            If rowIndex <> _entries(trieIndex).Value.CurrentIndex Then
              ' always move the path to the new current index down this TriePath
              _entries(trieIndex).Value.CurrentIndex = rowIndex
              MoveFirst(trieIndex, retVal)
            End If
            Return retVal
          End If
        End If
        Return Nothing
      End Function

      ''' <summary>
      ''' Returns the position where the given ModelTable is stored within the Trie.
      ''' </summary>
      ''' <param name="table">The ModelTable to search.</param>
      ''' <returns>The position of the ModelTable; otherwise -1</returns>
      <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
      Public Shadows Function TryIndexOf(table As ModelTable) As Integer
        ' Position 0 is the main table's own entry and is returned as it is; a positive position
        ' is a top-level link, and its CurrentIndex gives the real trie position.
        Dim retVal As Integer = If(table Is Nothing, -1, MyBase.TryIndexOf(table))
        If retVal > 0 Then
          Return _entries(retVal).Value.CurrentIndex
        End If
        Return retVal
      End Function

    End Class

  End Class

End Namespace
