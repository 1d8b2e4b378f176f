' Declares the concrete UIDBEABER view, table, row and row-view classes over their generated base
' types. The table hands out rows through NewRow and views through CreateView. The view's NewRow
' wraps each underlying UIDBEABERRow in a UIDBEABERRowView tied to that view. A view covers the
' whole table, or sits under a parent row from P5ADRS or UIDBEABER with the relation that joins
' them.
Imports ObroFen.Data
Imports PatConstants
Imports StringHlp
Imports Lib04

Namespace PW.ADRS
  Public Class UIDBEABERView
    Inherits BaseTypes.PW.ADRS.UIDBEABERView

    ''' <summary>
    ''' This root form is the one CreateView picks when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt_ As UIDBEABERTable)
      MyBase.new(mt_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As UIDBEABERView.UIDBEABERRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As UIDBEABERView.UIDBEABERTable.UIDBEABERRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' A row of another type makes the CType throw InvalidCastException, and a Nothing row yields
    ''' Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New UIDBEABERRowView(Me, CType(innerRow, UIDBEABERTable.UIDBEABERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(UIDBEABERRowView)
      End Get
    End Property

    Public Class UIDBEABERTable
      Inherits BaseTypes.PW.ADRS.UIDBEABERView.UIDBEABERTable

      ''' <summary>
      ''' Kept protected with an empty body for Clone, which needs a table without a parent table.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable_ As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable_)
      End Sub

      ''' <summary>
      ''' Only Expressions and ExtendedProperties are copied into the new table, and no rows are
      ''' copied here.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim res As ModelTable
        res = New UIDBEABERTable

        Me.Expressions.CopyTo(res.Expressions)
        Me.ExtendedProperties.CopyTo(CType(res, ModelRowContainer).ExtendedProperties)

        Return res
      End Function

      Public Overrides Function CreateView(ByVal parentRelation_ As ModelRelation, ByVal parentRow_ As ModelRowBase) As ModelView
        Dim v_ As ModelView
        ' The first matching test decides the view. For example, a UIDBEABERRowView parent fails
        ' the Nothing and both P5ADRS checks, then gets a view nested under it through the
        ' relation. Any other row type falls back to the base implementation.
        If parentRow_ Is Nothing Then
          v_ = New UIDBEABERView(Me)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSRowView Then
          v_ = New UIDBEABERView(CType(parentRow_, P5ADRSView.P5ADRSRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          v_ = New UIDBEABERView(CType(parentRow_, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation_)
        ElseIf TypeOf parentRow_ Is UIDBEABERView.UIDBEABERRowView Then
          v_ = New UIDBEABERView(CType(parentRow_, UIDBEABERView.UIDBEABERRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is UIDBEABERView.UIDBEABERTable.UIDBEABERRow Then
          v_ = New UIDBEABERView(CType(parentRow_, UIDBEABERView.UIDBEABERTable.UIDBEABERRow), parentRelation_)
        Else
          v_ = MyBase.CreateView(parentRelation_, parentRow_)
        End If
        Return v_
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' InitRow receives the freshly bound row, and its result is what callers get.
        Return InitRow(New UIDBEABERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(UIDBEABERRow)
        End Get
      End Property

      Public Class UIDBEABERRow
        Inherits BaseTypes.PW.ADRS.UIDBEABERView.UIDBEABERTable.UIDBEABERRow

        Public Sub New(ByVal table_ As UIDBEABERTable)
          MyBase.new(table_)
        End Sub

      End Class

    End Class  '_UIDBEABERTable

    Public Class UIDBEABERRowView
      Inherits BaseTypes.PW.ADRS.UIDBEABERView.UIDBEABERRowView

      Public Sub New(ByVal container_ As UIDBEABERView, ByVal innerRow_ As UIDBEABERTable.UIDBEABERRow)
        MyBase.new(container_, innerRow_)
      End Sub

    End Class
  End Class
End Namespace  '_PW.ADRS
