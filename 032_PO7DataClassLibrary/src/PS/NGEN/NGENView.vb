' Typed view, table and row classes for the NGEN document narrow the base types so each layer
' yields its matching typed counterpart. A document builds an NGENTable, the table creates NGENRow
' instances, and NGENView wraps those rows in NGENRowView objects. The table also attaches three
' child tables when asked to create them.
Namespace PS.NGEN
  Public Class NGENView
    Inherits BaseTypes.PS.NGEN.NGENView

    Public Sub New(ByVal document As NGENDocument)
      ' Builds a new NGENTable for the document and hands it to the table overload, so each
      ' document-based view gets its own table instance.
      Me.New(New NGENTable(document))
    End Sub
    Public Sub New(ByVal mt As NGENTable)
      MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As NGENRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As NGENTable.NGENRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Wraps a table row in a typed row view; the cast throws InvalidCastException if the inner
      ' row is not an NGENRow.
      Return New NGENRowView(Me, CType(innerRow, NGENTable.NGENRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(NGENRowView)
      End Get
    End Property

    Public Class NGENTable
      Inherits BaseTypes.PS.NGEN.NGENView.NGENTable

      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal document As NGENDocument)
        MyBase.New(document)
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The protected parameterless constructor supplies an empty table that InitClone fills
        ' from this one.
        Return MyBase.InitClone(New NGENTable())
      End Function
      Protected Overrides Sub CreateChildTables()
        ' Each child table is constructed with this table as its parent. The locals are not read
        ' again, so any effect comes from those constructors.
        Dim DummyUser As New NGENView.USERDATZUIDBERTable(Me)
        Dim DummyUserEn As New NGENView.USERDATAENIDBERTable(Me)
        Dim DummyCorrectAlg As New BaseTypes.PS.NGEN.NGENView.CORRECTALGTable(Me)
      End Sub
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The parent relation and parent row are ignored, so the result is always a top-level view
        ' over this table.
        Return New NGENView(Me)
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New NGENRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(NGENRow)
        End Get
      End Property

      Public Class NGENRow
        Inherits BaseTypes.PS.NGEN.NGENView.NGENTable.NGENRow
        Public Sub New(ByVal table As NGENTable)
          MyBase.New(table)
        End Sub
      End Class
    End Class

    Public Class NGENRowView
      Inherits BaseTypes.PS.NGEN.NGENView.NGENRowView
      Public Sub New(ByVal container As NGENView, ByVal innerRow As NGENTable.NGENRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class
End Namespace
