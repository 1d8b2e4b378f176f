' Maintains a table of ModelRows with relation-aware features: deep copying a row together with
' its nested child rows, forwarding column changes in related tables to observers of this table,
' constraint flags inherited from parent tables and rows, merging from another table, and
' accepting or rejecting changes. Deep copies go table by table through one DeepCopyController per
' child table. Family handlers are kept per watched column in _familyEventHandlers, with a single
' subscription on that column's table that routes changes to OnFamilyPropertyChanged; that method
' maps the changed row to rows of this table, and GetFamilyObserver walks the same mapping without
' an event. Every access to _familyEventHandlers is synchronised on _rows.
Option Explicit On

#Disable Warning BC42025 ' Access of shared member, constant member, enum member or nested type through an instance; qualifying expression will not be evaluated

Imports System.Collections
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Data
Imports System.Linq

Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Common.Generic
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Storage
Imports ObroFen.Interfaces

Namespace Data
Partial Public Class ModelTable
    Inherits ModelRowContainer
    Implements Interfaces.ITransaction

    ''' <summary>
    ''' Placeholder pushed by GetChildRows for path levels above the ancestor row's table; it yields
    ''' nothing, so those levels are simply popped.
    ''' </summary>
    Private Shared ReadOnly _emptyEnumerator As IEnumerator(Of ModelRow) = EmptyEnumerator(Of ModelRow).Instance

    ''' <summary>
    ''' Set and cleared by ColumnCollectionChanged when a column named ¤RowIdentifier is added or
    ''' removed.
    ''' </summary>
    Friend _rowIdentifierColumn As ModelColumn
    ''' <summary>
    ''' For each watched column, the relation path from this table to the column's table and the
    ''' proxies to notify. It is Nothing until the first registration and goes back to Nothing when
    ''' the last one is removed.
    ''' </summary>
    Private _familyEventHandlers As AllowNullDictionary(Of ModelColumn, KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy)))

    Public Sub New()
        Me.New(Nothing, CType(Nothing, ModelTable))
    End Sub

    Public Sub New(name As String)
        Me.New(name, CType(Nothing, ModelTable))
    End Sub

    ''' <summary>
    ''' Every constructor ends by registering the table in _tables; the overloads with no
    ''' environment pass no parent table.
    ''' </summary>
    Public Sub New(name As String, dataEnvironment As IDataEnvironment)
        MyBase.New(name, CType(Nothing, ModelTable), dataEnvironment)
        _tables.Add(Me)
    End Sub

    Public Sub New(name As String, parentTable As ModelTable)
        MyBase.New(name, parentTable)
        _tables.Add(Me)
    End Sub

    ''' <summary>
    ''' Returns Nothing both for an unknown relation name and for a relation in which this table is
    ''' the child.
    ''' </summary>
    Default Public Overloads ReadOnly Property Child(ByVal relationName As String) As ModelTable
        Get
            Dim relation As ModelRelation = Me.Relations.Relation(relationName)

            ' Check if table is parent table of relation
            If relation Is Nothing OrElse relation.ParentTable IsNot Me Then
                Return Nothing
            Else
                Return relation.ChildTable
            End If
        End Get
    End Property

    Public ReadOnly Property Children() As ModelTable()
        Get
            Return Relations.ChildTables(Me)
        End Get
    End Property

    Public ReadOnly Property ChildRelations() As ModelRelation()
        Get
            Return Relations.ChildRelations(Me)
        End Get
    End Property

    ''' <summary>
    ''' Copies only the columns and extended properties, not the rows, into a plain ModelTable with
    ''' the same name, whatever the runtime type of this table.
    ''' </summary>
    Public Overridable Function Clone() As ModelTable
        Dim copy As New ModelTable(Name)

        _columns.CopyTo(copy._columns)
        ExtendedProperties.CopyTo(copy.ExtendedProperties)

        Return copy
    End Function

    Public Property IsLoading As Object = False

    Private ReadOnly _storageManager As New StorageManager(Me, 0)
    ''' <summary>
    ''' Both tries compare keys case-insensitively.
    ''' </summary>
    Friend Constraints As New ConstraintsTrie()
    Friend Messages As New Trie(Of String, Message)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The base class handles the change first; this override then only tracks the row identifier
    ''' column.
    ''' </summary>
    Protected Overrides Sub ColumnCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
        MyBase.ColumnCollectionChanged(sender, e)
        Select Case e.Action
            Case NotifyCollectionChangedAction.Add
                If _rowIdentifierColumn Is Nothing Then
                    ' Only the first new item is examined, and only while no identifier column is
                    ' known yet; a later second ¤RowIdentifier column is ignored.
                    Dim newColumn As ModelColumn = CType(e.NewItems(0), ModelColumn)
                    If StringComparer.OrdinalIgnoreCase.Equals(newColumn.Name, "¤RowIdentifier") Then
                        _rowIdentifierColumn = newColumn
                        [AddHandler](New PropertyChangedEventHandler(AddressOf RowIdentifierChanged), Nothing, _rowIdentifierColumn)
                    End If
                End If
            Case NotifyCollectionChangedAction.Remove, NotifyCollectionChangedAction.Reset
                ' Membership is checked instead of reading OldItems, because a Reset gives no item
                ' list; the handler is dropped only once the column is really gone.
                If _rowIdentifierColumn IsNot Nothing AndAlso Not _columns.Contains(_rowIdentifierColumn) Then
                    [RemoveHandler](New PropertyChangedEventHandler(AddressOf RowIdentifierChanged), Nothing, _rowIdentifierColumn)
                    _rowIdentifierColumn = Nothing
                End If
            Case NotifyCollectionChangedAction.Replace, NotifyCollectionChangedAction.Move
        End Select
    End Sub

    Protected Friend Function DuplicateStorage(storageIndex As Int32) As Int32
        Return _storageManager.DuplicateRow(storageIndex)
    End Function

    Protected Friend Sub FreeStorage(storageIndex As Int32)
        _storageManager.RemoveRow(storageIndex)
    End Sub

    ''' <summary>
    ''' Returns -1 for a row owned by another table; otherwise it allocates a storage slot for the
    ''' row's container index.
    ''' </summary>
    Protected Friend Function GetStorageIndex(ByVal row As ModelRow) As Int32
        If row.Table IsNot Me Then
            Return -1
        End If
        Return _storageManager.AddRow(row._containerRowIndex)
    End Function

    Public Shadows Function GetRow(ByVal containerRowIndex As Int32) As ModelRow
        Return CType(MyBase.GetRow(containerRowIndex), ModelRow)
    End Function

    Public Overrides Function GetStorageSize() As Int32
        Return _storageManager.GetStorageSize()
    End Function

    ''' <summary>
    ''' The new row is added, with its constraints set by AddRow, before the copy runs, so it is
    ''' already in the table when the controllers look up its existing child rows.
    ''' </summary>
    Public Function AddDeepCopy(sourceRow As ModelRow) As ModelRow
        Dim nr As ModelRow = NewRow()
        AddRow(nr)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function AddDeepCopy(sourceRow As ModelRow, pKey As Double) As ModelRow
        Dim nr As ModelRow = NewRow()
        ' The key is set before AddRow, and DeepCopy never copies the PKey column, so the new row
        ' keeps this key.
        nr.Value(Columns.PKeyColumn) = pKey
        AddRow(nr)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function AddDeepCopy(sourceRow As ModelRow, pKey As Int32) As ModelRow
        Dim nr As ModelRow = NewRow()
        nr.Value(Columns.PKeyColumn) = pKey
        AddRow(nr)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function AddDeepCopy(sourceRow As ModelRow, pKey As String) As ModelRow
        Dim nr As ModelRow = NewRow()
        nr.Value(Columns.PKeyColumn) = pKey
        AddRow(nr)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    ''' <summary>
    ''' Builds the list of columns to copy and one controller per child table, then runs the copy.
    ''' The child-table pass from DeepCopyController.Copy sets excludeRelationColumns, so columns
    ''' that link to a parent keep the values set during matching.
    ''' </summary>
    Private Sub DeepCopy(sourceRows As ModelRow(), targetRows As ModelRow(), Optional excludeRelationColumns As Boolean = False)
        Dim columnList As New UniqueList(Of ModelColumn)
        Dim controller As New Dictionary(Of ModelTable, DeepCopyController)

        For Each col In Me.Columns
            If Not excludeRelationColumns OrElse Not Relations.IsChildColumn(col) Then
                columnList.Add(col)
            End If
        Next
        ' The PKey column and the column named IDX are never copied, so the target keeps its own
        ' values for both.
        columnList.Remove(Columns.PKeyColumn)
        columnList.Remove(Columns("IDX"))

        For Each relation In Me.ChildRelations
            ' Parent columns of child relations keep the target's own values, because
            ' CompileChildRows writes these values into the copied children's link columns.
            columnList.Remove(relation.ParentColumn)
            If controller.ContainsKey(relation.ChildTable) Then
                controller(relation.ChildTable).AddRelation(relation)
            Else
                controller.Add(relation.ChildTable, New DeepCopyController(relation))
            End If
        Next

        ' Relations to the same child table share one controller, so a child row reached through
        ' two of them is mapped only once.
        DeepCopy(sourceRows, targetRows, columnList.ToArray, (From de In controller Select de.Value).ToArray)
    End Sub

    ''' <summary>
    ''' sourceRows and targetRows are paired by index. The first pass copies values and lets every
    ''' controller match children for each pair. The second pass runs Copy once per controller,
    ''' which recurses into that child table.
    ''' </summary>
    Private Sub DeepCopy(sourceRows As ModelRow(), targetRows As ModelRow(), columns As ModelColumn(), controllers As DeepCopyController())
        For i = 0 To sourceRows.Length - 1
            Dim sourceRow = sourceRows(i)
            Dim targetRow = targetRows(i)

            For Each column In columns
                targetRow.Value(column) = sourceRow.Value(column)
            Next

            For Each controller In controllers
                controller.CompileChildRows(sourceRow, targetRow)
            Next
        Next

        For Each controller In controllers
            controller.Copy()
        Next
    End Sub

    ''' <summary>
    ''' Same as AddDeepCopy, but the new row is inserted at insertAt instead of appended.
    ''' </summary>
    Public Function InsertDeepCopy(sourceRow As ModelRow, insertAt As Int32) As ModelRow
        Dim nr As ModelRow = NewRow()
        InsertRow(nr, insertAt)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function InsertDeepCopy(sourceRow As ModelRow, pKey As Double, insertAt As Int32) As ModelRow
        Dim nr As ModelRow = NewRow()
        nr.Value(Columns.PKeyColumn) = pKey
        InsertRow(nr, insertAt)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function InsertDeepCopy(sourceRow As ModelRow, pKey As Int32, insertAt As Int32) As ModelRow
        Dim nr As ModelRow = NewRow()
        nr.Value(Columns.PKeyColumn) = pKey
        InsertRow(nr, insertAt)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    Public Function InsertDeepCopy(sourceRow As ModelRow, pKey As String, insertAt As Int32) As ModelRow
        Dim nr As ModelRow = NewRow()
        nr.Value(Columns.PKeyColumn) = pKey
        InsertRow(nr, insertAt)
        DeepCopy(New ModelRow() {sourceRow}, New ModelRow() {nr})
        Return nr
    End Function

    ''' <summary>
    ''' Registers a proxy to be told when column changes in any table related to this one. Columns
    ''' whose container is not a ModelTable are silently ignored.
    ''' </summary>
    Public Sub AddFamilyEventHandler(handler As WeakEventHandlerProxy, column As ModelColumn)
        If TypeOf column.Container Is ModelTable Then
            SyncLock _rows
                If _familyEventHandlers Is Nothing Then
                    ' The factory computes the relation path the first time a column is requested.
                    _familyEventHandlers = New AllowNullDictionary(Of ModelColumn, KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy)))(AddressOf CreateFamilyHandlers)
                End If

                Dim created As Boolean = False
                Dim pair As KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy)) = Nothing
                _familyEventHandlers.TryGetOrCreateItem(column, pair, created)
                pair.Value.Add(handler)
                ' The table is subscribed only when the column's entry is new, so it sends one
                ' notification per change however many proxies are registered.
                If created Then
                    column.Container.AddHandler(New PropertyChangedEventHandler(AddressOf OnFamilyPropertyChanged), Nothing, column)
                End If
            End SyncLock
        End If
    End Sub

    ''' <summary>
    ''' Finds the relation path from this table to the table that owns the column; an empty proxy
    ''' set is created alongside it.
    ''' </summary>
    Private Function CreateFamilyHandlers(column As ModelColumn) As KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy))
        Dim relationPath As ModelRelationPath = ModelRelationPath.GetRelationPath(Me, column.Container)
        Return New KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy))(relationPath, New HashSet(Of WeakEventHandlerProxy))
    End Function

    ''' <summary>
    ''' When the last proxy for a column goes, the subscription on its table and the dictionary
    ''' entry are removed, and the dictionary itself is dropped once empty.
    ''' </summary>
    Public Sub RemoveFamilyEventHandler(handler As WeakEventHandlerProxy, column As ModelColumn)
        If TypeOf column.Container Is ModelTable AndAlso _familyEventHandlers IsNot Nothing Then
            SyncLock _rows
                Dim pair As KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy)) = Nothing
                If _familyEventHandlers.TryGetValue(column, pair) Then
                    pair.Value.Remove(handler)
                    If pair.Value.Count = 0 Then
                        column.Container.RemoveHandler(New PropertyChangedEventHandler(AddressOf OnFamilyPropertyChanged), Nothing, column)
                        _familyEventHandlers.Remove(column)
                        If _familyEventHandlers.Count = 0 Then
                            _familyEventHandlers = Nothing
                        End If
                    End If
                End If
            End SyncLock
        End If
    End Sub

    ''' <summary>
    ''' Yields the rows reached from ancestorRow by following relationPath downward, depth first,
    ''' with one index enumerator per level on a stack. Levels before the first relation whose
    ''' parent is the ancestor's table get empty placeholders. With the path [A→B, B→C] and a row of
    ''' A, B rows are found through the index on B's child column, and the C rows of each are
    ''' yielded. When no relation starts at the ancestor's table, nothing is yielded.
    ''' </summary>
    Protected Shared Iterator Function GetChildRows(ancestorRow As ModelRow, relationPath As ModelRelation()) As IEnumerable(Of ModelRow)
        Dim lastIndex As Integer = relationPath.Length - 1
        Dim enumerators As New Stack(Of IEnumerator(Of ModelRowBase))
        Dim table As ModelTable = CType(ancestorRow.Container, ModelTable)
        Dim indices = table.IndexContainer
        Dim depth As Integer
        Dim relation As ModelRelation

        For depth = 0 To lastIndex
            relation = relationPath(depth)
            If relation.ParentContainer Is table Then
                ' Exit For leaves depth at the level whose rows come from the ancestor; deeper
                ' levels are pushed while walking.
                enumerators.Push(indices.GetIndex(New ModelColumn() {relation.ChildColumn})(New Object() {ancestorRow(relation.ParentColumn)}).GetEnumerator())
                Exit For
            End If
            enumerators.Push(CType(_emptyEnumerator, IEnumerator(Of ModelRowBase)))
        Next

        Do While enumerators.Count <> 0
            Dim enumerator As IEnumerator(Of ModelRowBase) = enumerators.Peek()
            If enumerator.MoveNext() Then
                ' At the last level every remaining row of this enumerator is yielded at once,
                ' then the level is popped.
                If depth = lastIndex Then
                    Do
                        Yield CType(enumerator.Current, ModelRow)
                    Loop While enumerator.MoveNext()
                    depth -= 1
                    enumerators.Pop()
                Else
                    depth += 1
                    relation = relationPath(depth)
                    ' The child rows are looked up by the current row's value in the relation's
                    ' parent column.
                    enumerators.Push(indices.GetIndex(New ModelColumn() {relation.ChildColumn})(New Object() {enumerator.Current(relation.ParentColumn)}).GetEnumerator())
                End If
            Else
                depth -= 1
                enumerators.Pop()
            End If
        Loop
    End Function

    ''' <summary>
    ''' Lists, for a given row and column, the items tryCreateItem makes for every table that
    ''' observes that column through AddFamilyEventHandler, using the same row mapping as
    ''' OnFamilyPropertyChanged. Being an iterator, the argument checks only run when enumeration
    ''' starts.
    ''' </summary>
    Public Shared Iterator Function GetFamilyObserver(Of TItem)(row As ModelRow, column As ModelColumn, tryCreateItem As TryCreateItemMethod(Of TItem)) As IEnumerable(Of TItem)
        If row Is Nothing Then
            Throw New ArgumentNullException("row")
        End If
        If column Is Nothing Then
            Throw New ArgumentNullException("column")
        End If
        If tryCreateItem Is Nothing Then
            Throw New ArgumentNullException("tryCreateItem")
        End If
        If row.Container IsNot column.Container Then
            Throw New ArgumentException("row.Table does not match column.Container")
        End If

        Dim table As ModelTable = CType(row.Container, ModelTable)
        ' When the column has no handler at all, no table observes it and nothing is yielded.
        Dim handler As PropertyChangedEventHandler = table.GetHandler(Nothing, column)
        If handler Is Nothing Then
            Return
        End If

        ' Observing tables are found by comparing each delegate's method with
        ' OnFamilyPropertyChanged; the delegate target is the observing table.
        Dim familyHandler As New PropertyChangedEventHandler(AddressOf table.OnFamilyPropertyChanged)
        Dim familyMethod As RuntimeMethodHandle = familyHandler.Method.MethodHandle
        Dim invocationList As [Delegate]() = handler.GetInvocationList()
        Dim pair As KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy)) = Nothing
        Dim item As TItem = Nothing

        For i = 0 To invocationList.Length - 1
            Dim current As PropertyChangedEventHandler = CType(invocationList(i), PropertyChangedEventHandler)
            If current.Method.MethodHandle = familyMethod Then
                table = CType(current.Target, ModelTable)

                Dim handlers As WeakEventHandlerProxy()
                Dim relationPath As ModelRelationPath
                ' The proxies and the path are copied under the observer's lock so that
                ' tryCreateItem runs without holding it.
                SyncLock table._rows
                    If Not table._familyEventHandlers.TryGetValue(column, pair) Then
                        Continue For
                    End If
                    handlers = pair.Value.ToArray
                    relationPath = pair.Key
                End SyncLock

                Try
                    If Not relationPath.Success Then
                        ' When no relation path was found, every row of the observing table is
                        ' offered.
                        For rowIndex = 0 To table._rows.Count - 1
                            Dim currentRow As ModelRow = CType(table._rows(rowIndex), ModelRow)
                            For h = 0 To handlers.Length - 1
                                If tryCreateItem(currentRow, handlers(h).Target, item) Then
                                    Yield item
                                End If
                            Next
                        Next
                    ElseIf relationPath.NextRelation Is Nothing Then
                        ' When the path has no relation left, the column belongs to the observing
                        ' table itself and the row is offered directly.
                        For h = 0 To handlers.Length - 1
                            If tryCreateItem(row, handlers(h).Target, item) Then
                                Yield item
                            End If
                        Next
                    ElseIf relationPath.NextRelation.ParentTable Is table Then
                        ' When the observing table is parent of the path's next relation, the
                        ' changed row sits below it, so its ParentRow chain is climbed to the
                        ' ancestor in the observing table.
                        Dim parentRow As ModelRow = row.ParentRow
                        While parentRow IsNot Nothing AndAlso parentRow.Table IsNot table
                            parentRow = parentRow.ParentRow
                        End While
                        If parentRow IsNot Nothing Then
                            For h = 0 To handlers.Length - 1
                                If tryCreateItem(parentRow, handlers(h).Target, item) Then
                                    Yield item
                                End If
                            Next
                        End If
                    Else
                        ' Otherwise the observing table lies below the changed row, and the path's
                        ' relations are collected to reach its rows downward.
                        Dim relationList As New List(Of ModelRelation)
                        Do While relationPath.NextRelation IsNot Nothing
                            relationList.Add(relationPath.NextRelation)
                            relationPath = relationPath.Next
                        Loop

                        ' The list is reversed so that it runs from the changed row's table down,
                        ' the order GetChildRows follows.
                        If relationList.Count > 1 Then
                            relationList.Reverse()
                        End If

                        For Each childRow In GetChildRows(row, relationList.ToArray)
                            For h = 0 To handlers.Length - 1
                                If tryCreateItem(childRow, handlers(h).Target, item) Then
                                    Yield item
                                End If
                            Next
                        Next
                    End If
                Catch ex As Exception
                    Throw
                End Try
            End If
        Next
    End Function

    ''' <summary>
    ''' Raised by a watched column's table on a change; the changed row is mapped to rows of this
    ''' table along the stored relation path, in the same four cases as GetFamilyObserver.
    ''' </summary>
    Private Sub OnFamilyPropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        ' Only events of the data PropertyChangedEventArgs type carry the column needed to find
        ' the entry; others are ignored.
        If TypeOf e Is Data.ComponentModel.PropertyChangedEventArgs Then
            Dim row As ModelRow = CType(sender, ModelRow)
            Dim column As ModelColumn = CType(e, Data.ComponentModel.PropertyChangedEventArgs).Column
            Dim table As ModelTable = CType(row.Container, ModelTable)
            Dim pair As KeyValuePair(Of ModelRelationPath, HashSet(Of WeakEventHandlerProxy))

            Dim handlers As WeakEventHandlerProxy()
            Dim relationPath As ModelRelationPath
            ' The proxies are copied under the lock so that removals in the loops below don't
            ' alter the set being walked.
            SyncLock _rows
                pair = _familyEventHandlers.Item(column)
                handlers = pair.Value.ToArray
                relationPath = pair.Key
            End SyncLock

            If Not relationPath.Success Then
                ' Without a relation path every row of this table is notified, and the row
                ' variable is reused for each.
                For i = 0 To _rows.Count - 1
                    row = CType(_rows(i), ModelRow)
                    For j = 0 To handlers.Length - 1
                        ' A proxy whose HandleEvent returns False is unregistered at once.
                        If Not handlers(j).HandleEvent(row, e) Then
                            RemoveFamilyEventHandler(handlers(j), column)
                        End If
                    Next
                Next
            ElseIf relationPath.NextRelation Is Nothing Then
                For i = 0 To handlers.Length - 1
                    If Not handlers(i).HandleEvent(row, e) Then
                        RemoveFamilyEventHandler(handlers(i), column)
                    End If
                Next
            ElseIf relationPath.NextRelation.ParentTable Is Me Then
                ' This table is parent of the next relation, so the changed row is below it; the
                ' loop climbs to its ancestor in this table.
                While row IsNot Nothing AndAlso row.Table IsNot Me
                    row = row.ParentRow
                End While
                If row IsNot Nothing Then
                    For i = 0 To handlers.Length - 1
                        If Not handlers(i).HandleEvent(row, e) Then
                            RemoveFamilyEventHandler(handlers(i), column)
                        End If
                    Next
                End If
            Else
                ' The changed row is above this table, so the relations are reversed into top-down
                ' order and its descendants in this table are notified.
                Dim relationList As New List(Of ModelRelation)
                Do While relationPath.NextRelation IsNot Nothing
                    relationList.Add(relationPath.NextRelation)
                    relationPath = relationPath.Next
                Loop

                If relationList.Count > 1 Then
                    relationList.Reverse()
                End If

                For Each childRow In GetChildRows(row, relationList.ToArray)
                    For j = 0 To handlers.Length - 1
                        If Not handlers(j).HandleEvent(childRow, e) Then
                            RemoveFamilyEventHandler(handlers(j), column)
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows are copied to an array under the lock, and each row accepts its changes outside it,
    ''' working on a fixed list even if those calls change _rows.
    ''' </summary>
    Public Overridable Sub AcceptChanges() Implements ITransaction.AcceptChanges
        Dim rowList() As ModelRowBase
        SyncLock _rows
            rowList = CType(_rows, IEnumerable(Of ModelRowBase)).ToArray
        End SyncLock
        For i As Int32 = 0 To rowList.Length - 1
            rowList(i).AcceptChanges()
        Next

        ' The order after accepting becomes the baseline that RejectChanges restores.
        _rejectChangesInfo.Store()
    End Sub

    ''' <summary>
    ''' Shares expressions by name. A template with a new name is added and returned. When an
    ''' expression with the same name exists and is of the template's type or derives from it, that
    ''' expression gains a reference, the template is released, and the existing one is returned.
    ''' Otherwise the template is released and Nothing is returned.
    ''' </summary>
    Public Function AddExpression(template As ModelExpression) As ModelExpression
        If template Is Nothing Then Return Nothing

        Dim existingExpression As ModelExpression = _Expressions.Item(template.Name)
        If existingExpression Is Nothing Then
            _Expressions.Add(template)
            Return template
        End If

        If template.GetType.IsAssignableFrom(existingExpression.GetType) Then
            existingExpression.AddRef()
            template.ReleaseRef()
            Return existingExpression
        Else
            template.ReleaseRef()
            Return Nothing
        End If
    End Function

    Public Overrides Function AddRow(row As ModelRowBase) As Integer
        Return AddRow(CType(row, ModelRow), True)
    End Function

    Public Overloads Function AddRow(row As ModelRow, initRowConstraints As Boolean) As Integer
        ' Changed in version 5.6.3.1
        ' bugfix (pat 1090): Table verliest formatting in editor als er in dezelfde transactie wordt gerefresht en een rij wordt toegevoegd/verwijderd
        If initRowConstraints Then row.RowConstraints = GetBaseRowConstraints(row)

        ' With initRowConstraints the row first gets its base constraints from the table and its
        ' parent row.
        Return MyBase.AddRow(row)
    End Function

    Public Overrides Function BasedOn() As ModelTable
        Return Me
    End Function

    ''' <summary>
    ''' Returns Nothing unless the relation exists, this table is its parent and it has a child
    ''' table.
    ''' </summary>
    Public NotOverridable Overrides Function CreateChildView(ByVal relationName As String, Optional parentRow As ModelRowBase = Nothing) As ModelView
        Dim relation As ModelRelation = Me.Relations.Relation(relationName)

        ' Check if table is parent table of relation
        If relation Is Nothing OrElse relation.ParentTable IsNot Me OrElse relation.ChildTable Is Nothing Then
            Return Nothing
        Else
            Return relation.ChildTable.CreateView(relation, parentRow)
        End If
    End Function

    ''' <summary>
    ''' Builds the view DeepCopyController reads child rows from. It returns Nothing for a missing
    ''' relation or row, or for a row or relation that does not belong to this table.
    ''' </summary>
    Public Function CreateDeepCopyChildView(childRelation As ModelRelation, parentRowBase As ModelRowBase) As ModelView
        Dim parentRow As ModelRow = If(parentRowBase Is Nothing, Nothing, parentRowBase.BasedOn)
        Dim childTable As ModelTable = If(childRelation Is Nothing, Nothing, childRelation.ChildTable)

        If childTable Is Nothing OrElse parentRow Is Nothing OrElse
           childRelation.ParentTable IsNot Me OrElse parentRow.Container IsNot Me Then

            Return Nothing
        ElseIf childTable Is Me Then
            ' For a self relation the child rows come from the parent row's own self-relation
            ' view.
            Return parentRow.CreateSelfRelationView(childRelation)
        ElseIf childRelation.Nested Then
            ' For a nested relation into a table that has a self relation, that preferred self
            ' relation is used instead; without one, the ordinary child view is built below.
            Dim selfRelation As ModelRelation = childTable.GetPreferredSelfRelation
            If selfRelation IsNot Nothing Then
                Return parentRow.CreateSelfRelationView(selfRelation)
            End If
        End If

        Return childTable.CreateView(childRelation, parentRow)
    End Function

    ''' <summary>
    ''' The view is named after the relation, otherwise the default name when no row is given,
    ''' otherwise "&lt;row's container name&gt;_&lt;table name&gt;". An unfiltered view of all
    ''' current rows is returned unless both relation and row are given.
    ''' </summary>
    Public Overridable Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
        Dim viewName As String

        If parentRelation IsNot Nothing Then
            viewName = parentRelation.Name
        ElseIf parentRow Is Nothing Then
            viewName = csDefaultViewName
        Else
            viewName = parentRow.Container.Name & "_" & Name
        End If

        If parentRow Is Nothing OrElse parentRelation Is Nothing Then
            Return New ModelView(viewName, Me, True, DataViewRowState.CurrentRows)
        End If

        Return New ModelView(viewName, parentRow, parentRelation, True, DataViewRowState.CurrentRows)
    End Function

    Protected Overrides Function CreateRowCollection() As Data.Collections.ModelRowCollection
        Return New Data.Collections.ModelRowCollection(Me)
    End Function

    Private _defaultView As ModelView = Nothing

    ''' <summary>
    ''' Created on first read and then reused.
    ''' </summary>
    Public Overridable ReadOnly Property DefaultView() As ModelView
        Get
            If _defaultView Is Nothing Then
                _defaultView = CreateView(Nothing, Nothing)
            End If
            Return _defaultView
        End Get
    End Property

    Public Overridable Sub EndEdit()
    End Sub

    ''' <summary>
    ''' Rows loaded during initialisation form the first baseline for RejectChanges.
    ''' </summary>
    Public Overrides Sub EndInit()
        MyBase.EndInit()
        _rejectChangesInfo.Store()
    End Sub

    Private ReadOnly _Expressions As New ModelColumnCollection(Of ModelExpression)(Me)
    Public ReadOnly Property Expressions() As ModelColumnCollection(Of ModelExpression)
        Get
            Return _Expressions
        End Get
    End Property

    ''' <summary>
    ''' TableConstraints combined with what the parent row passes down: its RowConstraints without
    ''' the bits of 5, plus the parent row's ChildRowConstraints entry for this table's name. A row
    ''' without a parent gets only TableConstraints.
    ''' </summary>
    Public Function GetBaseRowConstraints(row As ModelRow) As enumConstraints
        Dim parentRow As ModelRow = row.ParentRow
        Return TableConstraints Or If(parentRow Is Nothing, enumConstraints.None, (parentRow.RowConstraints And Not CType(5, enumConstraints)) Or parentRow.ChildRowConstraints(Name))
    End Function

    ''' <summary>
    ''' Prefers the self relation named "&lt;name&gt;_&lt;name&gt;" and otherwise falls back to the
    ''' first self relation; Nothing when the table has none.
    ''' </summary>
    Public Function GetPreferredSelfRelation() As ModelRelation
        Dim relation As ModelRelation

        relation = Relations.Relation(String.Join("_", _name, _name))
        If relation Is Nothing OrElse relation.ParentTable IsNot Me OrElse relation.ChildTable IsNot Me Then
            Dim candidates As ModelRelation() = SelfRelations
            relation = If(candidates.Length = 0, Nothing, candidates(0))
        End If

        Return relation
    End Function

    ''' <summary>
    ''' Values are assigned to columns by position: extra items are ignored, missing ones leave the
    ''' defaults, and items of Nothing still add an empty row.
    ''' </summary>
    Public Function ImportRow(ByVal items As Object()) As ModelRow
        Dim lr As ModelRow = NewRow()

        If Not items Is Nothing Then
            For i As Int32 = 0 To Math.Min(items.Length, Columns.Count) - 1
                lr.Value(i) = items(i)
            Next
        End If
        AddRow(lr)
        Return lr
    End Function

    Public Overridable Function ImportRow(ByVal row As DataRow, Optional keyColumnName As String = Nothing) As ModelRow
        Dim nr As ModelRow = NewRow()

        nr.LoadDataRow(row, keyColumnName)
        AddRow(nr)

        Return nr
    End Function

    ''' <summary>
    ''' Hook run on every row made by NewRow; the base returns the row unchanged.
    ''' </summary>
    Protected Overridable Function InitRow(result As ModelRow) As ModelRow
        Return result
    End Function

    Public Overrides Sub InsertRow(row As ModelRowBase, insertAt As Integer)
        InsertRow(CType(row, ModelRow), insertAt, True)
    End Sub

    Public Overloads Sub InsertRow(row As ModelRow, insertAt As Integer, initRowConstraints As Boolean)
        ' Changed in version 5.6.3.1
        ' bugfix (pat 1090): Table verliest formatting in editor als er in dezelfde transactie wordt gerefresht en een rij wordt toegevoegd/verwijderd
        If initRowConstraints Then row.RowConstraints = GetBaseRowConstraints(row)

        MyBase.InsertRow(row, insertAt)
    End Sub

#Region " Invalidate Members "

    ''' <summary>
    ''' Marks this table and all nested descendants as not loaded, recursing through NestedChildren.
    ''' </summary>
    Public Overrides Sub BeginInvalidate()
        _isLoaded = enumTriState.undefined
        For Each child As ModelTable In NestedChildren
            child.BeginInvalidate()
        Next
    End Sub

    ''' <summary>
    ''' Same marking as BeginInvalidate, but also collects every marked table, this one first, into
    ''' result.
    ''' </summary>
    Protected Overloads Function BeginInvalidate(result As List(Of ModelTable)) As List(Of ModelTable)
        result.Add(Me)

        _isLoaded = enumTriState.undefined
        For Each child As ModelTable In NestedChildren
            child.BeginInvalidate(result)
        Next

        Return result
    End Function

    Public Overrides Sub EndInvalidate()
        MyBase.EndInvalidate()
        For Each child As ModelTable In NestedChildren
            child.EndInvalidate()
        Next
    End Sub

    ''' <summary>
    ''' Lets another table run only the base EndInvalidate of this table, without the recursion of
    ''' the public override.
    ''' </summary>
    Protected Sub MyBaseEndInvalidate()
        MyBase.EndInvalidate()
    End Sub

    Protected Overloads Sub EndInvalidate(tables As List(Of ModelTable))
        For Each table In tables
            table.MyBaseEndInvalidate()
        Next
    End Sub

    ''' <summary>
    ''' All nested tables are marked first, then each runs the base EndInvalidate once, so no table
    ''' ends before every table has been reset.
    ''' </summary>
    Public Overrides Sub Invalidate()
        EndInvalidate(BeginInvalidate(New List(Of ModelTable)))
    End Sub

