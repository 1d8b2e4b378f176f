' Adds a self-referencing tree to the MNPRST01 rows, in which each row's PARENTGUID points at the
' GUID of its parent row. The table registers that self relation and offers a root view of the
' top-level rows. Each row finds its parent lazily through the table's GUID index the first time a
' relationship property is read. After that it stays current by watching its own PARENTGUID
' column, the index's row collection for that value, and two properties of the parent row. Changes
' surface as property-changed notifications, which row views receive as observers and raise again
' themselves.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PS.MNPR
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Indices
Imports ObroFen.Data.ModelView

Namespace PS.MNPR

    ''' <summary>
    ''' View over MNPRST01 rows; every constructor casts its derived arguments to the generated base
    ''' types and defers to the base constructor.
    ''' </summary>
    Public Class MNPRST01View : Inherits BaseTypes.PS.MNPR.MNPRST01View

#Region "MNPRST01View Constructors"

        ''' <summary>
        ''' Root view over the whole table, with no parent row or relation.
        ''' </summary>
        Public Sub New(ByVal mt As MNPRST01Table)
            MyBase.New(DirectCast(mt, BaseTypes.PS.MNPR.MNPRST01View.MNPRST01Table))
        End Sub

        ''' <summary>
        ''' Child view of an MNPR parent row, given either as a row view or as a bare row, through
        ''' the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As MNPRView.MNPRRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(DirectCast(parentRow, BaseTypes.PS.MNPR.MNPRView.MNPRRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As MNPRView.MNPRTable.MNPRRow,
                       ByVal relation As ModelRelation)
            MyBase.New(DirectCast(parentRow, BaseTypes.PS.MNPR.MNPRView.MNPRTable.MNPRRow), relation)
        End Sub

        ''' <summary>
        ''' Child views under another MNPRST01 row, used for the self relation; the bare-row
        ''' overload is the one CreateSelfRelationView calls.
        ''' </summary>
        Public Sub New(ByVal parentRow As MNPRST01RowView,
                       ByVal relation As ModelRelation)
            MyBase.New(DirectCast(parentRow, BaseTypes.PS.MNPR.MNPRST01View.MNPRST01RowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As MNPRST01Table.MNPRST01Row,
                       ByVal relation As ModelRelation)
            MyBase.New(DirectCast(parentRow, BaseTypes.PS.MNPR.MNPRST01View.MNPRST01Table.MNPRST01Row), relation)
        End Sub

#End Region

#Region "MNPRST01View Functions"

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an MNPRST01RowView; the DirectCast throws if the inner row is
        ''' not an MNPRST01Row, so RowType must agree with this.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MNPRST01RowView(Me, DirectCast(innerRow, MNPRST01Table.MNPRST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MNPRST01RowView)
            End Get
        End Property

#End Region

#Region "MNPRST01View Subs and Funcs"

        ''' <summary>
        ''' Rows of this view are kept in a SelfRelationModelRowViewCollection bound to this view
        ''' instead of the base collection.
        ''' </summary>
        Protected Overrides Function CreateRowCollection() As ModelRowCollection
            Return New SelfRelationModelRowViewCollection(Me)
        End Function

#End Region

#Region "MNPRST01Table Class"

        ''' <summary>
        ''' Table that owns the self relation, the shared empty-collection marker and the cached
        ''' root view.
        ''' </summary>
        Public Class MNPRST01Table : Inherits BaseTypes.PS.MNPR.MNPRST01View.MNPRST01Table

#Region "Constants"

            ''' <summary>Name of self relation.</summary>
            Friend Const csSelfRelation As String = "MNPRST01_MNPRST01"

#End Region

#Region "Members"

            ''' <summary>
            ''' Cached root view; it stays Nothing until SelfRelationRoot is first read.
            ''' </summary>
            Private _mnprST01View As MNPRST01View
            ''' <summary>
            ''' One sealed, empty collection shared by all tables; it marks a row with no parent
            ''' GUID. Code compares it with Is, so this "no parent" state stays distinct from
            ''' Nothing, which means "not yet resolved". No CollectionChanged handler is ever
            ''' attached to it.
            ''' </summary>
            Private Shared ReadOnly _emptyRowCollection As ModelRowCollection = CreateEmptyRowCollection()

#End Region

#Region "MNPRST01Table Constructors"

            ''' <summary>
            ''' Parameterless constructor, used by Clone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As MNPRView.MNPRTable)
                MyBase.New(DirectCast(parentTable, BaseTypes.PS.MNPR.MNPRView.MNPRTable))
            End Sub

#End Region

#Region "MNPRST01Table Functions"

            ''' <summary>
            ''' InitClone fills the fresh instance so the clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New MNPRST01Table())
            End Function

            ''' <summary>
            ''' Builds the context, query key, dashboard key and list key child tables, passing this
            ''' table to each constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim contextTable As New BaseTypes.PS.MNPR.MNPRST01View.CONTEXTTable(Me)
                Dim queryKeyTable As New BaseTypes.PS.MNPR.MNPRST01View.QERYPKEYTable(Me)
                Dim dashboardKeyTable As New BaseTypes.PS.MNPR.MNPRST01View.DASBPKEYTable(Me)
                Dim listKeyTable As New BaseTypes.PS.MNPR.MNPRST01View.LISTPKEYTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of the parent. Nothing gives a root
            ''' view; an MNPR row or row view, or an MNPRST01 row or row view, gives a child view
            ''' through parentRelation; any other type goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                                  ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New MNPRST01View(Me)

                If TypeOf parentRow Is MNPRView.MNPRRowView Then _
                    Return New MNPRST01View(DirectCast(parentRow, MNPRView.MNPRRowView), parentRelation)

                If TypeOf parentRow Is MNPRView.MNPRTable.MNPRRow Then _
                    Return New MNPRST01View(DirectCast(parentRow, MNPRView.MNPRTable.MNPRRow), parentRelation)

                If TypeOf parentRow Is MNPRST01View.MNPRST01RowView Then _
                    Return New MNPRST01View(DirectCast(parentRow, MNPRST01View.MNPRST01RowView), parentRelation)

                If TypeOf parentRow Is MNPRST01View.MNPRST01Table.MNPRST01Row Then _
                    Return New MNPRST01View(
                        DirectCast(parentRow, MNPRST01View.MNPRST01Table.MNPRST01Row), parentRelation)

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow finishes setup of the new row, as it does for other tables.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MNPRST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(MNPRST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Builds the shared marker over a throwaway ModelTable and seals it, so no caller can
            ''' add rows to it.
            ''' </summary>
            Private Shared Function CreateEmptyRowCollection() As ModelRowCollection
                Dim emptyRowCollection As New ModelRowCollection(New ModelTable)
                emptyRowCollection.Seal()
                Return emptyRowCollection
            End Function

            ''' <summary>
            ''' The base InitClass runs first so the GUID and PARENTGUID columns exist before the
            ''' self relation is built from GUID (parent side) to PARENTGUID (child side).
            ''' </summary>
            Protected Overrides Sub InitClass()
                MyBase.InitClass()
                CreateRelation _
                (csSelfRelation, Columns.Column("GUID"), Column("MNPRST01", "PARENTGUID"), False)
            End Sub

            ''' <summary>
            ''' Lazily builds a root view once and reuses it. Its filter on current row versions
            ''' keeps rows with an empty ParentGuid, plus bar items even when they have a parent.
            ''' For example, a row with ParentGuid set and IsBarItem 0 is hidden here.
            ''' </summary>
            Public ReadOnly Property SelfRelationRoot As MNPRST01View
                Get
                    If _mnprST01View Is Nothing Then
                        _mnprST01View = New MNPRST01View(Me)
                        _mnprST01View.RowFilter(enumRowFilterVersion.Current) =
                            "ParentGuid = '' Or IsBarItem = 1"
                    End If
                    Return _mnprST01View
                End Get
            End Property

#End Region

#Region "MNPRST01Row Class"

            ''' <summary>
            ''' Row that works out its own parent row and row views, and keeps them current.
            ''' </summary>
            Public Class MNPRST01Row : Inherits BaseTypes.PS.MNPR.MNPRST01View.MNPRST01Table.MNPRST01Row

#Region "Members"

                ''' <summary>
                ''' Cached child view over the self relation, built by ChildMNPRST01View.
                ''' </summary>
                <Obsolete> Private _childMNPRST01View As MNPRST01View
                ''' <summary>
                ''' This row's view inside its parent's child view, or inside the table's default
                ''' view when it has no parent.
                ''' </summary>
                Private _mnprST01RowView As MNPRST01RowView
                ''' <summary>
                ''' Resolved parent row; Nothing for a top-level row or an unmatched PARENTGUID.
                ''' </summary>
                Private _parentMNPRST01Row As MNPRST01Table.MNPRST01Row
                ''' <summary>
                ''' Index rows matching PARENTGUID. Nothing means relationships were never resolved,
                ''' which every relationship getter checks. _emptyRowCollection means there is no
                ''' parent GUID.
                ''' </summary>
                Private _parentMNPRST01Rows As ModelRowCollection
                ''' <summary>
                ''' Cached row view of the parent, copied from the parent row's MNPRST01RowView.
                ''' </summary>
                Private _parentMNPRST01RowView As MNPRST01RowView
                ''' <summary>
                ''' Lock shared by UpdateMNPRST01Relationships, the CollectionChanged handler and
                ''' Dispose, so the relationship fields change together.
                ''' </summary>
                Private _syncObject As New Object
                ''' <summary>
                ''' Supplies the single handler that subscribes this row to its parent's property
                ''' changes; RemoveHandler(True) later detaches it from every registration.
                ''' </summary>
                Private ReadOnly _wehf As New WeakEventHandlerFactory

#End Region

#Region "MNPRST01Row Constructors"

                Public Sub New(ByVal table As MNPRST01Table)
                    MyBase.New(table)
                End Sub

#End Region

#Region "MNPRST01Row Functions"

                ''' <summary>
                ''' Nothing gives no view. A relation whose child table is an MNPRST01Table gives an
                ''' MNPRST01View with this row as parent; other relations go to the base.
                ''' </summary>
                Protected Overrides Function CreateSelfRelationView(
                    ByVal selfRelation As ModelRelation) As ModelView
                    Select Case True
                        Case selfRelation Is Nothing
                            Return Nothing
                        Case TypeOf selfRelation.ChildTable Is MNPRST01Table
                            Return New MNPRST01View(Me, selfRelation)
                        Case Else
                            Return MyBase.CreateSelfRelationView(selfRelation)
                    End Select
                End Function

                ''' <summary>
                ''' Builds the self-relation child view on first read. It also subscribes
                ''' OnGuidChanged to this row's GUID column, because the child rows are matched on
                ''' that GUID and a new value makes the view stale.
                ''' </summary>
                <Obsolete>
                Public ReadOnly Property ChildMNPRST01View As MNPRST01View
                    Get
                        If _childMNPRST01View IsNot Nothing Then Return _childMNPRST01View
                        _childMNPRST01View = New MNPRST01View _
                            (Me, Table.Relations(MNPRST01Table.csSelfRelation))
                        MyBase.AddHandler(New PropertyChangedEventHandler(AddressOf OnGuidChanged),
                                          New ModelColumn() {DirectCast(Table, MNPRST01Table).GUIDColumn})
                        Return _childMNPRST01View
                    End Get
                End Property

                ''' <summary>
                ''' With ensureInstance False it returns the cache as is, possibly Nothing, without
                ''' building it; this lets callers such as Refresh inspect it without side effects.
                ''' </summary>
                <Obsolete>
                Friend ReadOnly Property ChildMNPRST01View(ByVal ensureInstance As Boolean) As MNPRST01View
                    Get
                        If ensureInstance = False Then Return _childMNPRST01View
                        Return ChildMNPRST01View
                    End Get
                End Property

                ''' <summary>
                ''' Runs cleanup only once, under the lock, and only if relationships were resolved.
                ''' It detaches from the index collection (never from the shared marker, which had
                ''' no handler), from this row's PARENTGUID column and from the parent row, then
                ''' clears the caches. The base Dispose always runs.
                ''' </summary>
                Protected Overrides Sub Dispose(ByVal disposing As Boolean)
                    If _isDisposed = False Then
                        SyncLock _syncObject
                            If _parentMNPRST01Rows IsNot Nothing Then
                                If Not _parentMNPRST01Rows Is _emptyRowCollection Then _
                                    RemoveHandler _parentMNPRST01Rows.CollectionChanged, AddressOf _parentMNPRST01Rows_CollectionChanged
                                _parentMNPRST01Rows = Nothing
                                MyBase.RemoveHandler(New PropertyChangedEventHandler(AddressOf UpdateMNPRST01Relationships),
                                                     New ModelColumn() {DirectCast(Table, MNPRST01Table).PARENTGUIDColumn})
                                If _parentMNPRST01Row IsNot Nothing Then
                                    _wehf.GetWeakEventHandler(Of System.ComponentModel.PropertyChangedEventArgs) _
                                      (AddressOf UpdateMNPRST01Relationships).RemoveHandler(True)
                                    _parentMNPRST01Row = Nothing
                                End If
                                _parentMNPRST01RowView = Nothing
                                _mnprST01RowView = Nothing
                            End If
                        End SyncLock
                    End If
                    MyBase.Dispose(disposing)
                End Sub

                ''' <summary>
                ''' The first read triggers resolution; the result is Nothing if this row is not
                ''' found in the relevant view.
                ''' </summary>
                Public ReadOnly Property _
                    MNPRST01RowView As MNPRST01RowView
                    Get
                        If _parentMNPRST01Rows Is Nothing Then UpdateMNPRST01Relationships(Nothing, Nothing)
                        Return _mnprST01RowView
                    End Get
                End Property

#Region "ChildMNPRST01View Ops"

                ''' <summary>
                ''' Runs when GUID changes. It unsubscribes, disposes the stale child view and
                ''' rebuilds it unless the row is deleted or detached. It then tells observers and
                ''' raises ChildMNPRST01View with the old and new views.
                ''' </summary>
                <Obsolete>
                Private Sub OnGuidChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
                    Dim previousView As MNPRST01View = _childMNPRST01View
                    MyBase.RemoveHandler(New PropertyChangedEventHandler(AddressOf OnGuidChanged),
                                         New ModelColumn() {DirectCast(Table, MNPRST01Table).GUIDColumn})
                    _childMNPRST01View.Dispose()
                    _childMNPRST01View = Nothing
                    ' A deleted or detached row gets no new view and no notification, so the cache
                    ' stays Nothing.
                    If Me.RowState = DataRowState.Deleted Then Exit Sub
                    If Me.RowState = DataRowState.Detached Then Exit Sub
                    Dim oldVal As MNPRST01View = previousView
                    ' Reading the property rebuilds the view and subscribes OnGuidChanged again.
                    Dim newVal As MNPRST01View = Me.ChildMNPRST01View
                    Dim args As PropertyChangedEventArgs(Of MNPRST01View) _
                    = CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01View)("ChildMNPRST01View", oldVal, newVal)
                    If _observers IsNot Nothing Then
                        For Each observer As MNPRST01Row.IObserver In GetObservers(Of MNPRST01Row.IObserver)()
                            ' Each observer's exception is swallowed so that the others, and
                            ' OnPropertyChanged, still run.
                            Try
                                observer.OnChildMNPRST01ViewChanged(Me, args)
                            Catch

                            End Try
                        Next
                    End If
                    Me.OnPropertyChanged(args)
                End Sub

#End Region

#Region "ParentMNPRST01Row Ops"

                ''' <summary>
                ''' The first read resolves relationships. The result is Nothing when PARENTGUID is
                ''' empty or matches no row.
                ''' </summary>
                Public ReadOnly Property _
                    ParentMNPRST01Row As MNPRST01Table.MNPRST01Row
                    Get
                        If _parentMNPRST01Rows Is Nothing Then UpdateMNPRST01Relationships(Nothing, Nothing)
                        Return _parentMNPRST01Row
                    End Get
                End Property

                ''' <summary>
                ''' Fires when rows with the wanted GUID are added to or removed from the index, so
                ''' a parent that arrives later is picked up.
                ''' </summary>
                Private Sub _parentMNPRST01Rows_CollectionChanged(
                    ByVal sender As Object, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
                    SyncLock _syncObject
                        SetParentMNPRST01Row()
                    End SyncLock
                End Sub

#End Region

#Region "MNPRST01RowView Ops"

                ''' <summary>
                ''' The first read resolves relationships. The value is the parent row's own
                ''' MNPRST01RowView, or Nothing without a parent.
                ''' </summary>
                Public ReadOnly Property _
                    ParentMNPRST01RowView As MNPRST01RowView
                    Get
                        If _parentMNPRST01Rows Is Nothing Then UpdateMNPRST01Relationships(Nothing, Nothing)
                        Return _parentMNPRST01RowView
                    End Get
                End Property

#End Region

#Region "Private Class Methods"

                ''' <summary>
                ''' Looks this row up in its parent's child view, or in the table's default view
                ''' when there is no parent. Reading the parent's ChildMNPRST01View builds it if
                ''' needed. It raises MNPRST01RowView only when the found reference differs from the
                ''' cache.
                ''' </summary>
                Private Sub SetMNPRST01RowView()
                    Dim relatedRows As ModelView = If(_parentMNPRST01Row Is Nothing, Table.DefaultView,
                        _parentMNPRST01Row.ChildMNPRST01View)
                    Dim rowView As MNPRST01RowView = DirectCast(relatedRows.Rows.Find(Me), MNPRST01RowView)
                    Dim cacheRowView As MNPRST01RowView _
                    = _mnprST01RowView
                    If cacheRowView Is rowView Then Exit Sub
                    _mnprST01RowView = rowView
                    OnPropertyChanged _
                        (CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01RowView) _
                             ("MNPRST01RowView", cacheRowView, rowView))
                End Sub

                ''' <summary>
                ''' Needs _parentMNPRST01Rows to be set. The first index row is the parent. For
                ''' example, a PARENTGUID matching one row gives that row, and matching none gives
                ''' Nothing. On a change it moves the weak subscription from the old parent to the
                ''' new one and raises ParentMNPRST01Row.
                ''' </summary>
                Private Sub SetParentMNPRST01Row()
                    Dim parentRow As MNPRST01Table.MNPRST01Row _
                    = If(_parentMNPRST01Rows.Count = 0, Nothing, DirectCast(_parentMNPRST01Rows(0), MNPRST01Table.MNPRST01Row))
                    Dim cacheRow As MNPRST01Table.MNPRST01Row _
                    = _parentMNPRST01Row
                    If Not Object.ReferenceEquals(cacheRow, parentRow) Then
                        _parentMNPRST01Row = parentRow
                        If cacheRow IsNot Nothing Then _
                            _wehf.GetWeakEventHandler(Of System.ComponentModel.PropertyChangedEventArgs)(AddressOf UpdateMNPRST01Relationships).RemoveHandler(True)
                        If parentRow IsNot Nothing Then
                            Dim LWeakEventHandler As WeakEventHandlerFactory.IWeakEventHandler(Of System.ComponentModel.PropertyChangedEventArgs) _
                            = _wehf.GetWeakEventHandler(Of System.ComponentModel.PropertyChangedEventArgs)(AddressOf UpdateMNPRST01Relationships)
                            ' Subscribes to the parent's ChildMNPRST01View and MNPRST01RowView
                            ' changes, since either can move this row's view. Each name gets a
                            ' matching remove action, so RemoveHandler(True) undoes both
                            ' registrations.
                            For Each propertyName As String In New String() _
                                {"ChildMNPRST01View", "MNPRST01RowView"}
                                parentRow.AddHandler(New PropertyChangedEventHandler(AddressOf LWeakEventHandler.HandleEvent),
                                                     New String() {propertyName})
                                LWeakEventHandler.AddRemoveHandlerAction(
                                    Sub(instance As WeakEventHandlerFactory.IWeakEventHandler(Of System.ComponentModel.PropertyChangedEventArgs)) _
                                        parentRow.RemoveHandler(New PropertyChangedEventHandler(AddressOf instance.HandleEvent),
                                                                New String() {propertyName}))
                            Next
                        End If
                        OnPropertyChanged _
                            (CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01Row) _
                                 ("ParentMNPRST01Row", cacheRow, parentRow))
                    End If
                    ' Both views are recomputed even when the parent is unchanged, because this
                    ' path also runs when the parent's views change.
                    SetMNPRST01RowView()
                    SetParentMNPRST01RowView()
                End Sub

                ''' <summary>
                ''' Takes the parent's MNPRST01RowView, which may resolve the parent's own
                ''' relationships. On a change it builds the args from the old and new values before
                ''' storing the new one, then tells observers and raises the event.
                ''' </summary>
                Private Sub SetParentMNPRST01RowView()
                    Dim parentRowView As MNPRST01RowView _
                    = If(_parentMNPRST01Row Is Nothing, Nothing, _parentMNPRST01Row.MNPRST01RowView)
                    Dim rowView As MNPRST01RowView = _parentMNPRST01RowView
                    If Not Object.ReferenceEquals(rowView, parentRowView) Then
                        Dim args As PropertyChangedEventArgs(Of MNPRST01RowView) _
                            = CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01RowView)("ParentMNPRST01RowView",
                                                                                                 rowView, parentRowView)
                        _parentMNPRST01RowView = parentRowView
                        If _observers IsNot Nothing Then
                            For Each observer As MNPRST01Row.IObserver In GetObservers(Of MNPRST01Row.IObserver)()
                                Try
                                    observer.OnParentMNPRST01RowViewChanged(Me, args)
                                Catch

                                End Try
                            Next
                        End If
                        OnPropertyChanged(args)
                    End If
                End Sub

                ''' <summary>
                ''' Central resolver, called lazily by the getters, by PARENTGUID edits and by the
                ''' parent's weak handler; sender and e are not used. On the first call it
                ''' subscribes to this row's PARENTGUID column; on later calls it detaches from the
                ''' previous index collection before looking up the new one.
                ''' </summary>
                Private Sub UpdateMNPRST01Relationships(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
                    SyncLock _syncObject
                        If _parentMNPRST01Rows Is Nothing Then
                            MyBase.AddHandler(New PropertyChangedEventHandler(AddressOf UpdateMNPRST01Relationships),
                                              New ModelColumn() {DirectCast(Table, MNPRST01Table).PARENTGUIDColumn})
                        ElseIf Not _parentMNPRST01Rows Is _emptyRowCollection Then
                            RemoveHandler _parentMNPRST01Rows.CollectionChanged,
                                          AddressOf _parentMNPRST01Rows_CollectionChanged
                        End If
                        ' A PARENTGUID that is Nothing or empty both map to the shared marker, so
                        ' no index lookup happens.
                        If Not PARENTGUID Is Nothing Then
                            Dim parentGuidValue As String = PARENTGUID
                            If String.IsNullOrEmpty(parentGuidValue) Then
                                _parentMNPRST01Rows = _emptyRowCollection
                            Else
                                Dim lt As MNPRST01Table = DirectCast(Table, MNPRST01Table)
                                ' The GUID index returns the live collection of rows whose GUID
                                ' equals PARENTGUID; its CollectionChanged keeps the parent
                                ' current.
                                Dim guidIndex As Index = lt.IndexContainer.GetIndex(lt.GUIDColumn)
                                _parentMNPRST01Rows = guidIndex.Rows(parentGuidValue)
                                If _parentMNPRST01Rows IsNot Nothing Then _
                                    AddHandler _parentMNPRST01Rows.CollectionChanged,
                                               AddressOf _parentMNPRST01Rows_CollectionChanged
                            End If

                        Else
                            _parentMNPRST01Rows = _emptyRowCollection

                        End If
                        ' Runs in every case, so parent, row view and parent row view follow the
                        ' collection just set.
                        SetParentMNPRST01Row()
                    End SyncLock
                End Sub

#End Region

#Region "IObserver Interface"

                ''' <summary>
                ''' Callbacks that the row sends to its registered observers; MNPRST01RowView
                ''' implements them.
                ''' </summary>
                Public Interface IObserver : Inherits ModelRow.IObserver
                    Sub OnChildMNPRST01ViewChanged(ByVal sender As MNPRST01Table.MNPRST01Row,
                                                   ByVal e As PropertyChangedEventArgs(Of MNPRST01View))
                    Sub OnParentMNPRST01RowViewChanged(ByVal sender As MNPRST01Table.MNPRST01Row,
                                                       ByVal e As PropertyChangedEventArgs(Of MNPRST01RowView))
                End Interface

#End Region

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "MNPRST01RowView Class"

        ''' <summary>
        ''' Row view that forwards its inner row's child-view and parent-row-view changes as its own
        ''' events.
        ''' </summary>
        Public Class MNPRST01RowView : Inherits BaseTypes.PS.MNPR.MNPRST01View.MNPRST01RowView _
            : Implements MNPRST01Table.MNPRST01Row.IObserver

#Region "MNPRST01RowView Constructors"

            Public Sub New(ByVal container As MNPRST01View,
                           ByVal innerRow As MNPRST01Table.MNPRST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

#Region "MNPRST01RowView Ops"

            ''' <summary>
            ''' Always builds the inner row's child view.
            ''' </summary>
            <Obsolete>
            Public Shadows ReadOnly Property ChildMNPRST01View As MNPRST01View
                Get
                    Return Me.ChildMNPRST01View(True)
                End Get
            End Property

            ''' <summary>
            ''' Delegates to the inner row; returns Nothing when the inner row is not an
            ''' MNPRST01Row.
            ''' </summary>
            <Obsolete>
            Friend Shadows ReadOnly Property ChildMNPRST01View(ByVal ensureInstance As Boolean) As MNPRST01View
                Get
                    Dim LInnerRow As MNPRST01Table.MNPRST01Row _
                    = TryCast(_innerRow, MNPRST01Table.MNPRST01Row)
                    If LInnerRow Is Nothing Then Return Nothing
                    Return LInnerRow.ChildMNPRST01View(ensureInstance)
                End Get
            End Property

            ''' <summary>
            ''' Raises the row's args again, via e.Copy(sender), as this view's own PropertyChanged.
            ''' </summary>
            Private Sub OnChildMNPRST01ViewChanged _
                (ByVal sender As MNPRST01Table.MNPRST01Row, ByVal e As PropertyChangedEventArgs(Of MNPRST01View)) _
                Implements MNPRST01View.MNPRST01Table.MNPRST01Row.IObserver.OnChildMNPRST01ViewChanged
                OnPropertyChanged(e.Copy(sender))
            End Sub

            Private Sub OnParentMNPRST01RowViewChanged _
                (ByVal sender As MNPRST01Table.MNPRST01Row,
                 ByVal e As PropertyChangedEventArgs(Of MNPRST01RowView)) _
                Implements MNPRST01View.MNPRST01Table.MNPRST01Row.IObserver.OnParentMNPRST01RowViewChanged
                OnPropertyChanged(e.Copy(sender))
            End Sub

            ''' <summary>
            ''' The DirectCast throws if the inner row is not an MNPRST01Row.
            ''' </summary>
            Public ReadOnly Property _
                ParentMNPRST01RowView As MNPRST01RowView
                Get
                    Return DirectCast(_innerRow, MNPRST01Table.MNPRST01Row).ParentMNPRST01RowView
                End Get
            End Property

#End Region

#Region "Protected Class Methods"

            ''' <summary>
            ''' When a different inner row is passed in, it reads the child view without building
            ''' one before and after the base refresh. If they differ, for example a built view
            ''' before and Nothing after, it raises ChildMNPRST01View, either at once or, when a
            ''' queue is given, as a deferred call.
            ''' </summary>
            <Obsolete>
            Protected Overrides Sub Refresh(
                ByVal pendingRefreshActions As System.Collections.Queue,
                ByVal innerRow As ModelRow)
                ' Is and = share precedence and bind left to right, so this reads (innerRow Is
                ' _innerRow) = False.
                If innerRow Is _innerRow = False Then
                    Dim LInitialChild As MNPRST01View = Me.ChildMNPRST01View(False)
                    MyBase.Refresh(pendingRefreshActions, innerRow)
                    Dim LCurrentChild As MNPRST01View = Me.ChildMNPRST01View(False)
                    If Not LInitialChild Is LCurrentChild Then
                        If pendingRefreshActions Is Nothing Then
                            OnPropertyChanged(
                                        CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01View)(
                                            "ChildMNPRST01View", LInitialChild,
                                            LCurrentChild))
                        Else
                            pendingRefreshActions.Enqueue(New OnSecondChanceCall(
                                                            Sub()
                                                                OnPropertyChanged(
                                                                    CommonFunctions.CreatePropertyChangedEventArgs(Of MNPRST01View)(
                                                                        "ChildMNPRST01View", LInitialChild,
                                                                        LCurrentChild))
                                                            End Sub))
                        End If
                    End If
                Else
                    MyBase.Refresh(pendingRefreshActions, innerRow)
                End If
            End Sub

#End Region

#Region "Public Class Methods"

            ''' <summary>
            ''' The inner row's resolved view in the tree, in its parent's child view or in the
            ''' default view, falling back to this view when that is Nothing.
            ''' </summary>
            Public ReadOnly Property TreeMember As MNPRST01RowView
                Get
                    Return If(DirectCast(_innerRow, MNPRST01Table.MNPRST01Row).MNPRST01RowView, Me)

                End Get
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
