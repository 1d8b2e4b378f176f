' Assigns sequential values to the "IDX" column of a model table's live rows and of the rows in
' their nested child tables. The shared entry point walks the main table's rows and hands each
' live row to a fresh instance. The private row overload numbers that row and then recurses
' depth-first into nested child relations. GetNextIndex keeps one counter per table for each
' instance.
Imports System.Data
Imports ObroFen.Data.Collections

Namespace Data.Specialized
'this class rearranges indices
Public Class IndexManager

    Private Sub New() 'forbid instantiation/inheritance
    End Sub


    Public Shared Sub RearrangeIndices(mtMain As ObroFen.Data.ModelTable)
        If mtMain IsNot Nothing Then
#Disable Warning IDE0007, IDE0001 ' Use implicit type
            For i As Integer = 0 To mtMain._rows.Count - 1
                Dim mrMain As ModelRow = CType(mtMain._rows.Item(i), ModelRow)
#Enable Warning IDE0007, IDE0001 ' Use implicit type
                If mrMain.State <> DataRowState.Detached AndAlso mrMain.State <> DataRowState.Deleted Then
                    ' A new instance per top-level row gets fresh counters, because a Static local
                    ' in an instance method is kept per instance. So numbering in each table
                    ' restarts at 0 for every top-level row's tree.
                    Dim indexManager As New IndexManager
                    indexManager.RearrangeIndices(mrMain)
                End If
            Next


        End If
    End Sub

    Private Function GetNextIndex(mt As ObroFen.Data.ModelTable) As Integer
        Static nextStarterIndex As New Dictionary(Of ObroFen.Data.ModelTable, Integer)
        ' The first call for a table returns 0 and later calls return 1, 2, and so on. For
        ' example, three rows of the same table get 0, 1 and 2.
        If nextStarterIndex.ContainsKey(mt) Then
            nextStarterIndex(mt) += 1
            Return nextStarterIndex(mt)
        Else
            nextStarterIndex.Add(mt, 0)
            Return 0
        End If
    End Function

    Private Sub RearrangeIndices(row As ModelRow)
        Dim mt As ObroFen.Data.ModelTable = row.Table
        Dim mcIDX As ModelColumn = mt.Columns("IDX")
        If mcIDX IsNot Nothing Then
            ' A parent takes its number before any of its children, so numbering is pre-order.
            row.Item(mcIDX) = GetNextIndex(mt)
        End If

        For Each mrl As ModelRelation In mt.ChildRelations
            Dim mt2 As ObroFen.Data.ModelTable = mrl.ChildTable
            ' Child tables that are not the specialized ModelTable are always numbered.
            ' Specialized ones are skipped when their kind is reference.
            If mrl.Nested AndAlso (TypeOf mt2 IsNot ModelTable OrElse DirectCast(CObj(mt2), ModelTable).TableKind <> PatConstants.enumTableKind.mtReference) Then 'do not do indices in reference tables
                ' The live child rows are collected with ToArray before any of them is written or
                ' recursed into.
                For Each x As ModelRow In (From e As ModelRowView In row.DetailViews(mrl.Name)._rows
                    Where e.State <> DataRowState.Deleted AndAlso
                            e.State <> DataRowState.Detached Select r = e.Row).ToArray()
                    RearrangeIndices(x)
                Next
            End If
        Next
    End Sub

End Class

End Namespace