#End Region

    Public Sub Merge(mt As ModelTable)
        Merge(mt, True)
    End Sub

    ''' <summary>
    ''' Copies mt's rows into this table. With preserveChanges, a matched row that is not Unchanged
    ''' is left as it is. _isLoaded is False while merging and True afterwards.
    ''' </summary>
    Public Sub Merge(mt As ModelTable, preserveChanges As Boolean)
        If mt Is Nothing OrElse mt Is Me Then
            Return
        End If

        _isLoaded = enumTriState.False
        Dim sourcePrimaryKeyColumn As ModelColumn = mt.PrimaryKeyColumn
        ' Rows are matched through a unique index on this table's primary key, using the source
        ' primary key's value; when either table has no primary key nothing matches, so every
        ' non-deleted source row is appended.
        Dim keyIndex = If(PrimaryKeyColumn Is Nothing OrElse sourcePrimaryKeyColumn Is Nothing, Nothing, IndexContainer.GetUniqueIndex(New ModelColumn() {PrimaryKeyColumn}))
        Dim GetTargetRow As Func(Of ModelRow, ModelRow)
        Dim columnList As New Dictionary(Of ModelColumn, ModelColumn)

        If keyIndex IsNot Nothing Then
            GetTargetRow = Function(row As ModelRow)
                               Return CType(keyIndex(New Object() {row.Value(sourcePrimaryKeyColumn)}), ModelRow)
                           End Function
        Else
            GetTargetRow = Function(row) Nothing
        End If

        ' Source columns missing here are copied and added; a source column whose type can't be
        ' assigned to the existing target column's type is skipped.
        For Each sc As ModelColumn In mt.Columns
            Dim tc As ModelColumn = Columns(sc.Name)
            If tc Is Nothing Then
                tc = sc.Copy
                Columns.Add(tc)
            ElseIf Not tc.PropertyType.IsAssignableFrom(sc.PropertyType) Then
                tc = Nothing
            End If

            If tc IsNot Nothing Then
                columnList.Add(sc, tc)
            End If
        Next

        For Each sr As ModelRow In mt._rows
            Dim tr As ModelRow = GetTargetRow(sr)
            Dim addNew As Boolean = False
            If tr Is Nothing Then
                ' A deleted source row without a match is dropped instead of added.
                If sr.State <> DataRowState.Deleted Then
                    tr = NewRow()
                    addNew = True
                End If
            ElseIf preserveChanges AndAlso tr.State <> DataRowState.Unchanged Then
                tr = Nothing
            End If

            If tr IsNot Nothing Then
                ' A matched deleted source row deletes its target; otherwise every mapped value is
                ' copied, and a new row is added only after its values are set.
                If sr.State = DataRowState.Deleted Then
                    tr.Delete()
                Else
                    For Each colPair As KeyValuePair(Of ModelColumn, ModelColumn) In columnList
                        tr.Value(colPair.Value) = sr.Value(colPair.Key)
                    Next
                    If addNew Then
                        AddRow(tr)
                    End If
                End If
            End If
        Next

        _isLoaded = enumTriState.True
    End Sub

    Public ReadOnly Property NestedChildRelations As ModelRelation()
        Get
            Return Relations.NestedChildRelations(Me)
        End Get
    End Property

    Public ReadOnly Property NestedChildren As ModelTable()
        Get
            Return Relations.NestedChildTables(Me)
        End Get
    End Property

    ''' <summary>
    ''' Each new row passes through the InitRow hook.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ModelRow(Me))
    End Function

    ''' <summary>
    ''' The table this one is nested in, or Nothing.
    ''' </summary>
    Public ReadOnly Property ParentTable As ModelTable
        Get
            Dim relation As ModelRelation = Relations.NestedInRelation(Me)
            If relation Is Nothing Then
                Return Nothing
            Else
                Return relation.ParentTable
            End If
        End Get
    End Property

    Public ReadOnly Property ParentRelations As ModelRelation()
        Get
            Return Relations.ParentRelations(Me)
        End Get
    End Property

    ''' <summary>
    ''' Grows by two per logical ancestor: a table whose logical parent has rank 0 gets rank 2, and
    ''' a child of that one gets 4.
    ''' </summary>
    Public Overrides ReadOnly Property Rank As Integer
        Get
            If _logicalParent Is Nothing Then
                Return 0
            Else
                Return _logicalParent.Rank + 2
            End If
        End Get
    End Property

    ''' <summary>
    ''' Each row rejects its changes first, then the row order saved by the last Store is restored.
    ''' </summary>
    Public Overridable Sub RejectChanges() Implements ITransaction.RejectChanges
        Dim rowList() As ModelRowBase
        SyncLock _rows
            rowList = CType(_rows, IEnumerable(Of ModelRowBase)).ToArray
        End SyncLock
        For i As Int32 = 0 To rowList.Length - 1
            rowList(i).RejectChanges()
        Next

        _rejectChangesInfo.Restore()
    End Sub

    ''' <summary>
    ''' The row's storage is released before the base class removes it.
    ''' </summary>
    Protected Overrides Function RemoveRowCore(row As ModelRowBase) As Integer
        CType(row, ModelRow).CleanUpStorage(enumClearStorageReason.removeRow)
        Return MyBase.RemoveRowCore(row)
    End Function

    ''' <summary>
    ''' The next TableConstraints read recomputes the flags and applies them again.
    ''' </summary>
    Public Overrides Sub ResetTableConstraints()
        _tableConstraints = enumConstraints.Undefined
    End Sub

    Private Sub RowIdentifierChanged(sender As Object, e As PropertyChangedEventArgs)
        ' The field is read once; after the identifier column has been removed, the event does
        ' nothing.
        Dim rowIdentifierColumn = _rowIdentifierColumn
        If rowIdentifierColumn IsNot Nothing Then
            DirectCast(sender, ModelRow).RefreshRowIdentifier(rowIdentifierColumn)
        End If
    End Sub

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(Data.ModelRow)
        End Get
    End Property

    Public ReadOnly Property SelfRelationDefined() As Boolean
        Get
            ' True when any relation returned by ParentRelations for this table has the same
            ' parent and child table.
            For Each relation As ModelRelation In Relations.ParentRelations(Me)
                If relation.ParentTable Is relation.ChildTable Then
                    Return True
                End If
            Next

            Return False
        End Get
    End Property

    Public ReadOnly Property SelfRelations() As ModelRelation()
        Get
            Return (From relation As ModelRelation In Relations.ParentRelations(Me)
                    Where relation.ParentTable Is relation.ChildTable
                    Select relation).ToArray
        End Get
    End Property

    Private ReadOnly _rejectChangesInfo As New RejectChangesInfo(Me)
    Private _tableConstraints As enumConstraints = enumConstraints.Undefined

    ''' <summary>
    ''' Computed lazily and cached until ResetTableConstraints. The base value comes from the
    ''' extended property "¶", and an empty or unparsable value gives None. A nested table then adds
    ''' its parent's constraints without the bits of 5, passes its modifiable flags up the chain,
    ''' and applies the result to its existing rows.
    ''' </summary>
    Public Overrides ReadOnly Property TableConstraints() As enumConstraints
        Get
            If _tableConstraints = enumConstraints.Undefined Then
                Dim dbc As String = ExtendedProperties.Item("¶")
                If dbc = "" OrElse [Enum].TryParse(dbc, _tableConstraints) = False Then
                    _tableConstraints = enumConstraints.None
                End If

                Dim parent As ModelTable = ParentTable
                If parent IsNot Nothing Then
                    _tableConstraints = _tableConstraints Or (parent.TableConstraints And Not CType(5, enumConstraints))
                    ' Called after the parent's own TableConstraints has been read, so the upward
                    ' pass compares against computed values.
                    parent.SetTableConstraintsBottomUp(_tableConstraints)
                End If

                UpdateRowConstraints()
            End If

            Return _tableConstraints
        End Get
    End Property

    ''' <summary>
    ''' Spreads modifiable flags from a child table up through its ancestors. Only the modifiable
    ''' bits count, and the pass stops at the first table whose modifiable bits already equal them,
    ''' so the recursion ends at that table or at the root.
    ''' </summary>
    Protected Sub SetTableConstraintsBottomUp(value As enumConstraints)
        value = value And enumConstraints.modifiable
        If value <> enumConstraints.None AndAlso ((TableConstraints And enumConstraints.modifiable) Xor value) <> enumConstraints.None Then
            ' Flags are only ever added here, never cleared, and the rows are updated to match.
            _tableConstraints = _tableConstraints Or value
            UpdateRowConstraints()

            Dim parent As ModelTable = ParentTable
            If parent IsNot Nothing Then
                parent.SetTableConstraintsBottomUp(_tableConstraints)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ORs the table flags into every row under the lock; rows keep flags they already had, and a
    ''' table with None changes nothing.
    ''' </summary>
    Protected Sub UpdateRowConstraints()
        If _tableConstraints <> enumConstraints.None Then
            SyncLock _rows
                For Each row As ModelRow In _rows
                    row.RowConstraints = row.RowConstraints Or _tableConstraints
                Next
            End SyncLock
        End If
    End Sub

End Class
End Namespace

#Enable Warning BC42025
