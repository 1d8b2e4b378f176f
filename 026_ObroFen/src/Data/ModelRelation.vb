' Links a parent column to a child column, each in its own row container, and checks both columns
' before storing anything. The constructor sets the child column's ParentColumn to the parent and
' makes sure the parent container has a unique index on the parent column. Name, nested flag,
' columns and containers are fixed once constructed, and Rank is read from the relation collection
' this relation belongs to. Extended properties live in a trie that is created on first use, and
' the interface members find this relation's slots in it by its own reference.
Imports ObroFen.Collections
Imports ObroFen.Data.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Enumerations
Imports ObroFen.Interfaces

Namespace Data
Partial Public Class ModelRelation
    Implements IExtendedPropertiesContainer

    ''' <summary>
    ''' Checks run in order: parent column, its container, child column, the child's existing parent
    ''' link, then the child's container. A child column whose ParentColumn points elsewhere fails
    ''' on the link check even when its container is also missing.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal parentColumn As ModelColumn, ByVal childColumn As ModelColumn, ByVal nested As Boolean)
        If parentColumn Is Nothing Then
            Throw New ArgumentNullException(NameOf(parentColumn))
        End If

        _parentContainer = parentColumn.Container

        If _parentContainer Is Nothing Then
            Throw New ArgumentException("parentColumn without container")
        End If

        If childColumn Is Nothing Then
            Throw New ArgumentNullException(NameOf(childColumn))
        End If

        _childContainer = childColumn.Container

        ' A child column already linked to this same parent column passes, so the same pair can be
        ' related again; a link to any other parent column is rejected.
        If childColumn.ParentColumn IsNot Nothing AndAlso childColumn.ParentColumn IsNot parentColumn Then
            Throw New ArgumentException("childColumn.ParentColumn already exists")
        End If

        If _childContainer Is Nothing Then
            Throw New ArgumentException("childColumn without container")
        End If

        _name = name

        _nested = nested

        _parentColumn = parentColumn

        _childColumn = childColumn
        ' Writes the back-link that the check above reads, so a later relation from this child
        ' column to a different parent column will throw.
        childColumn.ParentColumn = parentColumn

        ' The returned index is discarded: the call builds the CurrentRows unique index on the
        ' parent column, or reuses the existing one, so the parent side is indexed as soon as the
        ' relation exists.
        _parentContainer.IndexContainer.GetUniqueIndex(parentColumn)
    End Sub

#Region " Properties "

    Private Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer Implements IExtendedPropertiesContainer.GetInheritedPropertiesContainer
        Return Nothing
    End Function

    Private Function GetLogicalRemovedTrieIndex(ByVal ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetLogicalRemovedTrieIndex
        Dim result As Integer
        ' Not h equals -h-1, so this key is -h-2; for example, a hash code of 5 gives -7.
        Dim hashCode As Integer = (Not GetHashCode()) - 1
        ' Calls the private GetPropertiesStorage through the interface, which creates the trie on
        ' first use.
        Dim storage As Global.ObroFen.Collections.Generic.Trie(Of Object, Object) = CType(Me, IExtendedPropertiesContainer).GetPropertiesStorage

        ' The same key path (-1, Me, hashCode) goes to IndexOf when ensureIndex is set and to
        ' TryIndexOf otherwise.
        If ensureIndex Then
            result = storage.IndexOf(-1, Me, hashCode)

        Else
            result = storage.TryIndexOf(-1, Me, hashCode)
        End If

        Return result
    End Function

    Private Function GetPropertiesTrieIndex(ByVal ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetPropertiesTrieIndex
        Dim result As Integer
        Dim storage As Global.ObroFen.Collections.Generic.Trie(Of Object, Object) = CType(Me, IExtendedPropertiesContainer).GetPropertiesStorage

        If ensureIndex Then
            result = storage.IndexOf(Me)

        Else
            result = storage.TryIndexOf(Me)
        End If

        Return result
    End Function

    Private Function GetPropertiesStorage() As ObroFen.Collections.Generic.Trie(Of Object, Object) Implements IExtendedPropertiesContainer.GetPropertiesStorage
        ' The trie is only created on the first request, so a relation that never uses extended
        ' properties holds no storage.
        If _extendedPropertiesStorage Is Nothing Then _extendedPropertiesStorage = New ObroFen.Collections.Generic.Trie(Of Object, Object)

        Return _extendedPropertiesStorage
    End Function


#End Region

#Region "Private Fields"
    Private _extendedPropertiesStorage As ObroFen.Collections.Generic.Trie(Of Object, Object)

    Private _name As String
    Private _nested As Boolean

#End Region

#Region "Public Properties"

    Public ReadOnly Property ChildColumn As ModelColumn
        Get
            Return _childColumn
        End Get
    End Property

    Public ReadOnly Property ChildContainer As ModelRowContainer
        Get
            Return _childContainer
        End Get
    End Property

    Public ReadOnly Property ChildTable As ModelTable
        Get
            ' Returns Nothing when the child container is a ModelRowContainer but not a
            ' ModelTable.
            Return TryCast(_childContainer, ModelTable)
        End Get
    End Property

    Public ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection
        Get
            ' Each read builds a new collection object over this relation, so two reads are never
            ' the same reference.
            Return New ExtendedPropertiesCollection(Me)
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Nested As Boolean
        Get
            Return _nested
        End Get
    End Property

    Public ReadOnly Property ParentColumn As ModelColumn
        Get
            Return _parentColumn
        End Get
    End Property

    Public ReadOnly Property ParentContainer As ModelRowContainer
        Get
            Return _parentContainer
        End Get
    End Property

    Public ReadOnly Property ParentTable As ModelTable
        Get
            Return TryCast(_parentContainer, ModelTable)
        End Get
    End Property

    Public ReadOnly Property Rank As Integer
        Get
            ' Returns 0 both when no collection is attached and when this relation is the first
            ' one in it.
            Return If(_relations Is Nothing, 0, _relations.IndexOf(Me))
        End Get
    End Property

    Public ReadOnly Property Relations As Collections.ModelRelationCollection
        Get
            Return _relations
        End Get
    End Property

#End Region


#Region "Overrides"

    Public Overrides Function ToString() As String
        Return $"ModelRelation[{Name}; ParentColumn:{If(_parentColumn Is Nothing, "Nothing", _parentColumn.Name)}; ChildColumn:{If(_childColumn Is Nothing, "Nothing", _childColumn.Name)}]"
    End Function

#End Region

End Class
End Namespace
