' Keeps a keyed collection of model relations and, beside the base storage, three indexes:
' relations grouped by parent container, relations grouped by child container, and a many-to-many
' map from parent column to child column. Add, Remove and Clear change the base storage and the
' indexes together under the shared SyncObject lock, so readers holding the same lock never see
' them disagree. The lookup properties answer questions about children, parents, nesting and
' column roles from those indexes. They return empty arrays rather than Nothing for unknown
' containers, and relation names are matched without regard to case.
Imports ObroFen.Collections.Generic

Namespace Data.Collections

    '------------------------------------------------------------------------------------------------
    ' Class: ModelRelationCollection
    ' Inherits: ModelRelation.ModelRelationCollection
    '
    ' This class is an enhanced collection of ModelRelation objects.  Indexes are maintained for all 
    ' operations.
    '
    ' --- Enhanced Methods --- 
    '
    ' Clear - clears all entries from all maintained indexes
    '
    '------------------------------------------------------------------------------------------------
    Public Class ModelRelationCollection : Inherits ModelRelation.ModelRelationCollection

#Region "Private Member Variables"

        ''' <summary>
        ''' Pairs each relation's parent column with its child column; Keys(column) yields the
        ''' parents feeding a column and Values(column) yields the columns it feeds, which back
        ''' ParentColumns, ChildColumns, IsParentColumn and IsChildColumn.
        ''' </summary>
        Private ReadOnly _columnMap As New ManyToManyDictionary(Of ModelColumn, ModelColumn)
        ''' <summary>
        ''' Keyed by parent container, so each entry lists the relations in which that container is
        ''' the parent; ChildRelations reads it.
        ''' </summary>
        Private ReadOnly _childRelations As New OneToManyDictionary(Of ModelRowContainer, ModelRelation)
        ''' <summary>
        ''' Keyed by child container, so each entry lists the relations in which that container is
        ''' the child; ParentRelations and every nesting lookup read it.
        ''' </summary>
        Private ReadOnly _parentRelations As New OneToManyDictionary(Of ModelRowContainer, ModelRelation)

#End Region

#Region "Enhanced Add Methods"

        ' ###########################################################################################
        Public Overrides Function Add(ByVal relation As ModelRelation) As Boolean
            ' AndAlso short-circuits left to right, so MyBase.Add runs only once the relation has
            ' both tables and a non-empty name, and the indexes are touched only when the base add
            ' reports success; a refused relation leaves no index entry behind.
            SyncLock SyncObject
                ' OK, be stingy about what we allow in
                If relation?.ChildTable IsNot Nothing AndAlso relation.ParentTable IsNot Nothing AndAlso Not String.IsNullOrEmpty(relation.Name) AndAlso MyBase.Add(relation) Then

                    ' Maintain the indexes
                    _childRelations.Add(relation.ParentContainer, relation)
                    _parentRelations.Add(relation.ChildContainer, relation)
                    _columnMap.Add(relation.ParentColumn, relation.ChildColumn)

                    ' True here means the relation is in both the base storage and all three
                    ' indexes.
                    Return True
                End If

                ' Reached for Nothing, a missing table, an empty name, or a base add that refused
                ' the relation.
                Return False
            End SyncLock
        End Function

#End Region

#Region "Enhanced Remove / Clear"

        ' ###########################################################################################
        Public Overrides Sub Clear()
            ' The relations are copied with ToArray and unindexed one by one before MyBase.Clear,
            ' because once the base is cleared they can no longer be enumerated to find their
            ' index entries.
            SyncLock SyncObject
                ' update the indexes
                For Each relation As ModelRelation In ToArray()
                    _childRelations.Remove(relation.ParentContainer, relation)
                    _parentRelations.Remove(relation.ChildContainer, relation)
                    _columnMap.Remove(relation.ParentColumn, relation.ChildColumn)
                Next

                MyBase.Clear()
            End SyncLock
        End Sub

        ' ###########################################################################################
        Public Overrides Function Remove(ByVal relation As ModelRelation) As Boolean
            ' Index entries are removed only after the base confirms the relation was present, so
            ' removing Nothing or an unknown relation returns False and leaves the indexes
            ' unchanged.
            SyncLock SyncObject
                ' Must be in the collection to remove
                If relation IsNot Nothing AndAlso MyBase.Remove(relation) Then

                    ' Maintain the indexes
                    _childRelations.Remove(relation.ParentContainer, relation)
                    _parentRelations.Remove(relation.ChildContainer, relation)
                    _columnMap.Remove(relation.ParentColumn, relation.ChildColumn)

                    Return True
                End If

                Return False
            End SyncLock
        End Function

        ' ###########################################################################################
        Public Overloads Sub Remove(ByVal relationName As String)
            SyncLock SyncObject
                ' Whatever Relation returns goes to the Boolean Remove, which returns False
                ' without side effects for Nothing; the result is discarded. Monitor locks are
                ' re-entrant, so taking SyncObject again inside Remove does not deadlock.
                Remove(Relation(relationName))
            End SyncLock
        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' Looks through the relations in which child is the child, returns the first nested one at
        ''' once, and otherwise falls back to the first relation seen. Example: relations A (not
        ''' nested) then B (nested) gives B; A and C, both not nested, gives A; no relations gives
        ''' Nothing.
        ''' </summary>
        Public Function FindRelation(ByVal parent As ModelRowContainer, ByVal child As ModelRowContainer) As ModelRelation
            SyncLock SyncObject
                Dim firstRelation As ModelRelation = Nothing

                For Each relation As ModelRelation In ParentRelations(child)
                    If relation.Nested Then Return relation

                    If firstRelation Is Nothing Then firstRelation = relation
                Next

                Return firstRelation
            End SyncLock
        End Function

#End Region

#Region "Overriden Key methods"

        ' ###########################################################################################
        Protected Overrides Function GetKeyComparer() As System.Collections.Generic.IEqualityComparer(Of String)
            ' Ordinal, case-insensitive comparison makes "Orders" and "ORDERS" the same key.
            Return System.StringComparer.OrdinalIgnoreCase
        End Function

        ' ###########################################################################################
        Protected Overrides Function GetKeyForItem(ByVal item As ModelRelation) As String
            ' A Nothing item or a Nothing name gives the empty key instead of Nothing.
            Return If(item?.Name, String.Empty)
        End Function

        ' ###########################################################################################
        Public Overrides Function Insert(ByVal index As Integer, ByVal item As ModelRelation) As Boolean
            ' Nothing is refused with False before it reaches the base insert.
            Return (item IsNot Nothing AndAlso MyBase.Insert(index, item))
        End Function


#End Region

#Region " Public Properties "

        Public ReadOnly Property IsChildColumn(ByVal column As ModelColumn) As Boolean
            Get
                SyncLock SyncObject
                    ' True when the column is the child column of at least one indexed relation.
                    Return _columnMap.ContainsValue(column)
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property IsParentColumn(ByVal column As ModelColumn) As Boolean
            Get
                SyncLock SyncObject
                    ' True when the column is the parent column of at least one indexed relation.
                    Return _columnMap.ContainsKey(column)
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        Public Overrides Property Item(ByVal index As Integer) As ModelRelation
            Get
                Return MyBase.Item(index)
            End Get
            Set(value As ModelRelation)
                ' Assigning Nothing is silently ignored and leaves the slot unchanged.
                If value IsNot Nothing Then MyBase.Item(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Filters ChildRelations(parent) down to nested relations that have a child table, keeping
        ''' the index order.
        ''' </summary>
        Public ReadOnly Property NestedChildRelations(ByVal parent As ModelTable) As ModelRelation()
            Get
                SyncLock SyncObject
                    Dim children = New List(Of ModelRelation)

                    For Each child In ChildRelations(parent)
                        If child.Nested AndAlso child.ChildTable IsNot Nothing Then
                            children.Add(child)
                        End If
                    Next

                    Return children.ToArray()
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Same filter as NestedChildRelations, but it returns the child tables instead of the
        ''' relations.
        ''' </summary>
        Public ReadOnly Property NestedChildTables(ByVal parent As ModelTable) As ModelTable()
            Get
                SyncLock SyncObject
                    Dim children = New List(Of ModelTable)

                    For Each relation As ModelRelation In ChildRelations(parent)
                        Dim child = relation.ChildTable

                        If child IsNot Nothing AndAlso relation.Nested Then
                            children.Add(child)
                        End If
                    Next

                    Return children.ToArray()
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        ' Returns the ModelRowContainer that is the parent of this ModelTable in the nesting chain.
        '
        Public ReadOnly Property NestedIn(ByVal child As ModelRowContainer) As ModelRowContainer
            Get
                SyncLock SyncObject
                    ' Nothing when child has no nested parent relation; otherwise the parent
                    ' container of that relation.
                    Return NestedInRelation(child)?.ParentContainer
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        Public ReadOnly Property NestedInRelation(ByVal child As ModelRowContainer) As ModelRelation
            Get
                SyncLock SyncObject
                    ' When a child has several nested parent relations, the first one in index
                    ' order wins.
                    For Each relation As ModelRelation In ParentRelations(child)
                        If relation.Nested Then Return relation
                    Next
                End SyncLock

                ' Reached when child is Nothing, is not indexed, or has no nested parent relation.
                Return Nothing ' last resort
            End Get
        End Property

        ' ###########################################################################################
        Public ReadOnly Property ParentColumns(ByVal column As ModelColumn) As ModelColumn()
            Get
                SyncLock SyncObject
                    ' All parent columns that feed this column, taken from the key side of the
                    ' column map.
                    Return _columnMap.Keys(column)
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        ' Returns the ModelRowContainer that is the parent container of the named relation.
        '
        Public ReadOnly Property ParentContainer(ByVal relationName As String) As ModelRowContainer
            Get
                SyncLock SyncObject
                    ' Nothing when no relation has this name.
                    Return Relation(relationName)?.ParentContainer
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        Public ReadOnly Property ParentContainers(ByVal child As ModelRowContainer) As ModelRowContainer()
            Get
                SyncLock SyncObject
                    Dim relations = ParentRelations(child)
                    Dim count = relations.Length
                    ' With no parent relations, count is 0 and the bound count - 1 is -1, which in
                    ' Visual Basic creates a zero-length array, so the result is empty rather than
                    ' Nothing.
                    Dim containers = New ModelRowContainer(count - 1) {}

                    For i As Integer = 0 To count - 1
                        containers(i) = relations(i).ParentContainer
                    Next

                    Return containers
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        Public ReadOnly Property ParentTable(ByVal relationName As String) As ModelTable
            Get
                SyncLock SyncObject
                    Return Relation(relationName)?.ParentTable
                End SyncLock
            End Get
        End Property

        ' ###########################################################################################
        Public ReadOnly Property ParentTables(ByVal child As ModelTable) As ModelTable()
            Get
                SyncLock SyncObject
                    Dim retVal = New List(Of ModelTable)

                    ' Relations whose ParentTable is Nothing are skipped, so the result can be
                    ' shorter than ParentRelations(child).
                    For Each relation As ModelRelation In ParentRelations(child)
                        Dim parent = relation.ParentTable
                        If parent IsNot Nothing Then
                            retVal.Add(parent)
                        End If
                    Next

                    Return retVal.ToArray()
                End SyncLock
            End Get
        End Property

        Public ReadOnly Property Relation(ByVal relationName As String) As ModelRelation
            Get
                SyncLock SyncObject
                    ' Reads the base collection's name-keyed Item, which uses the case-insensitive
                    ' key from GetKeyComparer and GetKeyForItem.
                    Return Me.Item(relationName)
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' The default property is overloaded by argument type: Me(column) returns the child
        ''' columns fed by a column, and Me(name) returns a relation.
        ''' </summary>
        Default Public Overloads ReadOnly Property ChildColumns(ByVal column As ModelColumn) As ModelColumn()
            Get
                SyncLock SyncObject
                    Return _columnMap.Values(column)
                End SyncLock
            End Get
        End Property

        ''' <summary>
        ''' Me(relationName) with a String returns the relation of that name (Nothing when none).
        ''' </summary>
        Default Public Overloads ReadOnly Property ChildColumns(ByVal relationName As String) As ModelRelation
            Get
                SyncLock SyncObject
                    Return Me.Item(relationName)
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ChildContainer(ByVal relationName As String) As ModelRowContainer
            Get
                SyncLock SyncObject
                    ' Nothing when no relation has this name.
                    Return Me.Item(relationName)?.ChildContainer
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ChildContainers(ByVal parent As ModelRowContainer) As ModelRowContainer()
            Get
                SyncLock SyncObject
                    Dim relations = ChildRelations(parent)
                    Dim count = relations.Length
                    ' As in ParentContainers, a count of 0 gives a bound of -1 and therefore an
                    ' empty array.
                    Dim containers = New ModelRowContainer(count - 1) {}

                    For i As Integer = 0 To count - 1
                        containers(i) = relations(i).ChildContainer
                    Next

                    Return containers
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ChildRelations(ByVal parent As ModelRowContainer) As ModelRelation()
            Get
                SyncLock SyncObject
                    ' The ContainsKey guard makes a Nothing or unindexed parent return a new empty
                    ' array, so callers can loop over the result without a null check.
                    If parent IsNot Nothing AndAlso _childRelations.ContainsKey(parent) Then
                        Return _childRelations.Values(parent)
                    Else
                        Return New ModelRelation() {}
                    End If
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ChildTable(ByVal relationName As String) As ModelTable
            Get
                SyncLock SyncObject
                    ' Nothing when no relation has this name.
                    Return Me.Item(relationName)?.ChildTable
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ChildTables(ByVal parent As ModelTable) As ModelTable()
            Get
                SyncLock SyncObject
                    Dim retVal = New List(Of ModelTable)

                    ' Relations without a child table are skipped, so the result can be shorter
                    ' than ChildRelations(parent).
                    For Each relation As ModelRelation In ChildRelations(parent)
                        Dim child = relation.ChildTable
                        If child IsNot Nothing Then
                            retVal.Add(child)
                        End If
                    Next

                    Return retVal.ToArray()
                End SyncLock
            End Get
        End Property

        Public Overloads ReadOnly Property ParentRelations(ByVal child As ModelRowContainer) As ModelRelation()
            Get
                SyncLock SyncObject
                    ' Same guard as ChildRelations: an unknown or Nothing child gives a fresh
                    ' empty array, which lets FindRelation and NestedInRelation loop without
                    ' checks.
                    If child IsNot Nothing AndAlso _parentRelations.ContainsKey(child) Then
                        Return _parentRelations.Values(child)
                    Else
                        Return New ModelRelation() {}
                    End If
                End SyncLock
            End Get
        End Property

#End Region

    End Class

End Namespace
