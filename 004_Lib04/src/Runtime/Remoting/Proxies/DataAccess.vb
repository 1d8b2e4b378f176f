' Defines the abstract, remotable contracts for a data set, its tables, columns, rows and views.
' These mirror System.Data types, which ToDataTable and ToDataSet hand back. Objects reach one
' another through these members: a set exposes tables and relations, a table exposes columns,
' rows, views and relations, and rows, views and columns point back to their table. Each class
' hands out one cached dispatcher-bound wrapper from its Synchronized property. The Get...Inner
' members default to Nothing, so an underlying object is available only from subclasses that
' override them. FindRelation is the one concrete lookup.
Imports Lib04.Runtime.Remoting.Synchronization

Namespace Runtime.Remoting.Proxies

    ''' <summary>
    ''' Table contract. The Friend constructor keeps derivation inside this assembly, and PrimaryKey
    ''' is modelled as a single column rather than an array of columns.
    ''' </summary>
    Public MustInherit Class Table
        Inherits MarshalByRefObject

        Public ReadOnly Property SynchronizedTable() As Synchronization.Table
            Get
                ' Created on the first read and kept for the lifetime of this table instance; the
                ' thread doing that read owns the dispatcher that every later call through the
                ' wrapper is sent to.
                Static synchronizedTableValue As New Synchronization.Table(Me)
                Return synchronizedTableValue
            End Get
        End Property

        Public MustOverride Sub AcceptChanges()
        ''' <summary>
        ''' Parent and child relations each come as a full array, by position or by name.
        ''' </summary>
        Public MustOverride ReadOnly Property ChildRelations() As Relation()
        Public MustOverride ReadOnly Property ChildRelations(ByVal index As Integer) As Relation
        Public MustOverride ReadOnly Property ChildRelations(ByVal relationName As String) As Relation
        Public MustOverride Sub Clear()
        Public MustOverride ReadOnly Property Columns() As ColumnCollection
        Public MustOverride Function CreateView() As View
        Public MustOverride ReadOnly Property [Set]() As [Set]
        Public MustOverride ReadOnly Property DefaultView() As View
        Public MustOverride ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
        Public MustOverride Function GetChanges() As Table
        ''' <summary>
        ''' Overload restricting the changed rows returned to the given DataRowState.
        ''' </summary>
        Public MustOverride Function GetChanges(ByVal rowState As DataRowState) As Table
        ''' <summary>
        ''' fAcceptChanges tells the implementation whether the loaded row should be committed as
        ''' well as loaded.
        ''' </summary>
        Public MustOverride Function LoadDataRow(ByVal itemArray() As Object, ByVal fAcceptChanges As Boolean) As Row
        Public MustOverride Function NewRow() As Row
        Public MustOverride ReadOnly Property ParentRelations() As Relation()
        Public MustOverride ReadOnly Property ParentRelations(ByVal index As Integer) As Relation
        Public MustOverride ReadOnly Property ParentRelations(ByVal relationName As String) As Relation

        Public MustOverride Property PrimaryKey() As Column
        Public MustOverride ReadOnly Property Rows() As RowCollection
        Public MustOverride Sub RejectChanges()
        Public MustOverride Property TableName() As String
        Public MustOverride Function ToDataTable() As System.Data.DataTable

        Friend Sub New()
        End Sub

        ''' <summary>
        ''' Returns Nothing unless a subclass overrides it, so callers must handle Nothing when the
        ''' table is not backed by an accessible inner object.
        ''' </summary>
        Public Overridable Function GetInnerTable() As Object
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Represents a column in a table
    ''' </summary>
    Public MustInherit Class Column
        Inherits MarshalByRefObject

        ''' <summary>
        ''' Cached wrapper for this column, bound to the dispatcher of the thread that first reads
        ''' it.
        ''' </summary>
        Public ReadOnly Property SynchronizedColumn() As Synchronization.Column
            Get
                Static synchronizedColumnValue As New Synchronization.Column(Me)
                Return synchronizedColumnValue
            End Get
        End Property

        Public MustOverride Property ColumnName() As String
        Public MustOverride Property DataType() As Type
        Public MustOverride ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
        Public MustOverride Property [ReadOnly]() As Boolean
        ''' <summary>
        ''' Back-reference from the column to the table that owns it.
        ''' </summary>
        Public MustOverride ReadOnly Property Table() As Table

    End Class

    ''' <summary>
    ''' View contract enumerating RowView objects; the private non-generic enumerator forwards to
    ''' the typed GetEnumerator.
    ''' </summary>
    Public MustInherit Class View
        Inherits MarshalByRefObject
        Implements IEnumerable(Of RowView)

        Public ReadOnly Property SynchronizedView() As Synchronization.View
            Get
                Static synchronizedViewValue As New Synchronization.View(Me)
                Return synchronizedViewValue
            End Get
        End Property

        Public MustOverride Function AddNew() As RowView
        Public MustOverride Property AllowDelete() As Boolean
        Public MustOverride Property AllowEdit() As Boolean
        Public MustOverride Property AllowNew() As Boolean
        Public MustOverride ReadOnly Property Count() As Integer
        Public MustOverride Sub Delete(ByVal index As Integer)
        Public MustOverride Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of RowView) Implements System.Collections.Generic.IEnumerable(Of RowView).GetEnumerator
        Default Public MustOverride ReadOnly Property Item(ByVal index As Integer) As RowView
        Public MustOverride Property RowFilter() As String
        ''' <summary>
        ''' The row-state filter is read-only in this contract, while RowFilter can be set.
        ''' </summary>
        Public MustOverride ReadOnly Property RowStateFilter() As DataViewRowState
        Public MustOverride ReadOnly Property Table() As Table

        Friend Sub New()
        End Sub

        Private Function GetEnumeratorImpl() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Row contract. Cells can be read by Column, name or index, each also with a DataRowVersion,
    ''' but only the current-value indexers are writable.
    ''' </summary>
    Public MustInherit Class Row
        Inherits MarshalByRefObject

        Public ReadOnly Property SynchronizedRow() As Synchronization.Row
            Get
                Static synchronizedRowValue As New Synchronization.Row(Me)
                Return synchronizedRowValue
            End Get
        End Property

        Public MustOverride Sub AcceptChanges()
        Public MustOverride Sub Delete()
        Public MustOverride Function GetChildRows(ByVal relation As Relation) As Lib04.Runtime.Remoting.Proxies.Row()
        Public MustOverride Function GetChildRows(ByVal relationName As String) As Lib04.Runtime.Remoting.Proxies.Row()
        Public MustOverride Function GetColumnError(ByVal column As Column) As String
        Public MustOverride Function GetColumnError(ByVal columnName As String) As String
        Public MustOverride Function GetColumnError(ByVal index As Integer) As String
        Public MustOverride Function GetParentRow(ByVal relation As Relation) As Row
        Public MustOverride Function GetParentRow(ByVal relationName As String) As Row
        ''' <summary>
        ''' Returns Nothing unless a subclass overrides it; callers must not assume an inner row
        ''' exists.
        ''' </summary>
        Public Overridable Function GetInnerRow() As Object
            Return Nothing
        End Function
        Public MustOverride Function IsNull(ByVal column As Column) As Boolean
        Public MustOverride Function IsNull(ByVal column As Column, ByVal version As System.Data.DataRowVersion) As Boolean
        Public MustOverride Function IsNull(ByVal columnName As String) As Boolean
        Public MustOverride Function IsNull(ByVal index As Integer) As Boolean
        Default Public MustOverride Property Item(ByVal column As Column) As Object
        Default Public MustOverride Property Item(ByVal columnName As String) As Object
        Default Public MustOverride Property Item(ByVal index As Integer) As Object
        Default Public MustOverride ReadOnly Property Item(ByVal column As Column, ByVal version As System.Data.DataRowVersion) As Object
        Default Public MustOverride ReadOnly Property Item(ByVal columnName As String, ByVal version As System.Data.DataRowVersion) As Object
        Default Public MustOverride ReadOnly Property Item(ByVal index As Integer, ByVal version As System.Data.DataRowVersion) As Object
        Public MustOverride Property ItemArray() As Object()
        Public MustOverride Sub RejectChanges()
        Public MustOverride Property RowError() As String
        Public MustOverride ReadOnly Property RowState() As DataRowState
        ''' <summary>
        ''' SetAdded and SetModified let callers force the row state instead of deriving it from
        ''' edits.
        ''' </summary>
        Public MustOverride Sub SetAdded()
        Public MustOverride Sub SetColumnError(ByVal column As Column, ByVal errorText As String)
        Public MustOverride Sub SetColumnError(ByVal columnName As String, ByVal errorText As String)
        Public MustOverride Sub SetColumnError(ByVal index As Integer, ByVal errorText As String)
        Public MustOverride Sub SetModified()
        Public MustOverride Sub SetParentRow(ByVal parentRow As Row)
        Public MustOverride ReadOnly Property Table() As Table

        Friend Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Data set contract holding the table and relation collections, with a concrete FindRelation
    ''' helper.
    ''' </summary>
    Public MustInherit Class [Set]
        Inherits MarshalByRefObject

        Public ReadOnly Property SynchronizedSet() As Synchronization.Set
            Get
                Static synchronizedSetValue As New Synchronization.Set(Me)
                Return synchronizedSetValue
            End Get
        End Property

        Public MustOverride Sub AcceptChanges()
        Public MustOverride Sub Merge(ds As System.Data.DataSet)

        ''' <summary>
        ''' Returns Nothing unless a subclass overrides it.
        ''' </summary>
        Public Overridable Function GetInnerSet() As Object
            Return Nothing
        End Function
        Public MustOverride Sub RejectChanges()
        Public MustOverride ReadOnly Property Relations() As RelationCollection
        Public MustOverride ReadOnly Property Tables() As TableCollection
        Public MustOverride Function ToDataSet() As DataSet

        ''' <summary>
        ''' Returns the first relation among dtChild's parent relations whose parent table equals
        ''' dtMain, or Nothing when either argument is Nothing or nothing matches. Example: if the
        ''' child table has parent relations to tables A and B, FindRelation(B, child) returns the B
        ''' relation; with two relations to B, the one listed first wins.
        ''' </summary>
        Public Function FindRelation(ByVal dtMain As Proxies.Table, ByVal dtChild As Proxies.Table) As Proxies.Relation
            'gets the relation from the child table having the specified main table as parent
            If dtMain Is Nothing OrElse dtChild Is Nothing Then Return Nothing
            For Each re As Proxies.Relation In dtChild.ParentRelations
                ' Comparison uses the Equals of the relation's ParentTable; Proxies.Table does not
                ' override it, so unless a subclass does, dtMain must be the very object that the
                ' relation reports as its parent.
                If re.ParentTable.Equals(dtMain) Then Return re
            Next
            Return Nothing
        End Function

        Friend Sub New()
        End Sub
    End Class

End Namespace
