Imports ObroFen.Data.Collections

Namespace Data

    ' The members every container kind (ModelTable, ModelView) gives.
    Partial Public MustInherit Class ModelRowContainer

    Public MustOverride Function BasedOn() As ModelTable
    Public MustOverride Function CreateChildView(relationName As String, Optional parentRow As ModelRowBase = Nothing) As ModelView
    Public MustOverride Function NewRow() As ModelRowBase
    Public MustOverride ReadOnly Property Rank As Integer
    Public MustOverride Sub ResetTableConstraints()
    Public MustOverride ReadOnly Property RowType As Type
    Public MustOverride ReadOnly Property TableConstraints As PatConstants.enumConstraints

    ''' <summary>
    ''' The tables of the container's data environment, by name.
    ''' </summary>
    Protected Function GetModelTables() As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
        Return _tables
    End Function

    End Class

    Partial Public MustInherit Class ModelRowContainerBase

        Protected MustOverride Function CreateRowCollection() As ModelRowCollection

        ''' <summary>
        ''' The name of the value list of a column (empty where it has none).
        ''' </summary>
        Protected MustOverride Function ValueListDefinition(columnName As String) As String

        Partial Public Class DetailViewTrie
            ''' <summary>
            ''' The container whose detail views this trie holds.
            ''' </summary>
            Public ReadOnly Property Container As ModelRowContainerBase
        End Class

    End Class

End Namespace
