Option Strict On

Imports ObroFen.Collections.Generic
Imports ObroFen.Framework.System.Data
Imports ObroFen.Interfaces
Imports System.Runtime.CompilerServices

Namespace Data.Indices
Partial Public Class IndexContainer

#Region "Constants"

    ''' <summary>
    ''' Length of the lookup table below. It must stay one more than the largest DataViewRowState
    ''' value that has an entry.
    ''' </summary>
    Private Const _dataViewRowStateMappingLength As Integer = 43
    ''' <summary>
    ''' Size of _indexTrees and _uniqueIndexTrees. Every non-negative entry in the lookup table must
    ''' be below this.
    ''' </summary>
    Private Const _supportedDataViewRowStates As Integer = 8

    ''' <summary>
    ''' Indexed by the numeric DataViewRowState value. Each entry is a slot in the tree arrays, and
    ''' -1 means the value gets no slot. Values without a slot get no tree, so Get* return Nothing
    ''' while Contains* and Remove* return False.
    ''' </summary>
    Private Shared ReadOnly _dataViewRowStateMapping() As Integer = New Integer(_dataViewRowStateMappingLength - 1) {
        0,
        -1, 1,
        -1, 2,
        -1, -1, -1, 3,
        -1, -1, -1, -1, -1, -1, -1, 4,
        -1, -1, -1, -1, -1, 5, -1, -1, -1, -1, -1, -1, -1, -1, -1, 6,
        -1, -1, -1, -1, -1, -1, -1, -1, -1, 7}
#End Region

#Region "Constructors"

    Public Sub New()
        ' Slots are filled on first use by GetIndexTree.
        _indexTrees = New IndexTree(Of Index)(_supportedDataViewRowStates - 1) {}
        _uniqueIndexTrees = New IndexTree(Of UniqueIndex)(_supportedDataViewRowStates - 1) {}
    End Sub

#End Region

#Region "Public Properties"

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    <Obsolete("Use TryGetIndex() or GetIndex() instead", True)>
    Default Public ReadOnly Property Index(ByVal columns() As ModelColumn) As Index
        Get
            ' Obsolete with True makes any use of this property a compile error.
            Return GetIndex(columns)
        End Get
    End Property

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    ''' <remarks>if index does not exist it doesn't have to be build in some cases. Unindexed search suites better</remarks>
    Public ReadOnly Property SafeIndex(ByVal rows As Collections.ModelRowCollection, ByVal ParamArray columns() As ModelColumn) As Index
        Get
            Return GetIndex(columns)
        End Get
    End Property

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    ''' <remarks>if index does not exist it doesn't have to be build in some cases. Unindexed search suites better</remarks>
    Public ReadOnly Property ThreadSafeIndex(ByVal rows As Collections.ModelRowCollection, ByVal ParamArray columns() As ModelColumn) As Index
        Get
            Return GetIndex(columns)
        End Get
    End Property

#End Region

#Region "Public Methods"

    ''' <summary>Checks if a row Index collection exists.</summary>
    Public Function ContainsIndex(ByVal ParamArray columns() As ModelColumn) As Boolean
        Return ContainsIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Checks if a row Index collection exists.</summary>
    Public Function ContainsIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Boolean
        ' An empty normalized column list returns before the trees are touched.
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return If(normalizedColumns.Length = 0, False, IndexExists(_indexTrees, rowState, normalizedColumns))
    End Function

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    Public Function GetIndex(ByVal ParamArray columns() As ModelColumn) As Index
        Return GetIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Gets a safe row Index collection on one column or a column list (callers name the argument list:=).</summary>
    Public Function GetIndex(ByVal list As ModelColumn) As Index
        Return GetIndex(DataViewRowState.CurrentRows, list)
    End Function

    Public Function GetIndex(ByVal list As IEnumerable(Of ModelColumn)) As Index
        Return GetIndex(DataViewRowState.CurrentRows, list.ToArray())
    End Function

    ''' <summary>Adds the Index on the given columns (an Index already there is kept) and returns it.</summary>
    Public Function Add(ByVal ParamArray columns() As ModelColumn) As Index
        Return GetIndex(columns)
    End Function

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    Public Function GetIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Index
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        ' The factory runs only when the node has no index yet. The index is built over the rows
        ' of the first normalized column's container.
        Return If(normalizedColumns.Length = 0, Nothing, GetOrCreateIndex(Function() New Index(Me, normalizedColumns(0).Container.Rows, rowState, normalizedColumns), _indexTrees, rowState, normalizedColumns))
    End Function

    ''' <summary>Removes a row Index collection.</summary>
    ''' <returns> True if successfully removed; otherwise, False. This result also returns False if  item was not found in Index list.</returns>
    Public Function RemoveIndex(ByVal ParamArray columns() As ModelColumn) As Boolean
        Return RemoveIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Removes a row Index collection.</summary>
    ''' <returns> True if successfully removed; otherwise, False. This result also returns False if  item was not found in Index list.</returns>
    Public Function RemoveIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Boolean
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return normalizedColumns.Length <> 0 AndAlso RemoveIndex(_indexTrees, rowState, normalizedColumns)
    End Function

    ''' <summary>Tries to get a row Index collection.</summary>
    Public Function TryGetIndex(ByVal ParamArray columns() As ModelColumn) As Index
        Return TryGetIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Tries to get a row Index collection.</summary>
    Public Function TryGetIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Index
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return If(normalizedColumns.Length = 0, Nothing, TryGetIndex(_indexTrees, rowState, normalizedColumns))
    End Function

    ''' <summary>Checks if a row Index collection exists.</summary>
    Public ReadOnly Property ContainsUniqueIndex(ByVal ParamArray columns() As ModelColumn) As Boolean
        Get
            Return ContainsUniqueIndex(DataViewRowState.CurrentRows, columns)
        End Get
    End Property

    ''' <summary>Checks if a row Index collection exists.</summary>
    Public ReadOnly Property ContainsUniqueIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Boolean
        Get
            Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

            Return If(normalizedColumns.Length = 0, False, IndexExists(_uniqueIndexTrees, rowState, normalizedColumns))
        End Get
    End Property

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    Public Function GetUniqueIndex(ByVal ParamArray columns() As ModelColumn) As UniqueIndex
        Return GetUniqueIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Gets a safe row Index collection. If it does not exist, it is created.</summary>
    Public Function GetUniqueIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As UniqueIndex
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return If(normalizedColumns.Length = 0, Nothing, GetOrCreateIndex(Function() New UniqueIndex(Me, normalizedColumns(0).Container.Rows, rowState, normalizedColumns), _uniqueIndexTrees, rowState, normalizedColumns))
    End Function

    ''' <summary>Removes a row Index collection.</summary>
    ''' <returns> True if successfully removed; otherwise, False. This result also returns False if  item was not found in Index list.</returns>
    Public Function RemoveUniqueIndex(ByVal ParamArray columns() As ModelColumn) As Boolean
        Return RemoveUniqueIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Removes a row Index collection.</summary>
    ''' <returns> True if successfully removed; otherwise, False. This result also returns False if  item was not found in Index list.</returns>
    Public Function RemoveUniqueIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As Boolean
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return normalizedColumns.Length <> 0 AndAlso RemoveIndex(_uniqueIndexTrees, rowState, normalizedColumns)
    End Function

    ''' <summary>Tries to get a row Index collection.</summary>
    Public Function TryGetUniqueIndex(ByVal ParamArray columns() As ModelColumn) As UniqueIndex
        Return TryGetUniqueIndex(DataViewRowState.CurrentRows, columns)
    End Function

    ''' <summary>Tries to get a row Index collection.</summary>
    Public Function TryGetUniqueIndex(ByVal rowState As DataViewRowState, ByVal ParamArray columns() As ModelColumn) As UniqueIndex
        Dim normalizedColumns() As ModelColumn = IndexBase.NormalizeColumns(columns)

        Return If(normalizedColumns.Length = 0, Nothing, TryGetIndex(_uniqueIndexTrees, rowState, normalizedColumns))
    End Function

