' Declares abstract, remotable collection and row-view contracts for tables, columns, rows and
' relations, with concrete subclasses supplying the behaviour. Each class derives from
' MarshalByRefObject, so instances cross application-domain boundaries by reference rather than by
' copy. Each class adds little beyond a property that hands out a dispatcher-bound wrapper from
' the Synchronization namespace. That wrapper is created on the first read of the property and
' reused afterwards, so the thread doing that first read decides which dispatcher all later calls
' through it use. The private non-generic GetEnumerator of each collection forwards to the
' abstract generic one, so untyped and typed enumeration walk the same sequence.
Imports Lib04.Runtime.Remoting.Synchronization

Namespace Runtime.Remoting.Proxies

    ''' <summary>
    ''' Base for row collections. IndexOf is declared as a parameterized read-only property rather
    ''' than a function, so every override must keep that shape.
    ''' </summary>
    Public MustInherit Class RowCollection
        Inherits MarshalByRefObject
        Implements IEnumerable(Of Row)

        Public ReadOnly Property SynchronizedRowCollection() As Synchronization.RowCollection
            Get
                ' VB keeps a Static local in an instance member separately for each instance and
                ' initializes it once, even under concurrent first reads, so repeated reads return
                ' one wrapper per collection. The wrapper's field initializer captures the
                ' dispatcher of whichever thread runs this first read.
                Static synchronizedCollection As New Synchronization.RowCollection(Me)
                Return synchronizedCollection
            End Get
        End Property

        Public MustOverride Sub Add(ByVal row As Row)
        Public MustOverride Sub Clear()

        Default Public MustOverride ReadOnly Property Row(ByVal index As Integer) As Row

        Public MustOverride ReadOnly Property Count() As Integer
        Public MustOverride ReadOnly Property IndexOf(ByVal row As Row) As Integer
        Public MustOverride Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Row) Implements System.Collections.Generic.IEnumerable(Of Row).GetEnumerator
        Public MustOverride Function Remove(ByVal row As Row) As Boolean
        Public MustOverride Function RemoveAt(ByVal index As Integer) As Boolean

        ''' <summary>
        ''' Private explicit implementation of the non-generic interface, so callers see only the
        ''' typed GetEnumerator while For Each over a plain IEnumerable still gets the subclass's
        ''' enumerator object.
        ''' </summary>
        Private Function GetEnumeratorImpl() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.GetEnumerator
        End Function

    End Class

    Public MustInherit Class RelationCollection
        Inherits MarshalByRefObject
        Implements IEnumerable(Of Relation)

        Public ReadOnly Property SynchronizedRelationCollection() As Synchronization.RelationCollection
            Get
                ' Same once-per-instance wrapper as for rows; it is bound to the dispatcher of the
                ' thread that first reads this property.
                Static synchronizedCollection As New Synchronization.RelationCollection(Me)
                Return synchronizedCollection
            End Get
        End Property

        Public MustOverride Sub Add(ByVal relation As Relation)
        ''' <summary>
        ''' Unlike the Sub overload, which adds an existing relation, this one builds the relation
        ''' from a parent and a child column and returns it.
        ''' </summary>
        Public MustOverride Function Add(ByVal relationName As String, ByVal parentColumn As Column, ByVal childColumn As Column) As Relation
        Public MustOverride Sub Clear()
        ''' <summary>
        ''' Relations can be looked up by name or by position; both are default indexers, so
        ''' coll("name") and coll(0) resolve by argument type.
        ''' </summary>
        Default Public MustOverride ReadOnly Property Relation(ByVal relationName As String) As Relation
        Default Public MustOverride ReadOnly Property Relation(ByVal index As Integer) As Relation
        Public MustOverride ReadOnly Property Count() As Integer
        Public MustOverride Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Relation) Implements System.Collections.Generic.IEnumerable(Of Relation).GetEnumerator
        Public MustOverride Function Remove(ByVal relation As Relation) As Boolean
        Public MustOverride Function Remove(ByVal relationName As String) As Boolean
        Public MustOverride Function RemoveAt(ByVal index As Integer) As Boolean

        Private Function GetEnumeratorImpl() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Represents the collection of columns for a single table.
    ''' </summary>
    Public MustInherit Class ColumnCollection
        Inherits MarshalByRefObject
        Implements IEnumerable(Of Column)

        ''' <summary>
        ''' Column collection of one table; the wrapper returned here is cached per instance in the
        ''' same way as for rows and relations.
        ''' </summary>
        Public ReadOnly Property SynchronizedColumnCollection() As Synchronization.ColumnCollection
            Get
                Static synchronizedCollection As New Synchronization.ColumnCollection(Me)
                Return synchronizedCollection
            End Get
        End Property

        Public MustOverride Sub Add(ByVal column As Column)
        Public MustOverride Function Add(ByVal columnName As String, ByVal dataType As Type) As Column
        Public MustOverride Sub Clear()

        ''' <summary>
        ''' Linear scan using a case-insensitive, culture-sensitive comparison; Overridable so a
        ''' subclass can swap in a faster lookup. Example: with columns "Id" and "Name",
        ''' Contains("NAME") returns True and Contains("Code") returns False; an empty collection
        ''' returns False. A columnName of Nothing matches only a column whose name is also Nothing.
        ''' </summary>
        Public Overridable Function Contains(ByVal columnName As String) As Boolean
            ' Iterates through Me, so it uses whichever GetEnumerator the runtime type supplies,
            ' including the dispatcher-bound enumerator of the synchronized column collection.
            For Each existingColumn As Column In Me
                If String.Compare(existingColumn.ColumnName, columnName, True) = 0 Then Return True
            Next
            Return False
        End Function

        Public MustOverride ReadOnly Property Count() As Integer
        Default Public MustOverride ReadOnly Property Column(ByVal index As Integer) As Column
        Default Public MustOverride ReadOnly Property Column(ByVal columnName As String) As Column
        Public MustOverride Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Column) Implements System.Collections.Generic.IEnumerable(Of Column).GetEnumerator
        Public MustOverride Function Remove(ByVal column As Column) As Boolean
        Public MustOverride Function Remove(ByVal columnName As String) As Boolean
        Public MustOverride Function RemoveAt(ByVal index As Integer) As Boolean

        Private Function GetEnumeratorImpl() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Represents a collection of tables in a dataset.
    ''' </summary>
    Public MustInherit Class TableCollection
        Inherits MarshalByRefObject
        Implements IEnumerable(Of Table)

        ''' <summary>
        ''' Table collection of a data set; wrapper cached per instance, bound to the thread of its
        ''' first read.
        ''' </summary>
        Public ReadOnly Property SynchronizedTableCollection() As Synchronization.TableCollection
            Get
                Static synchronizedCollection As New Synchronization.TableCollection(Me)
                Return synchronizedCollection
            End Get
        End Property

        Public MustOverride Sub Add(ByVal table As Table)
        Public MustOverride Function Add(ByVal tableName As String) As Table
        Public MustOverride Sub Clear()
        ''' <summary>
        ''' Unlike ColumnCollection, Contains has no base implementation here and every subclass
        ''' must supply it.
        ''' </summary>
        Public MustOverride Function Contains(ByVal tableName As String) As Boolean
        Public MustOverride ReadOnly Property Count() As Integer
        Public MustOverride Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Table) Implements System.Collections.Generic.IEnumerable(Of Table).GetEnumerator
        Public MustOverride Function Remove(ByVal table As Table) As Boolean
        Public MustOverride Function Remove(ByVal tableName As String) As Boolean
        Public MustOverride Function RemoveAt(ByVal index As Integer) As Boolean
        Default Public MustOverride ReadOnly Property Table(ByVal tableName As String) As Table
        Default Public MustOverride ReadOnly Property Table(ByVal index As Integer) As Table

        Private Function GetEnumeratorImpl() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Exposes cell values by column name or index, plus the owning view and the underlying row.
    ''' The Friend constructor lets only types in this assembly derive from it.
    ''' </summary>
    Public MustInherit Class RowView
        Inherits MarshalByRefObject

        Public MustOverride ReadOnly Property View() As View
        Public MustOverride Sub Delete()
        Public MustOverride Default Property Item(ByVal columnName As String) As Object
        Public MustOverride Default Property Item(ByVal index As Integer) As Object
        Public MustOverride ReadOnly Property Row() As Row

        Friend Sub New()
        End Sub

        Public ReadOnly Property SynchronizedRowView() As Synchronization.RowView
            Get
                ' One wrapper per row view, created on first read on the reading thread and
                ' returned unchanged afterwards.
                Static synchronizedView As New Synchronization.RowView(Me)
                Return synchronizedView
            End Get
        End Property
    End Class

End Namespace
