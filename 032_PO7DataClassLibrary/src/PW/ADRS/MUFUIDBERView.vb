' Supplies the MUFUIDBER view, table, row and row-view classes as concrete subclasses of the
' generated base types. Rows come from the table's NewRow, and views come from its CreateView. A
' view then wraps each underlying MUFUIDBERRow in a MUFUIDBERRowView bound to that view. A view is
' built over the whole table, or under a parent row from P5ADRS or from MUFUIDBER itself plus the
' relation between them.
Imports ObroFen.Data
Imports PatConstants
Imports StringHlp
Imports Lib04

Namespace PW.ADRS
  Public Class MUFUIDBERView
    Inherits BaseTypes.PW.ADRS.MUFUIDBERView

    ''' <summary>
    ''' CreateView uses this root form when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt_ As MUFUIDBERTable)
      MyBase.new(mt_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As MUFUIDBERView.MUFUIDBERRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The cast throws InvalidCastException for any inner row that is not a MUFUIDBERRow, and
    ''' Nothing stays Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New MUFUIDBERRowView(Me, CType(innerRow, MUFUIDBERTable.MUFUIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(MUFUIDBERRowView)
      End Get
    End Property

    Public Class MUFUIDBERTable
      Inherits BaseTypes.PW.ADRS.MUFUIDBERView.MUFUIDBERTable

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable_ As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable_)
      End Sub

      ''' <summary>
      ''' The clone is made through the protected parameterless constructor, so it has no parent
      ''' table. It receives copies of the expressions and extended properties, but no rows from
      ''' this method.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim res As ModelTable
        res = New MUFUIDBERTable

        Me.Expressions.CopyTo(res.Expressions)
        Me.ExtendedProperties.CopyTo(CType(res, ModelRowContainer).ExtendedProperties)

        Return res
      End Function

      Public Overrides Function CreateView(ByVal parentRelation_ As ModelRelation, ByVal parentRow_ As ModelRowBase) As ModelView
        Dim v_ As ModelView
        ' The order decides the result: Nothing gives a root view, and the four typed checks come
        ' next. For example, a MUFUIDBERRow parent skips the first three checks and builds a view
        ' under that row. Other row types are handed to the base CreateView.
        If parentRow_ Is Nothing Then
          v_ = New MUFUIDBERView(Me)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSRowView Then
          v_ = New MUFUIDBERView(CType(parentRow_, P5ADRSView.P5ADRSRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          v_ = New MUFUIDBERView(CType(parentRow_, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation_)
        ElseIf TypeOf parentRow_ Is MUFUIDBERView.MUFUIDBERRowView Then
          v_ = New MUFUIDBERView(CType(parentRow_, MUFUIDBERView.MUFUIDBERRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow Then
          v_ = New MUFUIDBERView(CType(parentRow_, MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow), parentRelation_)
        Else
          v_ = MyBase.CreateView(parentRelation_, parentRow_)
        End If
        Return v_
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is bound to this table and passed through InitRow, and InitRow's result is
        ' returned.
        Return InitRow(New MUFUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(MUFUIDBERRow)
        End Get
      End Property

      Public Class MUFUIDBERRow
        Inherits BaseTypes.PW.ADRS.MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow

        Public Sub New(ByVal table_ As MUFUIDBERTable)
          MyBase.new(table_)
        End Sub

      End Class

    End Class  '_MUFUIDBERTable

    Public Class MUFUIDBERRowView
      Inherits BaseTypes.PW.ADRS.MUFUIDBERView.MUFUIDBERRowView

      Public Sub New(ByVal container_ As MUFUIDBERView, ByVal innerRow_ As MUFUIDBERTable.MUFUIDBERRow)
        MyBase.new(container_, innerRow_)
      End Sub

    End Class
  End Class
End Namespace  '_PW.ADRS