#End Region

#Region "Private Methods"

    Private Shared Function GetIndexTree(Of TIndex As IndexBase)(ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState) As IndexTree(Of TIndex)
        Dim result As IndexTree(Of TIndex)
        Dim index As Integer = GetIndexTreeIndex(rowState)

        ' Only slots above 0 are used here and in TryGetIndexTree. GetIndexTreeIndex already maps
        ' values of zero or below to -1.
        If index > 0 Then
            ' Locking the array makes slot creation happen once, so concurrent callers share one
            ' tree.
            SyncLock indexTrees
                Dim indexTree As IndexTree(Of TIndex) = indexTrees(index)

                If indexTree Is Nothing Then
                    indexTree = New IndexTree(Of TIndex)
                    indexTrees(index) = indexTree
                End If

                result = indexTree
            End SyncLock
        Else
            result = Nothing
        End If

        Return result
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function GetIndexTreeIndex(ByVal dataViewRowState As DataViewRowState) As Integer
        ' The range check stops negative values, or values of 43 and above, from reading past the
        ' table.
        Return If(dataViewRowState <= 0 OrElse dataViewRowState >= _dataViewRowStateMappingLength, -1, _dataViewRowStateMapping(dataViewRowState))
    End Function

    Private Shared Function GetOrCreateIndex(Of TIndex As IndexBase)(ByVal factory As Func(Of TIndex), ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState, ByVal columns() As ModelColumn) As TIndex
        Dim result As TIndex
        Dim indexTree As IndexTree(Of TIndex) = GetIndexTree(indexTrees, rowState)

        If indexTree Is Nothing Then
            result = Nothing

        Else
            ' The root lock covers only the descent to the node for these columns. The node's own
            ' lock then guards its Index, so the factory runs at most once per node.
            SyncLock indexTree
                indexTree = indexTree(columns)
            End SyncLock

            SyncLock indexTree
                Dim index As TIndex = indexTree.Index

                If index Is Nothing Then
                    index = factory.Invoke
                    indexTree.Index = index
                End If

                result = index
            End SyncLock
        End If

        Return result
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function IndexExists(Of TIndex As IndexBase)(ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState, ByVal columns() As ModelColumn) As Boolean
        ' Uses TryGetIndexTree, so checking never creates a slot.
        Dim indexTree As IndexTree(Of TIndex) = TryGetIndexTree(indexTrees, rowState)

        Return indexTree IsNot Nothing AndAlso indexTree.IndexExists(columns)
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function RemoveIndex(Of TIndex As IndexBase)(ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState, ByVal columns() As ModelColumn) As Boolean
        Dim indexTree As IndexTree(Of TIndex) = TryGetIndexTree(indexTrees, rowState)
        Dim result As Boolean

        If indexTree IsNot Nothing Then
            SyncLock indexTree
                ' Only the node is looked up. It stays in the tree after its index is removed.
                indexTree = indexTree.TryGetDescendant(columns)
            End SyncLock

            If indexTree IsNot Nothing Then
                Dim syncObject As Object = indexTree

                SyncLock syncObject
                    Dim index As TIndex = indexTree.Index                                                                       ' Use the synchrone index member

                    If index IsNot Nothing Then
                        indexTree.Index = Nothing                                                                               ' Decoupling
                        ' Dispose runs under the node lock after the node no longer refers to the
                        ' index. A TryGetIndex holding that lock sees either the live index or
                        ' Nothing.
                        index.Dispose()

                        result = True
                    End If
                End SyncLock
            End If

        Else
            result = False
        End If

        Return result
    End Function

    Public Sub Transcode(ByVal keyColumn As ModelColumn, ByVal oldKey As Object, ByVal newKey As Object)
        Transcode(DataViewRowState.CurrentRows, keyColumn, oldKey, newKey)
    End Sub

    ''' <summary>
    ''' A key column of Nothing does nothing. Both plain and unique indexes for the row state are
    ''' transcoded.
    ''' </summary>
    Public Sub Transcode(ByVal rowState As DataViewRowState, ByVal keyColumn As ModelColumn, ByVal oldKey As Object, ByVal newKey As Object)
        If keyColumn IsNot Nothing Then
            Transcode(Of Index, Collections.ModelRowCollection)(TryGetIndexTree(_indexTrees, rowState), keyColumn, oldKey, newKey)
            Transcode(Of UniqueIndex, ModelRowBase)(TryGetIndexTree(_uniqueIndexTrees, rowState), keyColumn, oldKey, newKey)
        End If
    End Sub

    Private Shared Sub Transcode(Of TIndex As Index(Of TTrieValue), TTrieValue)(ByVal rootIndexTree As IndexTree(Of TIndex), ByVal keyColumn As ModelColumn, ByVal oldKey As Object, ByVal newKey As Object)
        If rootIndexTree IsNot Nothing Then
            SyncLock rootIndexTree
                ' The whole walk holds the root lock. Each node returned for keyColumn and all its
                ' descendants are visited depth-first through an explicit stack.
                For Each indexTree As IndexTree(Of TIndex) In rootIndexTree.IndexTrees(keyColumn)
                    Dim parentTreeNodes As New Stack(Of IndexTree(Of TIndex))

                    parentTreeNodes.Push(indexTree)

                    Do
                        Dim currentIndexTree As IndexTree(Of TIndex) = parentTreeNodes.Pop
                        Dim treeNodes As IEnumerable(Of IndexTree(Of TIndex)) = currentIndexTree.Children
                        Dim syncObject As Object = currentIndexTree

                        SyncLock syncObject
                            Dim index As Index(Of TTrieValue) = currentIndexTree.Index

                            If index IsNot Nothing Then
                                ' The level passed is that of the starting node from IndexTrees, not
                                ' of currentIndexTree, so every descendant index gets the same level.
                                index.Transcode(indexTree.Level, oldKey, newKey)
                            End If
                        End SyncLock

                        If treeNodes IsNot Nothing Then
                            For Each children As IndexTree(Of TIndex) In treeNodes
                                If children IsNot Nothing Then
                                    parentTreeNodes.Push(children)
                                End If
                            Next children
                        End If

                        currentIndexTree = Nothing
                    Loop Until parentTreeNodes.Count = 0
                Next indexTree
            End SyncLock
        End If
    End Sub

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function TryGetIndex(Of TIndex As IndexBase)(ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState, ByVal columns() As ModelColumn) As TIndex
        Dim result As TIndex
        Dim indexTree As IndexTree(Of TIndex) = TryGetIndexTree(indexTrees, rowState)

        If indexTree IsNot Nothing Then
            SyncLock indexTree
                ' Returns Nothing when any node on the path is missing. No node is created.
                result = indexTree.TryGetDescendant(columns)?.Index
            End SyncLock
        Else
            result = Nothing
        End If

        Return result
    End Function

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function TryGetIndexTree(Of TIndex As IndexBase)(ByVal indexTrees() As IndexTree(Of TIndex), ByVal rowState As DataViewRowState) As IndexTree(Of TIndex)
        Dim index As Integer = GetIndexTreeIndex(rowState)

        ' May be Nothing when the slot was never created.
        Return If(index <= 0, Nothing, indexTrees(index))
    End Function

#End Region

End Class
End Namespace
