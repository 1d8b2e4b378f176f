' Implements the collection contracts as thin wrappers that run their calls on one WPF dispatcher
' thread, so code on other threads can use collections owned by that thread. Each wrapper holds
' the collection it wraps and a Dispatcher taken from a DependencyObject built during the
' wrapper's construction. That Dispatcher belongs to the constructing thread. Most members go
' through Dispatcher.Invoke, which blocks the caller until the dispatcher thread has run the
' delegate and then hands back its result or exception. Elements handed out by indexers, the Add
' overloads and enumeration are replaced by their own Synchronized wrappers, so navigation from
' them stays on the same dispatcher.
Imports System.Windows.Threading

Namespace Runtime.Remoting.Synchronization

    ''' <summary>
    ''' Row collection wrapper. The Friend constructor keeps creation inside this assembly, where
    ''' Proxies.RowCollection.SynchronizedRowCollection creates it.
    ''' </summary>
    Public Class RowCollection
        Inherits Lib04.Runtime.Remoting.Proxies.RowCollection

        Private _rowCollection As Lib04.Runtime.Remoting.Proxies.RowCollection
        ''' <summary>
        ''' Built by a field initializer, so it is the dispatcher of the thread running the
        ''' constructor. When this wrapper is created inside another wrapper's Invoke, that is the
        ''' same dispatcher thread, and the two wrappers stay bound together.
        ''' </summary>
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher

        Friend Sub New(ByVal rowCollection As Lib04.Runtime.Remoting.Proxies.RowCollection)
            _rowCollection = rowCollection
        End Sub

        Public Overrides Sub Add(ByVal row As Lib04.Runtime.Remoting.Proxies.Row)
            ' Invoke waits until the add has run on the dispatcher thread. An exception from the
            ' wrapped Add is rethrown here on the calling thread.
            _dispatcher.Invoke(Sub() _rowCollection.Add(row))
        End Sub
        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _rowCollection.Clear())
        End Sub
        Default Public Overrides ReadOnly Property Row(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.Row
            Get
                ' Fetching the row and creating its wrapper both happen on the dispatcher thread,
                ' so a newly created row wrapper captures that thread's dispatcher. An
                ' out-of-range index fails inside the wrapped indexer, and the exception returns
                ' through Invoke.
                Return _dispatcher.Invoke(Function() _rowCollection(index).SynchronizedRow)
            End Get
        End Property
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Count is read directly on the calling thread without Invoke, unlike the other
                ' members of this wrapper.
                Return _rowCollection.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Lib04.Runtime.Remoting.Proxies.Row)
            ' The wrapped enumerator is obtained on the calling thread, and it must be a
            ' Proxies.Generic.Enumerator because it is narrowed to that type here.
            Dim enumerator As Proxies.Generic.Enumerator(Of Proxies.Row) = _rowCollection.GetEnumerator()
            ' The mapping delegate turns each current row into its SynchronizedRow on the
            ' dispatcher, so enumeration yields wrappers, not the rows themselves.
            Return New Generic.Enumerator(Of Lib04.Runtime.Remoting.Proxies.Row)(enumerator, _dispatcher, Function(currentRow As Proxies.Row) currentRow.SynchronizedRow)
        End Function

        Public Overrides Function Remove(ByVal row As Lib04.Runtime.Remoting.Proxies.Row) As Boolean
            ' The row argument is forwarded unchanged, with no unwrapping, and the Boolean result
            ' of the wrapped Remove is returned as is.
            Return _dispatcher.Invoke(Function() _rowCollection.Remove(row))
        End Function
        Public Overrides Function RemoveAt(ByVal index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _rowCollection.RemoveAt(index))
        End Function

        Public Overrides ReadOnly Property IndexOf(ByVal row As Proxies.Row) As Integer
            Get
                ' The position is looked up on the dispatcher thread for the row object exactly as
                ' passed in.
                Return _dispatcher.Invoke(Function() _rowCollection.IndexOf(row))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Relation collection wrapper, same pattern as the row collection wrapper.
    ''' </summary>
    Public Class RelationCollection
        Inherits Lib04.Runtime.Remoting.Proxies.RelationCollection
        Private _relationCollection As Lib04.Runtime.Remoting.Proxies.RelationCollection
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher


        Friend Sub New(ByVal relationCollection As Lib04.Runtime.Remoting.Proxies.RelationCollection)
            _relationCollection = relationCollection
        End Sub

        Public Overrides Sub Add(ByVal relation As Lib04.Runtime.Remoting.Proxies.Relation)
            _dispatcher.Invoke(Sub() _relationCollection.Add(relation))
        End Sub
        Public Overrides Function Add(ByVal relationName As String, ByVal parentColumn As Lib04.Runtime.Remoting.Proxies.Column, ByVal childColumn As Lib04.Runtime.Remoting.Proxies.Column) As Lib04.Runtime.Remoting.Proxies.Relation
            ' Creates the relation on the dispatcher thread and returns its synchronized wrapper;
            ' the local re receives the typed result from the generic Invoke overload.
            Dim re As Relation = _dispatcher.Invoke(Function() _relationCollection.Add(relationName, parentColumn, childColumn).SynchronizedRelation)
            Return re
        End Function
        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _relationCollection.Clear())
        End Sub
        Default Public Overrides ReadOnly Property Relation(ByVal relationName As String) As Proxies.Relation
            Get
                ' The ?. makes a name with no match return Nothing instead of throwing, provided
                ' the wrapped indexer returns Nothing for it.
                Return _dispatcher.Invoke(Function() _relationCollection(relationName)?.SynchronizedRelation)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Relation(ByVal index As Integer) As Proxies.Relation
            Get
                Return _dispatcher.Invoke(Function() _relationCollection(index).SynchronizedRelation)
            End Get
        End Property
        Public Overrides ReadOnly Property Count() As Integer
            Get
                ' Read directly on the calling thread, without Invoke.
                Return _relationCollection.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Lib04.Runtime.Remoting.Proxies.Relation)
            Dim enumerator As Proxies.Generic.Enumerator(Of Proxies.Relation) = _relationCollection.GetEnumerator
            ' Same enumeration scheme as rows: stepping runs on the caller's thread, and each
            ' current relation is mapped to its SynchronizedRelation on the dispatcher.
            Return New Generic.Enumerator(Of Lib04.Runtime.Remoting.Proxies.Relation)(enumerator, _dispatcher, Function(currentRelation As Proxies.Relation) currentRelation.SynchronizedRelation)
        End Function

        Public Overrides Function Remove(ByVal relation As Lib04.Runtime.Remoting.Proxies.Relation) As Boolean
            Return _dispatcher.Invoke(Function() _relationCollection.Remove(relation))
        End Function
        Public Overrides Function Remove(ByVal relationName As String) As Boolean
            Return _dispatcher.Invoke(Function() _relationCollection.Remove(relationName))
        End Function
        Public Overrides Function RemoveAt(ByVal index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _relationCollection.RemoveAt(index))
        End Function

    End Class

    ''' <summary>
    ''' Column collection wrapper. The inherited Contains enumerates this wrapper, so each name
    ''' comparison reads ColumnName from synchronized columns that the dispatcher produced.
    ''' </summary>
    Public Class ColumnCollection
        Inherits Lib04.Runtime.Remoting.Proxies.ColumnCollection
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _columnCollection As Lib04.Runtime.Remoting.Proxies.ColumnCollection

        Friend Sub New(ByVal columnCollection As Lib04.Runtime.Remoting.Proxies.ColumnCollection)
            _columnCollection = columnCollection
        End Sub

        Public Overrides Sub Add(ByVal column As Lib04.Runtime.Remoting.Proxies.Column)
            _dispatcher.Invoke(Sub() _columnCollection.Add(column))
        End Sub
        Public Overloads Overrides Function Add(ByVal columnName As String, ByVal dataType As System.Type) As Lib04.Runtime.Remoting.Proxies.Column
            ' Creates the column on the dispatcher thread and hands back its synchronized wrapper
            ' rather than the raw column.
            Return _dispatcher.Invoke(Function() _columnCollection.Add(columnName, dataType).SynchronizedColumn)
        End Function
        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _columnCollection.Clear())
        End Sub
        ' No need to overrride the .Contains method
        Default Public Overrides ReadOnly Property Column(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.Column 'declaring as Column the synchronized column would not compile
            Get
                ' An index outside the collection fails in the wrapped indexer, and the exception
                ' is passed back through Invoke.
                Return _dispatcher.Invoke(Function() _columnCollection(index).SynchronizedColumn)
            End Get
        End Property
        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return _columnCollection.Count
            End Get
        End Property
        Default Public Overrides ReadOnly Property Column(ByVal columnName As String) As Lib04.Runtime.Remoting.Proxies.Column 'declaring as Column the synchronized column would not compile
            Get
                ' If the wrapped indexer returns Nothing for an unknown name, reading
                ' SynchronizedColumn raises NullReferenceException on the dispatcher thread, and
                ' Invoke rethrows it to the caller.
                Return _dispatcher.Invoke(Function() _columnCollection(columnName).SynchronizedColumn)
            End Get
        End Property

        Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Lib04.Runtime.Remoting.Proxies.Column)
            Dim enumerator As Proxies.Generic.Enumerator(Of Proxies.Column) = _columnCollection.GetEnumerator
            Return New Generic.Enumerator(Of Lib04.Runtime.Remoting.Proxies.Column)(enumerator, _dispatcher, Function(currentColumn As Proxies.Column) currentColumn.SynchronizedColumn)
        End Function

        Public Overrides Function Remove(ByVal column As Lib04.Runtime.Remoting.Proxies.Column) As Boolean
            Return _dispatcher.Invoke(Function() _columnCollection.Remove(column))
        End Function
        Public Overrides Function Remove(ByVal columnName As String) As Boolean
            Return _dispatcher.Invoke(Function() _columnCollection.Remove(columnName))
        End Function
        Public Overrides Function RemoveAt(ByVal index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _columnCollection.RemoveAt(index))
        End Function

    End Class

    ''' <summary>
    ''' Table collection wrapper, same pattern as the other collection wrappers.
    ''' </summary>
    Public Class TableCollection
        Inherits Lib04.Runtime.Remoting.Proxies.TableCollection
        Private _tableCollection As Lib04.Runtime.Remoting.Proxies.TableCollection
        Private _dispatcher As Dispatcher = (New System.Windows.DependencyObject()).Dispatcher

        Friend Sub New(ByVal tableCollection As Lib04.Runtime.Remoting.Proxies.TableCollection)
            _tableCollection = tableCollection
        End Sub

        Public Overrides Sub Add(ByVal table As Lib04.Runtime.Remoting.Proxies.Table)
            _dispatcher.Invoke(Sub() _tableCollection.Add(table))
        End Sub
        Public Overrides Function Add(ByVal tableName As String) As Lib04.Runtime.Remoting.Proxies.Table
            ' The new table is created and wrapped on the dispatcher thread.
            Return _dispatcher.Invoke(Function() _tableCollection.Add(tableName).SynchronizedTable)
        End Function
        Public Overrides Sub Clear()
            _dispatcher.Invoke(Sub() _tableCollection.Clear())
        End Sub
        Public Overrides Function Contains(ByVal tableName As String) As Boolean
            ' Here the name test itself runs on the dispatcher, through the wrapped collection's
            ' own Contains, rather than through an inherited scan.
            Return _dispatcher.Invoke(Function() _tableCollection.Contains(tableName))
        End Function
        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return _tableCollection.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Lib04.Runtime.Remoting.Proxies.Table)
            Dim enumerator As Proxies.Generic.Enumerator(Of Proxies.Table) = _tableCollection.GetEnumerator
            Return New Generic.Enumerator(Of Lib04.Runtime.Remoting.Proxies.Table)(enumerator, _dispatcher, Function(currentTable As Proxies.Table) currentTable.SynchronizedTable)
        End Function

        Public Overrides Function Remove(ByVal table As Lib04.Runtime.Remoting.Proxies.Table) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.Remove(table))
        End Function
        Public Overrides Function Remove(ByVal tableName As String) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.Remove(tableName))
        End Function
        Public Overrides Function RemoveAt(ByVal index As Integer) As Boolean
            Return _dispatcher.Invoke(Function() _tableCollection.RemoveAt(index))
        End Function
        Default Public Overrides ReadOnly Property Table(ByVal tableName As String) As Lib04.Runtime.Remoting.Proxies.Table
            Get
                ' Lookup and wrapping run together on the dispatcher; a missing name behaves
                ' however the wrapped indexer handles it, and any exception comes back through
                ' Invoke.
                Return _dispatcher.Invoke(Function() _tableCollection(tableName).SynchronizedTable)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Table(ByVal index As Integer) As Lib04.Runtime.Remoting.Proxies.Table
            Get
                Return _dispatcher.Invoke(Function() _tableCollection(index).SynchronizedTable)
            End Get
        End Property
    End Class

End Namespace
