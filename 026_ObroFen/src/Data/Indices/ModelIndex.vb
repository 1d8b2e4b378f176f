Imports ObroFen.Data.Collections

Namespace Data

    ''' <summary>
    ''' The index names the typed models use for what IndexContainer.GetIndex returns (Data.Indices.Index).
    ''' </summary>
    Public Interface ModelIndex
        ReadOnly Property Rows(ParamArray keys As Object()) As ModelRowCollection
    End Interface

    Public Interface ModelRowIndex
        Inherits ModelIndex
    End Interface

    Public Interface ModelColumnIndex
        Inherits ModelRowIndex
    End Interface

End Namespace

Namespace Data.Indexes

    Public Interface ModelIndex
        Inherits Data.ModelColumnIndex
        Function GetRows(Of TKey)(key As TKey) As ModelRowCollection
    End Interface

End Namespace
