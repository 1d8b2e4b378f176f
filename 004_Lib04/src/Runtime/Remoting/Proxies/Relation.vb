Imports Lib04.Runtime.Remoting.Synchronization

Namespace Runtime.Remoting.Proxies

    ''' <summary>
    ''' Abstract relation between a parent and a child column.
    ''' </summary>
    Public MustInherit Class Relation
        Inherits MarshalByRefObject

        Public ReadOnly Property SynchronizedRelation() As Synchronization.Relation
            Get
                Static synchronizedRelationValue As New Synchronization.Relation(Me)
                Return synchronizedRelationValue
            End Get
        End Property

        Public MustOverride ReadOnly Property ChildColumn() As Column
        Public MustOverride ReadOnly Property ChildTable() As Table
        Public MustOverride ReadOnly Property ExtendedProperties() As System.Collections.IDictionary
        Public MustOverride Property Nested() As Boolean
        Public MustOverride ReadOnly Property ParentColumn() As Column
        Public MustOverride ReadOnly Property ParentTable() As Table
        Public MustOverride Property RelationName() As String
        Public MustOverride ReadOnly Property [Set]() As [Set]

    End Class

    ''' <summary>
    ''' Dictionary passed by reference: forwards every call to the wrapped dictionary.
    ''' </summary>
    Public Class Dictionary
        Inherits MarshalByRefObject
        Implements System.Collections.IDictionary

        Private _dictionary As System.Collections.IDictionary

        Public Sub New(ByVal dictionary As System.Collections.IDictionary)
            _dictionary = dictionary
        End Sub

        Default Public Property Item(key As Object) As Object Implements System.Collections.IDictionary.Item
            Get
                Return _dictionary(key)
            End Get
            Set(value As Object)
                _dictionary(key) = value
            End Set
        End Property
        Public ReadOnly Property Keys As System.Collections.ICollection Implements System.Collections.IDictionary.Keys
            Get
                Return _dictionary.Keys
            End Get
        End Property
        Public ReadOnly Property Values As System.Collections.ICollection Implements System.Collections.IDictionary.Values
            Get
                Return _dictionary.Values
            End Get
        End Property
        Public ReadOnly Property IsReadOnly As Boolean Implements System.Collections.IDictionary.IsReadOnly
            Get
                Return _dictionary.IsReadOnly
            End Get
        End Property
        Public ReadOnly Property IsFixedSize As Boolean Implements System.Collections.IDictionary.IsFixedSize
            Get
                Return _dictionary.IsFixedSize
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements System.Collections.ICollection.Count
            Get
                Return _dictionary.Count
            End Get
        End Property
        Public ReadOnly Property SyncRoot As Object Implements System.Collections.ICollection.SyncRoot
            Get
                Return _dictionary.SyncRoot
            End Get
        End Property
        Public ReadOnly Property IsSynchronized As Boolean Implements System.Collections.ICollection.IsSynchronized
            Get
                Return _dictionary.IsSynchronized
            End Get
        End Property
        Public Function Contains(key As Object) As Boolean Implements System.Collections.IDictionary.Contains
            Return _dictionary.Contains(key)
        End Function
        Public Sub Add(key As Object, value As Object) Implements System.Collections.IDictionary.Add
            _dictionary.Add(key, value)
        End Sub
        Public Sub Clear() Implements System.Collections.IDictionary.Clear
            _dictionary.Clear()
        End Sub
        Public Function GetEnumerator() As System.Collections.IDictionaryEnumerator Implements System.Collections.IDictionary.GetEnumerator
            Return _dictionary.GetEnumerator()
        End Function
        Public Sub Remove(key As Object) Implements System.Collections.IDictionary.Remove
            _dictionary.Remove(key)
        End Sub
        Public Sub CopyTo(array As Array, index As Integer) Implements System.Collections.ICollection.CopyTo
            _dictionary.CopyTo(array, index)
        End Sub
        Private Function GetEnumeratorImpl() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return _dictionary.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace Runtime.Remoting.Proxies.Generic

    ''' <summary>
    ''' Enumerator passed by reference: forwards to the wrapped enumerator.
    ''' </summary>
    Public Class Enumerator(Of TElement)
        Inherits MarshalByRefObject
        Implements IEnumerator(Of TElement)

        Private _enumerator As IEnumerator(Of TElement)

        Public Sub New(ByVal enumerator As IEnumerator(Of TElement))
            _enumerator = enumerator
        End Sub

        Public Overridable ReadOnly Property Current As TElement Implements IEnumerator(Of TElement).Current
            Get
                Return _enumerator.Current
            End Get
        End Property
        Private ReadOnly Property CurrentImpl As Object Implements IEnumerator.Current
            Get
                Return Me.Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            Return _enumerator.MoveNext()
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _enumerator.Reset()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            _enumerator.Dispose()
        End Sub
    End Class

End Namespace
