' Caches indexes per DataSet, keyed by an ordered list of columns from one table and by a row
' version. GetInstance attaches one container to each DataSet through its extended properties. The
' indexer walks or builds a tree path with one node per column and stores the index as that node's
' leaf for the row version, creating it on the first request. RemoveIndex disposes one index and
' prunes the nodes left with no branches or leaves. Lookups and removals share one lock on the
' tree root.
Imports System.Collections.Generic
Imports System.Data.DataRowVersion
Imports ObroFen.Collections.Generic

Namespace Framework.System.Data
    Public Class IndexContainer
        Private Const csPropertyIdentifier As String = "F1D90B4A2D954078A417B26B56FB8862"

        Private Sub New(ds As DataSet, bindToDataSet As Boolean)
            _ds = ds
            ' Registering under the fixed key lets GetInstance find this same container again for
            ' this DataSet.
            If bindToDataSet Then _ds.ExtendedProperties.Add(csPropertyIdentifier, Me)
        End Sub

        Public Shared Function GetInstance(ds As DataSet) As IndexContainer
            ' The lock covers both the check and the registration, so two threads cannot both
            ' create a container and Add it under the same key, which would throw.
            SyncLock csPropertyIdentifier
                If ds Is Nothing Then
                    Return Nothing
                Else
                    Return If(TryCast(ds.ExtendedProperties(csPropertyIdentifier), IndexContainer),
                              New IndexContainer(ds, True))
                End If
            End SyncLock
        End Function

        Private _ds As DataSet

        ''' <summary>
        ''' Returns the table shared by all columns. It returns Nothing when the array is Nothing or
        ''' empty, a column is Nothing, or the columns come from different tables. For example, two
        ''' columns of table T give T, while one column of T and one of U give Nothing.
        ''' </summary>
        Private Function GetTable(columns() As DataColumn) As DataTable
            Dim n As Integer = If(columns Is Nothing, 0, columns.Length)
            If n > 0 Then
                Dim col As DataColumn = columns(0)
                Dim dtCheck As DataTable = If(col Is Nothing, Nothing, col.Table)
                For i As Integer = 1 To n - 1
                    col = columns(i)
                    Dim dt As DataTable = If(col Is Nothing, Nothing, col.Table)
                    If dtCheck IsNot dt Then
                        Return Nothing
                    End If
                Next
                GetTable = dtCheck
            End If
        End Function

        ''' <summary>
        ''' Paths follow the columns in the order given, so (A, B) and (B, A) lead to different
        ''' indexes.
        ''' </summary>
        Private _rootIndex As New Tree(Of DataColumn, DataRowVersion, Index)

        ''' <summary>Gets the index of specified the rowversion and the columns.</summary>
        ''' <value>The Index.</value>
        Default Public ReadOnly Property Index(rowVersion As DataRowVersion, ParamArray columns() As DataColumn) As Index
            Get
                SyncLock _rootIndex
                    Dim dt As DataTable = GetTable(columns)
                    ' When the columns share no single table, the getter falls through and returns
                    ' Nothing.
                    If dt IsNot Nothing Then
                        ' The Tree default property creates any missing nodes along the path.
                        Dim tr As Tree(Of DataColumn, DataRowVersion, Index) = _rootIndex(columns)
                        Dim cachedIndex As Index = tr.Leaf(rowVersion)
                        ' The index is created inside the lock, so concurrent first requests for
                        ' the same key receive one instance.
                        If cachedIndex Is Nothing Then
                            cachedIndex = Index.CreateInstance(Me, dt, rowVersion, columns)
                            tr.Leaf(rowVersion) = cachedIndex
                        End If
                        Return cachedIndex
                    End If
                End SyncLock
            End Get
        End Property

        Public SuppressRowIndexCheck As Boolean = False

        Private Shared Function HasIndex(tr As Tree(Of DataColumn, DataRowVersion, Index)) As Boolean
            ' Setting a leaf to Nothing removes it, so any stored leaf is an index.
            Return tr.Branches.Count > 0 OrElse tr.Leaves.Count > 0
        End Function

        Public Sub RemoveIndex(rowVersion As DataRowVersion, ParamArray columns() As DataColumn)
            SyncLock _rootIndex
                If GetTable(columns) IsNot Nothing Then
                    ' The stack holds the root and each node down to the parent of the last
                    ' column's node, so pruning can climb back without parent links.
                    Dim S As New Stack(Of Tree(Of DataColumn, DataRowVersion, Index))
                    Dim tr As Tree(Of DataColumn, DataRowVersion, Index) = Nothing
                    Dim n As Integer = columns.Length
                    S.Push(_rootIndex)
                    For i As Integer = 0 To n - 2
                        If S.Peek.Branches.TryGetValue(columns(i), tr) Then
                            S.Push(tr)
                        Else
                            ' A missing path means no such index exists, and nothing is changed.
                            Exit Sub
                        End If
                    Next
                    If S.Peek.Branches.TryGetValue(columns(n - 1), tr) Then
                        Dim cachedIndex As Index = tr.Leaf(rowVersion)
                        If cachedIndex IsNot Nothing Then
                            tr.Leaf(rowVersion) = Nothing
                            ' The index is detached before disposal, so a later lookup creates a
                            ' fresh index instead of returning the disposed one.
                            cachedIndex.Dispose()
                            ' A node still holding another row version's index, or a longer column
                            ' path, is kept as is.
                            If HasIndex(tr) Then Exit Sub
                            ' Pops from the deepest node up to the root, removing the child key at
                            ' each level. It stops at the first node that still has branches or any
                            ' leaf. With columns A, B, node A drops B first, and the root
                            ' drops A only if node A is then empty.
                            For i As Integer = n - 1 To 0 Step -1
                                Dim node As Tree(Of DataColumn, DataRowVersion, Index) = S.Pop
                                node.Branches.Remove(columns(i))
                                If HasIndex(node) Then Exit Sub
                                node = Nothing
                            Next
                        End If
                    End If
                End If
            End SyncLock
        End Sub

    End Class
End Namespace
