Namespace Data

Partial Public Class ModelTable

    ''' <summary>
    ''' The name of the view CreateView makes without a parent row or relation.
    ''' </summary>
    Public Const csDefaultViewName As String = "DefaultView"

    ''' <summary>
    ''' Makes the item GetFamilyObserver yields for row and an observing target; False skips it.
    ''' </summary>
    ''' <summary>
    ''' When the constraints trie takes over keys of loaded rows: never, always, or until the first
    ''' key it already knows.
    ''' </summary>
    Public Enum enumUpdateKeysMode
        none
        always
        untilFirstKnownKey
    End Enum

    Public Delegate Function TryCreateItemMethod(Of TItem)(row As ModelRow, target As Object, ByRef item As TItem) As Boolean

End Class

Partial Public MustInherit Class ModelRowBase

    Private _previewRowStateChanged As EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
    Private _rowIdentifier As String
    Private _weakReferenceKey As ObroFen.Common.Generic.WeakReference(Of ObroFen.Interfaces.IObjectIdentifierSupport)
    ''' <summary>
    ''' Nothing, one observer or an Object() of them; an observer added weakly is kept behind a
    ''' System.WeakReference (see GetObserver).
    ''' </summary>
    Protected Friend _observers As Object

    ''' <summary>
    ''' The value of the column at index in this row (as the default property Item(index)).
    ''' </summary>
    Public Property Value(index As Integer) As Object
        Get
            Return Me(index)
        End Get
        Set(value As Object)
            Me(index) = value
        End Set
    End Property

    ''' <summary>
    ''' The identifier of this row (as ObjectIdentifier), made and registered on first read.
    ''' </summary>
    Public ReadOnly Property RowIdentifier As String
        Get
            Return ObjectIdentifier
        End Get
    End Property

    ''' <summary>
    ''' Adds observer; weak keeps it behind a WeakReference so that the row does not keep it alive.
    ''' The array is replaced, never written to, so a running GetObservers keeps its snapshot.
    ''' </summary>
    Public Sub AddObserver(observer As IObserver, weak As Boolean)
        If observer Is Nothing Then Return
        Dim entry As Object = If(weak, New System.WeakReference(observer), CObj(observer))
        SyncLock Me
            If _observers Is Nothing Then
                _observers = entry
            ElseIf TypeOf _observers Is Object() Then
                Dim observers = CType(_observers, Object())
                Dim newObservers(observers.Length) As Object
                Array.Copy(observers, newObservers, observers.Length)
                newObservers(observers.Length) = entry
                _observers = newObservers
            Else
                _observers = New Object() {_observers, entry}
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' The value of column in this row (as the default property Item(column)).
    ''' </summary>
    Public Property Value(column As ModelColumn) As Object
        Get
            Return Me(column)
        End Get
        Set(value As Object)
            Me(column) = value
        End Set
    End Property

End Class

Partial Public Class ModelView

    ''' <summary>
    ''' The row whose child rows a detail view shows.
    ''' </summary>
    Friend _parentRow As ModelRowBase

    ''' <summary>
    ''' A detail view: the rows of relation's child table under parentRow (those whose child
    ''' column holds the parent row's key), in rowState.
    ''' </summary>
    Public Sub New(name As String, parentRow As ModelRowBase, relation As ModelRelation, Optional populateColumns As Boolean = True, Optional rowState As DataViewRowState = DataViewRowState.CurrentRows)
        MyBase.New(name, relation.ChildTable)
        _logicalParent = relation.ChildTable
        _parentRow = parentRow
        If relation.ParentContainer Is relation.ChildContainer Then _SelfRelationParentRow = parentRow
        _detailViewSettings = New DetailViewSettings({relation.ChildColumn}, New List(Of KeyValuePair(Of ModelRelation, ModelRowBase)) From {New KeyValuePair(Of ModelRelation, ModelRowBase)(relation, parentRow)})
        If rowState = DataViewRowState.None Then rowState = DataViewRowState.CurrentRows
        _itemsSource = relation.ChildTable.IndexContainer.GetIndex(rowState, relation.ChildColumn).Item(_detailViewSettings.Keys)
        InitClass(populateColumns, rowState)
    End Sub

End Class

Partial Public Class ModelRow
    Private _secondaryObjectIdentifier As Common.SecondaryObjectIdentifier
End Class

Partial Public Class ModelRowView
    Implements ModelRow.IObserver
    ''' <summary>
    ''' True while the view row keeps a row state of its own (Added/Modified) apart from its inner row.
    ''' </summary>
    Private _allowTemporaryRowState As Boolean

    ''' <summary>
    ''' A refresh action that still runs in the second pass of ExecutePendingRefreshActions.
    ''' </summary>
    Protected Friend Delegate Sub OnSecondChanceCall()
End Class

End Namespace
