' Constructs RGPOView by passing the fixed name "RGPO" to the base ModelView, along with either a
' table or a parent row and relation.
Namespace BaseTypes.P6.RGPO

  Partial Public Class RGPOView

    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Wraps the document in a new RGPOTable and chains to the table constructor.
    ''' </summary>
    Public Sub New(document As RGPODocument)
      Me.New(New RGPOTable(document))
    End Sub ' New


    Public Sub New(mt As RGPOTable)
      MyBase.New("RGPO", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub ' New
    Public Sub New(parentRow As RGPORowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("RGPO", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub ' New

    ''' <summary>
    ''' Takes the same base path as the RGPORowView overload.
    ''' </summary>
    Public Sub New(parentRow As RGPOTable.RGPORow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("RGPO", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub ' New

  End Class ' RGPOView

End Namespace ' PO7DataClassLibrary.BaseTypes.P6.RGPO
