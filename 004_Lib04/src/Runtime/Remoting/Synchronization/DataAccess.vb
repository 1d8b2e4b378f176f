' Wraps tables, data sets, views, row views and rows so that code on any thread can drive them
' through the WPF dispatcher of the thread that built each wrapper. Each wrapper holds one wrapped
' proxy and sends nearly every member through Dispatcher.Invoke, blocking until the dispatcher
' thread has run it. Most members that return another single data object wrap it in its
' Synchronized property inside the same Invoke call. Navigation from table to rows, columns, views
' and set therefore keeps returning wrappers tied to one dispatcher. Relation lookups on tables
' and child-row arrays come back exactly as the wrapped object returns them, and Set.RejectChanges
' does not forward at all.
Imports System.Windows.Threading

Namespace Runtime.Remoting.Synchronization

    ''' <summary>
    ''' Table wrapper, created through Proxies.Table.SynchronizedTable; the Friend constructor keeps
    ''' creation inside this assembly.
    ''' </summary>
    Public Class Table
        Inherits Lib04.Runtime.Remoting.Proxies.Table
        ''' <summary>
        ''' Comes from a DependencyObject created during construction, so it belongs to the
        ''' constructing thread. That thread must be running a dispatcher loop for Invoke calls from
        ''' other threads to complete.
        ''' </summary>
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _table As Lib04.Runtime.Remoting.Proxies.Table

        Friend Sub New(ByVal table As Lib04.Runtime.Remoting.Proxies.Table)
            _table = table
        End Sub

        Public Overrides Sub AcceptChanges()
            ' The whole AcceptChanges runs on the dispatcher thread while the caller waits.
            _dispatcher.Invoke(Sub() _table.AcceptChanges())
        End Sub
        Public Overrides ReadOnly Property ChildRelations() As Lib04.Runtime.Remoting.Proxies.Relation()
            Get
                ' The relation array is returned as the wrapped table produces it; its elements
                ' are not replaced by synchronized relations.
                Return _dispatcher.Invoke(Function() _table.ChildRelations)
            End Get
        End Property
        Public Overrides ReadOnly Property ChildRelations(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.Relation
            Get
                ' A single relation by position, likewise returned without a synchronized wrapper.
                Return _dispatcher.Invoke(Function() _table.ChildRelations(index))
            End Get
        End Property
        Public Overrides ReadOnly Property ChildRelations(ByVal relationName As String) As Lib04.Runtime.Remoting.Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ChildRelations(relationName))
            End Get
        End Property
        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _table.Clear())
        End Sub
        Public Overrides ReadOnly Property Columns() As Lib04.Runtime.Remoting.Proxies.ColumnCollection
            Get
                ' The column collection is fetched and its wrapper created on the dispatcher
                ' thread, so the first creation of SynchronizedColumnCollection binds it to that
                ' thread.
                Return _dispatcher.Invoke(Function() _table.Columns.SynchronizedColumnCollection)
            End Get
        End Property
        Public Overrides Function CreateView() As Lib04.Runtime.Remoting.Proxies.View
            ' Whatever view the wrapped CreateView returns is wrapped on the dispatcher; a view
            ' object seen before yields its cached wrapper.
            Return _dispatcher.Invoke(Function() _table.CreateView().SynchronizedView)
        End Function
        Public Overrides ReadOnly Property [Set]() As Lib04.Runtime.Remoting.Proxies.Set
            Get
                Return _dispatcher.Invoke(Function() _table.Set.SynchronizedSet)
            End Get
        End Property
        Public Overrides ReadOnly Property DefaultView() As Lib04.Runtime.Remoting.Proxies.View
            Get
                Return _dispatcher.Invoke(Function() _table.DefaultView.SynchronizedView)
            End Get
        End Property
        Public Overrides ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
            Get
                ' The wrapped dictionary is fetched on the dispatcher thread, but the
                ' Proxies.Dictionary around it is built on the calling thread, a new one for each
                ' read.
                Return New Lib04.Runtime.Remoting.Proxies.Dictionary(_dispatcher.Invoke(Function() _table.ExtendedProperties))
            End Get
        End Property
        Public Overrides Function GetChanges() As Lib04.Runtime.Remoting.Proxies.Table
            ' If the wrapped GetChanges returns Nothing, reading SynchronizedTable raises
            ' NullReferenceException inside Invoke, and that exception reaches the caller.
            Return _dispatcher.Invoke(Function() _table.GetChanges().SynchronizedTable)
        End Function
        Public Overrides Function GetChanges(ByVal rowState As DataRowState) As Lib04.Runtime.Remoting.Proxies.Table
            ' Same as the parameterless overload, with the row-state filter captured by the
            ' lambda.
            Return _dispatcher.Invoke(Function() _table.GetChanges(rowState).SynchronizedTable)
        End Function
        Public Overrides Function LoadDataRow(ByVal itemArray() As Object, ByVal fAcceptChanges As Boolean) As Lib04.Runtime.Remoting.Proxies.Row
            ' The item array and the flag are captured by the lambda and passed unchanged; only
            ' the resulting row is wrapped.
            Return _dispatcher.Invoke(Function() _table.LoadDataRow(itemArray, fAcceptChanges).SynchronizedRow)
        End Function
        Public Overrides Function NewRow() As Lib04.Runtime.Remoting.Proxies.Row
            ' The new row is created by the wrapped table on the dispatcher and handed back as a
            ' synchronized row.
            Return _dispatcher.Invoke(Function() _table.NewRow().SynchronizedRow)
        End Function
        Public Overrides ReadOnly Property ParentRelations() As Lib04.Runtime.Remoting.Proxies.Relation()
            Get
                Return _dispatcher.Invoke(Function() _table.ParentRelations)
            End Get
        End Property
        Public Overrides ReadOnly Property ParentRelations(ByVal relationName As String) As Lib04.Runtime.Remoting.Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ParentRelations(relationName))
            End Get
        End Property
        Public Overrides ReadOnly Property ParentRelations(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _table.ParentRelations(index))
            End Get
        End Property
        Public Overrides Property PrimaryKey() As Lib04.Runtime.Remoting.Proxies.Column
            Get
                ' The getter wraps the key column before returning it.
                Return _dispatcher.Invoke(Function() _table.PrimaryKey.SynchronizedColumn)
            End Get
            Set(value As Lib04.Runtime.Remoting.Proxies.Column)
                ' The setter passes the given column unchanged, so a synchronized column passed in
                ' reaches the wrapped table as that wrapper.
                _dispatcher.Invoke(Sub() _table.PrimaryKey = value)
            End Set
        End Property
        Public Overrides ReadOnly Property Rows() As Lib04.Runtime.Remoting.Proxies.RowCollection
            Get
                ' The row collection and its wrapper come from the dispatcher thread, so indexing
                ' and enumerating the returned collection are marshalled as well.
                Return _dispatcher.Invoke(Function() _table.Rows.SynchronizedRowCollection)
            End Get
        End Property
        Public Overrides Sub RejectChanges()
            _dispatcher.Invoke(Sub() _table.RejectChanges())
        End Sub
        Public Overrides Property TableName() As String
            Get
                ' TableName is read through Invoke, unlike the direct name reads in the column and
                ' relation wrappers.
                Return _dispatcher.Invoke(Function() _table.TableName)
            End Get
            Set(value As String)
                _dispatcher.Invoke(Sub() _table.TableName = value)
            End Set
        End Property
        Public Overrides Function ToDataTable() As System.Data.DataTable
            ' Conversion runs on the dispatcher thread, and the resulting System.Data.DataTable is
            ' returned with no wrapper.
            Return _dispatcher.Invoke(Function() _table.ToDataTable())
        End Function
    End Class

    ''' <summary>
    ''' Data set wrapper; its Tables and Relations collections are handed out in synchronized form.
    ''' </summary>
    Public Class [Set]
        Inherits Lib04.Runtime.Remoting.Proxies.Set
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _set As Lib04.Runtime.Remoting.Proxies.Set

        Friend Sub New(ByVal s As Proxies.Set)
            _set = s
        End Sub

        Public Overrides Sub AcceptChanges()
            _dispatcher.Invoke(Sub() _set.AcceptChanges())
        End Sub

        Public Overrides Sub Merge(ds As System.Data.DataSet)
            ' The DataSet is passed as given, and the merge runs on the dispatcher thread while
            ' the caller blocks.
            _dispatcher.Invoke(Sub() _set.Merge(ds))
        End Sub


        Public Overrides Sub RejectChanges()
            ' Always throws NotSupportedException; the wrapped set's RejectChanges is never
            ' reached through this wrapper.
            Throw New NotSupportedException
        End Sub
        Public Overrides ReadOnly Property Relations() As Lib04.Runtime.Remoting.Proxies.RelationCollection
            Get
                ' The relation collection is fetched and wrapped on the dispatcher, so calls on it
                ' are marshalled too.
                Return _dispatcher.Invoke(Function() _set.Relations.SynchronizedRelationCollection)
            End Get
        End Property
        Public Overrides ReadOnly Property Tables() As Lib04.Runtime.Remoting.Proxies.TableCollection
            Get
                Return _dispatcher.Invoke(Function() _set.Tables.SynchronizedTableCollection)
            End Get
        End Property
        Public Overrides Function ToDataSet() As System.Data.DataSet
            ' Returns the plain DataSet produced on the dispatcher thread, without a wrapper.
            Return _dispatcher.Invoke(Function() _set.ToDataSet())
        End Function
    End Class

    ''' <summary>
    ''' View wrapper; every member except GetEnumerator goes through Invoke.
    ''' </summary>
    Public Class View
        Inherits Lib04.Runtime.Remoting.Proxies.View
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _view As Lib04.Runtime.Remoting.Proxies.View

        Friend Sub New(ByVal view As Lib04.Runtime.Remoting.Proxies.View)
            _view = view
        End Sub

        Public Overrides Function AddNew() As Lib04.Runtime.Remoting.Proxies.RowView
            ' The new row view is created by the wrapped view on the dispatcher and returned as
            ' its synchronized wrapper.
            Return _dispatcher.Invoke(Function() _view.AddNew().SynchronizedRowView)
        End Function
        Public Overrides Property AllowDelete() As Boolean
            Get
                Return _dispatcher.Invoke(Function() _view.AllowDelete)
            End Get
            Set(value As Boolean)
                _dispatcher.Invoke(Sub() _view.AllowDelete = value)
            End Set
        End Property
        Public Overrides Property AllowEdit() As Boolean
            Get
                Return _dispatcher.Invoke(Function() _view.AllowEdit)
            End Get
            Set(value As Boolean)
                _dispatcher.Invoke(Sub() _view.AllowEdit = value)
            End Set
        End Property
        Public Overrides Property AllowNew() As Boolean
            Get
                Return _dispatcher.Invoke(Function() _view.AllowNew)
            End Get
            Set(value As Boolean)
                _dispatcher.Invoke(Sub() _view.AllowNew = value)
            End Set
        End Property
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Unlike the collection wrappers, Count here is read through Invoke.
                Return _dispatcher.Invoke(Function() _view.Count)
            End Get
        End Property
        Public Overrides Sub Delete(ByVal index As Integer)
            _dispatcher.Invoke(Sub() _view.Delete(index))
        End Sub
        Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Lib04.Runtime.Remoting.Proxies.RowView)
            ' The wrapped view's enumerator is obtained on the calling thread and must be a
            ' Proxies.Generic.Enumerator, since it is narrowed to that type. Only Current is
            ' marshalled, through Synchronization.Generic.Enumerator.
            Dim enumerator As Proxies.Generic.Enumerator(Of Proxies.RowView) = _view.GetEnumerator
            Return New Generic.Enumerator(Of Lib04.Runtime.Remoting.Proxies.RowView)(enumerator, _dispatcher, Function(currentValue As Proxies.RowView) currentValue.SynchronizedRowView)
        End Function
        Default Public Overrides ReadOnly Property Item(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.RowView
            Get
                ' The row view at the given position is fetched and wrapped on the dispatcher; an
                ' out-of-range index fails in the wrapped view and the exception returns through
                ' Invoke.
                Return _dispatcher.Invoke(Function() _view.Item(index).SynchronizedRowView)
            End Get
        End Property
        Public Overrides Property RowFilter() As String
            Get
                Return _dispatcher.Invoke(Function() _view.RowFilter)
            End Get
            Set(value As String)
                ' The filter string is assigned on the dispatcher thread exactly as given.
                _dispatcher.Invoke(Sub() _view.RowFilter = value)
            End Set
        End Property
        Public Overrides ReadOnly Property RowStateFilter() As DataViewRowState
            Get
                Return _dispatcher.Invoke(Function() _view.RowStateFilter)
            End Get
        End Property
        Public Overrides ReadOnly Property Table() As Lib04.Runtime.Remoting.Proxies.Table
            Get
                ' The owning table is wrapped so that callers navigating back from the view keep
                ' using the dispatcher.
                Return _dispatcher.Invoke(Function() _view.Table.SynchronizedTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Row view wrapper; cell reads and writes by name or index are marshalled individually.
    ''' </summary>
    Public Class RowView
        Inherits Lib04.Runtime.Remoting.Proxies.RowView
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _rowView As Lib04.Runtime.Remoting.Proxies.RowView

        Friend Sub New(ByVal rowView As Lib04.Runtime.Remoting.Proxies.RowView)
            _rowView = rowView
        End Sub

        Public Overrides ReadOnly Property View() As Proxies.View
            Get
                Return _dispatcher.Invoke(Function() _rowView.View.SynchronizedView)
            End Get
        End Property
        Public Overrides Sub Delete()
            _dispatcher.Invoke(Sub() _rowView.Delete)
        End Sub
        Default Public Overrides Property Item(ByVal columnName As String) As Object
            Get
                Return _dispatcher.Invoke(Function() _rowView.Item(columnName))
            End Get
            Set(value As Object)
                ' The assignment runs through the wrapped indexer on the dispatcher thread, and
                ' the value object is passed as is.
                _dispatcher.Invoke(Sub() _rowView.Item(columnName) = value)
            End Set
        End Property
        Default Public Overrides Property Item(ByVal index As Integer) As Object
            Get
                Return _dispatcher.Invoke(Function() _rowView.Item(index))
            End Get
            Set(value As Object)
                _dispatcher.Invoke(Sub() _rowView.Item(index) = value)
            End Set
        End Property

        Public Overrides ReadOnly Property Row() As Proxies.Row
            Get
                ' The underlying row is returned as its synchronized wrapper.
                Return _dispatcher.Invoke(Function() _rowView.Row.SynchronizedRow)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Row wrapper covering state changes, cell access, errors and parent/child navigation.
    ''' </summary>
    Public Class Row
        Inherits Lib04.Runtime.Remoting.Proxies.Row
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _row As Lib04.Runtime.Remoting.Proxies.Row

        Friend Sub New(ByVal row As Lib04.Runtime.Remoting.Proxies.Row)
            _row = row
        End Sub

        Public Overrides Sub AcceptChanges()
            _dispatcher.Invoke(Sub() _row.AcceptChanges())
        End Sub
        Public Overrides Sub Delete()
            _dispatcher.Invoke(Sub() _row.Delete())
        End Sub
        Public Overrides Function GetChildRows(ByVal relation As Lib04.Runtime.Remoting.Proxies.Relation) As Lib04.Runtime.Remoting.Proxies.Row()
            ' Child rows come back as the array the wrapped row returns; they are not wrapped, so
            ' calls on them do not go through this dispatcher.
            Return _dispatcher.Invoke(Function() _row.GetChildRows(relation))
        End Function
        Public Overrides Function GetChildRows(ByVal relationName As String) As Lib04.Runtime.Remoting.Proxies.Row()
            Return _dispatcher.Invoke(Function() _row.GetChildRows(relationName))
        End Function
        Public Overrides Function GetColumnError(ByVal column As Lib04.Runtime.Remoting.Proxies.Column) As String
            Return _dispatcher.Invoke(Function() _row.GetColumnError(column))
        End Function
        Public Overrides Function GetColumnError(ByVal columnName As String) As String
            Return _dispatcher.Invoke(Function() _row.GetColumnError(columnName))
        End Function
        Public Overrides Function GetColumnError(ByVal index As Integer) As String
            Return _dispatcher.Invoke(Function() _row.GetColumnError(index))
        End Function
        Public Overrides Function GetParentRow(ByVal relation As Lib04.Runtime.Remoting.Proxies.Relation) As Lib04.Runtime.Remoting.Proxies.Row
            ' The ?. lets a row with no parent under this relation yield Nothing rather than an
            ' exception, assuming the wrapped GetParentRow returns Nothing in that case.
            Return _dispatcher.Invoke(Function() _row.GetParentRow(relation)?.SynchronizedRow)
        End Function
        Public Overrides Function GetParentRow(ByVal relationName As String) As Lib04.Runtime.Remoting.Proxies.Row
            Return _dispatcher.Invoke(Function() _row.GetParentRow(relationName)?.SynchronizedRow)
        End Function
        Public Overrides Function IsNull(ByVal column As Lib04.Runtime.Remoting.Proxies.Column) As Boolean
            Return _dispatcher.Invoke(Function() _row.IsNull(column))
        End Function
        Public Overrides Function IsNull(ByVal column As Lib04.Runtime.Remoting.Proxies.Column, ByVal version As System.Data.DataRowVersion) As Boolean
            Return _dispatcher.Invoke(Function() _row.IsNull(column, version))
        End Function
        Public Overrides Function IsNull(ByVal columnName As String) As Boolean
            Return _dispatcher.Invoke(Function() _row.IsNull(columnName))
        End Function
        Public Overrides Function IsNull(ByVal index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _row.IsNull(index))
        End Function
        Default Public Overrides Property Item(ByVal column As Lib04.Runtime.Remoting.Proxies.Column) As Object
            Get
                ' Each cell read is a separate Invoke, so reading several cells blocks once per
                ' cell.
                Return _dispatcher.Invoke(Function() _row.Item(column))
            End Get
            Set(value As Object)
                _dispatcher.Invoke(Sub() _row.Item(column) = value)
            End Set
        End Property
        Default Public Overrides Property Item(ByVal columnName As String) As Object
            Get
                Return _dispatcher.Invoke(Function() _row.Item(columnName))
            End Get
            Set(value As Object)
                _dispatcher.Invoke(Sub() _row.Item(columnName) = value)
            End Set
        End Property
        Default Public Overrides Property Item(ByVal index As Integer) As Object
            Get
                Return _dispatcher.Invoke(Function() _row.Item(index))
            End Get
            Set(value As Object)
                _dispatcher.Invoke(Sub() _row.Item(index) = value)
            End Set
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal column As Lib04.Runtime.Remoting.Proxies.Column, ByVal version As System.Data.DataRowVersion) As Object
            Get
                ' The versioned read passes both arguments through unchanged.
                Return _dispatcher.Invoke(Function() _row.Item(column, version))
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal columnName As String, ByVal version As System.Data.DataRowVersion) As Object
            Get
                Return _dispatcher.Invoke(Function() _row.Item(columnName, version))
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal index As Integer, ByVal version As System.Data.DataRowVersion) As Object
            Get
                Return _dispatcher.Invoke(Function() _row.Item(index, version))
            End Get
        End Property
        Public Overrides Property ItemArray() As Object()
            Get
                ' The array obtained from the wrapped row on the dispatcher thread is returned
                ' directly to the caller.
                Return _dispatcher.Invoke(Function() _row.ItemArray)
            End Get
            Set(value As Object())
                ' The array reference is forwarded as is to the wrapped row.
                _dispatcher.Invoke(Sub() _row.ItemArray = value)
            End Set
        End Property
        Public Overrides Sub RejectChanges()
            _dispatcher.Invoke(Sub() _row.RejectChanges())
        End Sub
        Public Overrides Property RowError() As String
            Get
                Return _dispatcher.Invoke(Function() _row.RowError)
            End Get
            Set(value As String)
                _dispatcher.Invoke(Sub() _row.RowError = value)
            End Set
        End Property
        Public Overrides ReadOnly Property RowState() As DataRowState
            Get
                Return _dispatcher.Invoke(Function() _row.RowState)
            End Get
        End Property
        Public Overrides Sub SetAdded()
            _dispatcher.Invoke(Sub() _row.SetAdded())
        End Sub
        Public Overrides Sub SetColumnError(ByVal column As Lib04.Runtime.Remoting.Proxies.Column, ByVal errorText As String)
            _dispatcher.Invoke(Sub() _row.SetColumnError(column, errorText))
        End Sub
        Public Overrides Sub SetColumnError(ByVal columnName As String, ByVal errorText As String)
            _dispatcher.Invoke(Sub() _row.SetColumnError(columnName, errorText))
        End Sub
        Public Overrides Sub SetColumnError(ByVal index As Integer, ByVal errorText As String)
            _dispatcher.Invoke(Sub() _row.SetColumnError(index, errorText))
        End Sub
        Public Overrides Sub SetModified()
            _dispatcher.Invoke(Sub() _row.SetModified())
        End Sub
        Public Overrides Sub SetParentRow(ByVal parentRow As Lib04.Runtime.Remoting.Proxies.Row)
            ' The parent row is forwarded unchanged, with no unwrapping.
            _dispatcher.Invoke(Sub() _row.SetParentRow(parentRow))
        End Sub
        Public Overrides ReadOnly Property Table() As Lib04.Runtime.Remoting.Proxies.Table
            Get
                ' The owning table is wrapped on the dispatcher.
                Return _dispatcher.Invoke(Function() _row.Table.SynchronizedTable)
            End Get
        End Property
    End Class


End Namespace
