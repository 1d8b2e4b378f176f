Namespace Data.Indices

''' <summary>
''' A tree of indices keyed by column: the node at the path c1, c2, ... holds the index over those
''' columns (in that order). Nodes are made on demand; callers lock a node while they use it.
''' </summary>
Friend Class IndexTree(Of TIndex As IndexBase)

    Private ReadOnly _children As New Dictionary(Of ModelColumn, IndexTree(Of TIndex))
    Private ReadOnly _parent As IndexTree(Of TIndex)
    Private ReadOnly _column As ModelColumn

    Public Sub New()
    End Sub

    Private Sub New(parent As IndexTree(Of TIndex), column As ModelColumn)
        _parent = parent
        _column = column
        Level = parent.Level + 1
    End Sub

    ''' <summary>
    ''' The index over the columns of the path to this node (Nothing where none was made).
    ''' </summary>
    Public Property Index As TIndex

    ''' <summary>
    ''' The depth of this node: the root is 0, the node of the first column 1.
    ''' </summary>
    Public ReadOnly Property Level As Integer

    ''' <summary>
    ''' The node at the path columns below this one, made where it is missing.
    ''' </summary>
    Default Public ReadOnly Property Item(columns() As ModelColumn) As IndexTree(Of TIndex)
        Get
            Dim node = Me
            For Each column In columns
                Dim child As IndexTree(Of TIndex) = Nothing
                SyncLock node._children
                    If Not node._children.TryGetValue(column, child) Then
                        child = New IndexTree(Of TIndex)(node, column)
                        node._children.Add(column, child)
                    End If
                End SyncLock
                node = child
            Next
            Return node
        End Get
    End Property

    ''' <summary>
    ''' The node at the path columns below this one; Nothing where it is missing.
    ''' </summary>
    Public Function TryGetDescendant(columns() As ModelColumn) As IndexTree(Of TIndex)
        Dim node = Me
        For Each column In columns
            Dim child As IndexTree(Of TIndex) = Nothing
            SyncLock node._children
                If Not node._children.TryGetValue(column, child) Then Return Nothing
            End SyncLock
            node = child
        Next
        Return node
    End Function

    Public Function IndexExists(columns() As ModelColumn) As Boolean
        Return TryGetDescendant(columns)?.Index IsNot Nothing
    End Function

    Public ReadOnly Property Children As IEnumerable(Of IndexTree(Of TIndex))
        Get
            SyncLock _children
                Return _children.Values.ToArray()
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Every node in this tree reached by a step on keyColumn (at any depth).
    ''' </summary>
    Public ReadOnly Iterator Property IndexTrees(keyColumn As ModelColumn) As IEnumerable(Of IndexTree(Of TIndex))
        Get
            Dim pending As New Stack(Of IndexTree(Of TIndex))
            pending.Push(Me)
            Do While pending.Count <> 0
                Dim node = pending.Pop()
                For Each child In node.Children
                    If child._column Is keyColumn Then Yield child
                    pending.Push(child)
                Next
            Loop
        End Get
    End Property

End Class

Partial Public Class IndexContainer
    Private ReadOnly _indexTrees As IndexTree(Of Index)()
    Private ReadOnly _uniqueIndexTrees As IndexTree(Of UniqueIndex)()
End Class

End Namespace
