' Makes SEKTIONBER views, tables, rows and row views concrete by subclassing the generated base
' types. The table produces its rows through NewRow and its views through CreateView. A view turns
' each table row into a SEKTIONBERRowView through its protected NewRow. Views are rooted on the
' table, or hang under a parent row of P5ADRS or of SEKTIONBER itself through a relation.
Imports ObroFen.Data
Imports PatConstants
Imports StringHlp
Imports Lib04

Namespace PW.ADRS
  Public Class SEKTIONBERView
    Inherits BaseTypes.PW.ADRS.SEKTIONBERView

    Public Sub New(ByVal mt_ As SEKTIONBERTable)
      MyBase.new(mt_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    ''' <summary>
    ''' The constructors taking a SEKTIONBER row or row view allow one SEKTIONBER view to be nested
    ''' under another SEKTIONBER row.
    ''' </summary>
    Public Sub New(ByVal parentRow_ As SEKTIONBERView.SEKTIONBERRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be a SEKTIONBERRow, or else the CType raises InvalidCastException.
    ''' Nothing passes through the cast unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New SEKTIONBERRowView(Me, CType(innerRow, SEKTIONBERTable.SEKTIONBERRow))
    End Function

    ''' <summary>
    ''' The view reports the row-view type, whereas the nested table's RowType reports the plain
    ''' SEKTIONBERRow type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(SEKTIONBERRowView)
      End Get
    End Property

    Public Class SEKTIONBERTable
      Inherits BaseTypes.PW.ADRS.SEKTIONBERView.SEKTIONBERTable

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable_ As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable_)
      End Sub

      ''' <summary>
      ''' The result carries this table's Expressions and ExtendedProperties but no rows. Because it
      ''' is built with the protected constructor, it has no parent P5ADRS table.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim res As ModelTable
        res = New SEKTIONBERTable

        Me.Expressions.CopyTo(res.Expressions)
        Me.ExtendedProperties.CopyTo(CType(res, ModelRowContainer).ExtendedProperties)

        Return res
      End Function

      Public Overrides Function CreateView(ByVal parentRelation_ As ModelRelation, ByVal parentRow_ As ModelRowBase) As ModelView
        Dim v_ As ModelView
        ' The branches are tried in order and the first match wins. For example, a P5ADRSRow
        ' parent fails the Nothing and P5ADRSRowView tests, then builds a view under that row with
        ' the relation. Unmatched types use the base method.
        If parentRow_ Is Nothing Then
          v_ = New SEKTIONBERView(Me)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSRowView Then
          v_ = New SEKTIONBERView(CType(parentRow_, P5ADRSView.P5ADRSRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          v_ = New SEKTIONBERView(CType(parentRow_, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation_)
        ElseIf TypeOf parentRow_ Is SEKTIONBERView.SEKTIONBERRowView Then
          v_ = New SEKTIONBERView(CType(parentRow_, SEKTIONBERView.SEKTIONBERRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow Then
          v_ = New SEKTIONBERView(CType(parentRow_, SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow), parentRelation_)
        Else
          v_ = MyBase.CreateView(parentRelation_, parentRow_)
        End If
        Return v_
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New SEKTIONBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SEKTIONBERRow)
        End Get
      End Property

      Public Class SEKTIONBERRow
        Inherits BaseTypes.PW.ADRS.SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow

        Public Sub New(ByVal table_ As SEKTIONBERTable)
          MyBase.new(table_)
        End Sub

      End Class

    End Class  '_SEKTIONBERTable

    Public Class SEKTIONBERRowView
      Inherits BaseTypes.PW.ADRS.SEKTIONBERView.SEKTIONBERRowView

      Public Sub New(ByVal container_ As SEKTIONBERView, ByVal innerRow_ As SEKTIONBERTable.SEKTIONBERRow)
        MyBase.new(container_, innerRow_)
      End Sub

    End Class
  End Class
End Namespace  '_PW.ADRS
