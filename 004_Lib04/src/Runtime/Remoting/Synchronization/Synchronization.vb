' Wraps data-table, table-collection and view proxies so that most calls on them run through a WPF
' Dispatcher. Each wrapper takes the Dispatcher of the thread that constructs it and holds the
' proxy it wraps. Calls go through the blocking Dispatcher.Invoke. Objects that come back from the
' wrapped proxy are passed through their Synchronized… property before they are returned, so
' callers keep working with the counterparts that property yields. Some cheap reads (counts,
' names, flags, filters) skip the Dispatcher and read the wrapped proxy directly on the calling
' thread.
Imports Lib04.Runtime.Remoting.Proxies
Imports System.Windows

Namespace Runtime.Remoting.Synchronization

#Region "Data"

    ''' <summary>
    ''' Forwards each member to the wrapped table proxy, marshalled through _dispatcher except where
    ''' a member reads _table directly.
    ''' </summary>
    Public Class Table
        Inherits Proxies.Table

        ''' <summary>
        ''' A new DependencyObject takes the Dispatcher of the thread running this initializer, so
        ''' every call below runs on the thread that built this wrapper. Invoke is synchronous: the
        ''' caller blocks until the delegate finishes, and an exception thrown inside reaches the
        ''' caller.
        ''' </summary>
        Private _dispatcher As System.Windows.Threading.Dispatcher = (New DependencyObject).Dispatcher
        Private _table As Proxies.Table

        ''' <summary>
        ''' Friend, so instances come only from inside this library. MyBase state is unused here:
        ''' every overridden member forwards to _table.
        ''' </summary>
        Friend Sub New(table As Proxies.Table)
            MyBase.New()
            _table = table
        End Sub

        Public Overrides Sub AcceptChanges()
            _dispatcher.Invoke(Sub() _table.AcceptChanges())
        End Sub

        Public Overrides ReadOnly Property ChildRelations() As Proxies.Relation()
            Get
                ' The Select and ToArray run inside the delegate, so the whole array is built on
                ' the dispatcher thread before it is handed back.
                Return _dispatcher.Invoke(Function()
                                              Dim relations = _table.ChildRelations
                                              Return relations.Select(Function(relation) relation.SynchronizedRelation).ToArray
                                          End Function)
            End Get
        End Property

        Public Overrides ReadOnly Property ChildRelations(index As Integer) As Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ChildRelations(index).SynchronizedRelation)
            End Get
        End Property

        Public Overrides ReadOnly Property ChildRelations(relationName As String) As Proxies.Relation
            Get
                ' The null-conditional makes an unknown relation name return Nothing rather than
                ' throw. The index overload above has no such guard.
                Return _dispatcher.Invoke(Function() _table.ChildRelations(relationName)?.SynchronizedRelation)
            End Get
        End Property

        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _table.Clear())
        End Sub

        Public Overrides ReadOnly Property Columns() As Proxies.ColumnCollection
            Get
                ' The collection is converted while still on the dispatcher thread.
                Return _dispatcher.Invoke(Function() _table.Columns.SynchronizedColumnCollection)
            End Get
        End Property

        Public Overrides Function CreateView() As Proxies.View
            Return _dispatcher.Invoke(Function() _table.CreateView.SynchronizedView)
        End Function

        Public Overrides ReadOnly Property DefaultView() As Proxies.View
            Get
                Return _dispatcher.Invoke(Function() _table.DefaultView.SynchronizedView)
            End Get
        End Property

        Public Overrides ReadOnly Property ExtendedProperties() As IDictionary
            Get
                ' Not marshalled: the wrapped dictionary is read on the calling thread, and each
                ' access builds a new Proxies.Dictionary around it.
                Return New Proxies.Dictionary(_table.ExtendedProperties)
            End Get
        End Property

        Public Overrides Function GetChanges() As Proxies.Table
            Return _dispatcher.Invoke(Function() _table.GetChanges.SynchronizedTable)
        End Function

        Public Overrides Function GetChanges(rowState As DataRowState) As Proxies.Table
            Return _dispatcher.Invoke(Function() _table.GetChanges(rowState).SynchronizedTable)
        End Function

        Public Overrides Function LoadDataRow(itemArray() As Object, fAcceptChanges As Boolean) As Proxies.Row
            ' Only the LoadDataRow call runs on the dispatcher. The SynchronizedRow conversion
            ' runs afterwards on the calling thread, unlike GetChanges, which converts inside the
            ' delegate.
            Return _dispatcher.Invoke(Function() _table.LoadDataRow(itemArray, fAcceptChanges)).SynchronizedRow
        End Function

        Public Overrides Function NewRow() As Proxies.Row
            Return _dispatcher.Invoke(Function() _table.NewRow).SynchronizedRow
        End Function

        Public Overrides ReadOnly Property ParentRelations() As Proxies.Relation()
            Get
                Return _dispatcher.Invoke(Function()
                                              Dim relations = _table.ParentRelations
                                              Return relations.Select(Function(relation) relation.SynchronizedRelation).ToArray
                                          End Function)
            End Get
        End Property

        Public Overrides ReadOnly Property ParentRelations(index As Integer) As Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ParentRelations(index).SynchronizedRelation)
            End Get
        End Property

        Public Overrides ReadOnly Property ParentRelations(relationName As String) As Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ParentRelations(relationName)?.SynchronizedRelation)
            End Get
        End Property

        Public Overrides Property PrimaryKey() As Proxies.Column
            Get
                Return _dispatcher.Invoke(Function() _table.PrimaryKey.SynchronizedColumn)
            End Get
            Set
                ' The value goes to the wrapped table as given, without any conversion.
                _dispatcher.Invoke(Sub() _table.PrimaryKey = Value)
            End Set
        End Property

        Public Overrides Sub RejectChanges()
            _dispatcher.Invoke(Sub() _table.RejectChanges())
        End Sub

        Public Overrides ReadOnly Property Rows() As Proxies.RowCollection
            Get
                Return _dispatcher.Invoke(Function() _table.Rows.SynchronizedRowCollection)
            End Get
        End Property

        Public Overrides ReadOnly Property [Set]() As Proxies.Set
            Get
                Return _dispatcher.Invoke(Function() _table.Set.SynchronizedSet)
            End Get
        End Property

        Public Overrides Property TableName() As String
            Get
                ' The getter reads directly, while the setter below is marshalled.
                Return _table.TableName
            End Get
            Set
                _dispatcher.Invoke(Sub() _table.TableName = Value)
            End Set
        End Property

        Public Overrides Function ToDataTable() As System.Data.DataTable
            ' Runs on the calling thread with no Dispatcher call.
            Return _table.ToDataTable
        End Function

    End Class

    ''' <summary>
    ''' Wraps a table-collection proxy the same way Table does. Tables it returns come back through
    ''' SynchronizedTable.
    ''' </summary>
    Public Class TableCollection
        Inherits Proxies.TableCollection

        Private _dispatcher As System.Windows.Threading.Dispatcher = (New DependencyObject).Dispatcher
        Private _tableCollection As Proxies.TableCollection

        Friend Sub New(tableCollection As Proxies.TableCollection)
            MyBase.New()
            _tableCollection = tableCollection
        End Sub

        Public Overrides Sub Add(table As Proxies.Table)
            _dispatcher.Invoke(Sub() _tableCollection.Add(table))
        End Sub

        Public Overrides Function Add(tableName As String) As Proxies.Table
            ' The new table is created on the dispatcher thread and converted afterwards on the
            ' calling thread.
            Return _dispatcher.Invoke(Function() _tableCollection.Add(tableName)).SynchronizedTable
        End Function

        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _tableCollection.Clear())
        End Sub

        Public Overrides Function Contains(tableName As String) As Boolean
            ' Contains and Count read the wrapped collection directly, not through the Dispatcher.
            Return _tableCollection.Contains(tableName)
        End Function

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return _tableCollection.Count
            End Get
        End Property

        Public Overrides Function [GetEnumerator]() As IEnumerator(Of Proxies.Table)
            ' The inner enumerator must be a Proxies.Generic.Enumerator, or DirectCast throws
            ' InvalidCastException. The wrapper receives _dispatcher and a projection that turns
            ' each current table into its SynchronizedTable.
            Return New Synchronization.Generic.Enumerator(Of Proxies.Table)(DirectCast(_tableCollection.GetEnumerator, Proxies.Generic.Enumerator(Of Proxies.Table)), _dispatcher, Function(currentTable) currentTable.SynchronizedTable)
        End Function

        Public Overrides Function Remove(table As Proxies.Table) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.Remove(table))
        End Function

        Public Overrides Function Remove(tableName As String) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.Remove(tableName))
        End Function

        Public Overrides Function RemoveAt(index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.RemoveAt(index))
        End Function

        Default Public Overrides ReadOnly Property Table(index As Integer) As Proxies.Table
            Get
                Return _dispatcher.Invoke(Function() _tableCollection(index).SynchronizedTable)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Table(tableName As String) As Proxies.Table
            Get
                Return _dispatcher.Invoke(Function() _tableCollection(tableName).SynchronizedTable)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Wraps a view proxy. Setters and row access are marshalled, while the AllowX getters, Count,
    ''' RowFilter and RowStateFilter read _view directly.
    ''' </summary>
    Public Class View
        Inherits Proxies.View

        Private _dispatcher As System.Windows.Threading.Dispatcher = (New DependencyObject).Dispatcher
        Private _view As Proxies.View

        Friend Sub New(view As Proxies.View)
            MyBase.New()
            _view = view
        End Sub

        Public Overrides Function AddNew() As Proxies.RowView
            ' As with NewRow, the added row view is converted after Invoke returns, on the calling
            ' thread.
            Return _dispatcher.Invoke(Function() _view.AddNew).SynchronizedRowView
        End Function

        Public Overrides Property AllowDelete() As Boolean
            Get
                Return _view.AllowDelete
            End Get
            Set
                _dispatcher.Invoke(Sub() _view.AllowDelete = Value)
            End Set
        End Property

        Public Overrides Property AllowEdit() As Boolean
            Get
                Return _view.AllowEdit
            End Get
            Set
                _dispatcher.Invoke(Sub() _view.AllowEdit = Value)
            End Set
        End Property

        Public Overrides Property AllowNew() As Boolean
            Get
                Return _view.AllowNew
            End Get
            Set
                _dispatcher.Invoke(Sub() _view.AllowNew = Value)
            End Set
        End Property

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return _view.Count
            End Get
        End Property

        Public Overrides Sub Delete(index As Integer)
            _dispatcher.Invoke(Sub() _view.Delete(index))
        End Sub

        Public Overrides Function [GetEnumerator]() As IEnumerator(Of Proxies.RowView)
            ' Same enumerator pattern as TableCollection, projecting each row view through
            ' SynchronizedRowView.
            Return New Synchronization.Generic.Enumerator(Of Proxies.RowView)(DirectCast(_view.GetEnumerator, Proxies.Generic.Enumerator(Of Proxies.RowView)), _dispatcher, Function(currentRowView) currentRowView.SynchronizedRowView)
        End Function

        Default Public Overrides ReadOnly Property Item(index As Integer) As Proxies.RowView
            Get
                Return _dispatcher.Invoke(Function() _view.Item(index).SynchronizedRowView)
            End Get
        End Property

        Public Overrides Property RowFilter() As String
            Get
                Return _view.RowFilter
            End Get
            Set
                _dispatcher.Invoke(Sub() _view.RowFilter = Value)
            End Set
        End Property

        Public Overrides ReadOnly Property RowStateFilter() As DataViewRowState
            Get
                Return _view.RowStateFilter
            End Get
        End Property

        Public Overrides ReadOnly Property Table() As Proxies.Table
            Get
                ' The owning table is looked up and converted on the dispatcher thread.
                Return _dispatcher.Invoke(Function() _view.Table.SynchronizedTable)
            End Get
        End Property

    End Class

#End Region

End Namespace
