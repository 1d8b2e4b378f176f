' Wraps a single column and a single relation so that their setters and navigation run on the
' dispatcher thread captured when each wrapper was built. Plain reads of names, data type,
' ReadOnly and Nested go straight to the wrapped object on the caller's thread. Setters and every
' member returning another data object go through Dispatcher.Invoke. Navigation results are
' converted to their Synchronized wrappers on the dispatcher thread, so a newly created wrapper
' shares that dispatcher.
Namespace Runtime.Remoting.Synchronization

    Public Class Column
        Inherits Lib04.Runtime.Remoting.Proxies.Column
        ''' <summary>
        ''' Dispatcher of the thread that constructs this wrapper, taken from a throwaway
        ''' DependencyObject.
        ''' </summary>
        Private _dispatcher As System.Windows.Threading.Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _column As Lib04.Runtime.Remoting.Proxies.Column

        Friend Sub New(ByVal column As Proxies.Column)
            _column = column
        End Sub

        Public Overrides Property ColumnName() As String
            Get
                ' Read on the calling thread; only the setter below is marshalled.
                Return _column.ColumnName
            End Get
            Set(value As String)
                _dispatcher.Invoke(Sub() _column.ColumnName = value)
            End Set
        End Property
        Public Overrides Property DataType() As System.Type
            Get
                Return _column.DataType
            End Get
            Set(value As System.Type)
                _dispatcher.Invoke(Sub() _column.DataType = value)
            End Set
        End Property
        Public Overrides ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
            Get
                ' A new Proxies.Dictionary around the wrapped column's dictionary is built on
                ' every read, and that dictionary is fetched on the caller's thread.
                Return New Lib04.Runtime.Remoting.Proxies.Dictionary(_column.ExtendedProperties)
            End Get
        End Property
        Public Overrides Property [ReadOnly]() As Boolean
            Get
                Return _column.ReadOnly
            End Get
            Set(value As Boolean)
                _dispatcher.Invoke(Sub() _column.ReadOnly = value)
            End Set
        End Property
        Public Overrides ReadOnly Property Table() As Lib04.Runtime.Remoting.Proxies.Table
            Get
                ' The explicit Of Table picks the generic Func overload, so the result arrives
                ' typed as Synchronization.Table without a conversion.
                Return _dispatcher.Invoke(Of Table)(Function() _column.Table.SynchronizedTable)
            End Get
        End Property
    End Class

    Public Class Relation
        Inherits Lib04.Runtime.Remoting.Proxies.Relation
        Private _dispatcher As System.Windows.Threading.Dispatcher = (New System.Windows.DependencyObject()).Dispatcher
        Private _relation As Lib04.Runtime.Remoting.Proxies.Relation

        Friend Sub New(ByVal relation As Proxies.Relation)
            _relation = relation
        End Sub

        Public Overrides ReadOnly Property ChildColumn() As Lib04.Runtime.Remoting.Proxies.Column
            Get
                ' Resolving the child column and creating its wrapper happen in the same Invoke
                ' call on the dispatcher thread.
                Return _dispatcher.Invoke(Function() _relation.ChildColumn.SynchronizedColumn)
            End Get
        End Property
        Public Overrides ReadOnly Property ChildTable() As Lib04.Runtime.Remoting.Proxies.Table
            Get
                Return _dispatcher.Invoke(Function() _relation.ChildTable.SynchronizedTable)
            End Get
        End Property
        Public Overrides ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
            Get
                Return New Lib04.Runtime.Remoting.Proxies.Dictionary(_relation.ExtendedProperties)
            End Get
        End Property
        Public Overrides Property Nested() As Boolean
            Get
                Return _relation.Nested
            End Get
            Set(value As Boolean)
                ' Only the assignment is marshalled; the getter above reads Nested directly.
                _dispatcher.Invoke(Sub() _relation.Nested = value)
            End Set
        End Property
        Public Overrides ReadOnly Property ParentColumn() As Lib04.Runtime.Remoting.Proxies.Column
            Get
                Return _dispatcher.Invoke(Function() _relation.ParentColumn.SynchronizedColumn)
            End Get
        End Property
        Public Overrides ReadOnly Property ParentTable() As Lib04.Runtime.Remoting.Proxies.Table
            Get
                Return _dispatcher.Invoke(Function() _relation.ParentTable.SynchronizedTable)
            End Get
        End Property
        Public Overrides Property RelationName() As String
            Get
                Return _relation.RelationName
            End Get
            Set(value As String)
                _dispatcher.Invoke(Sub() _relation.RelationName = value)
            End Set
        End Property
        Public Overrides ReadOnly Property [Set]() As Lib04.Runtime.Remoting.Proxies.Set
            Get
                ' The owning set is reached and wrapped on the dispatcher, so callers navigating
                ' from a relation keep receiving synchronized objects.
                Return _dispatcher.Invoke(Function() _relation.Set.SynchronizedSet)
            End Get
        End Property

    End Class

End Namespace
