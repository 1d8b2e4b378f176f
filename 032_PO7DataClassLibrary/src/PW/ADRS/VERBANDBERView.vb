' Provides concrete VERBANDBER view, table, row and row-view types derived from the generated base
' classes. The table is the factory: NewRow makes rows and CreateView makes views. Each view wraps
' underlying VERBANDBERRow objects in VERBANDBERRowView objects through its NewRow override. A
' view is built either over the table or below a parent row from P5ADRS or from VERBANDBER itself,
' using the relation between them.
Imports ObroFen.Data
Imports PatConstants
Imports StringHlp
Imports Lib04

Namespace PW.ADRS
  Public Class VERBANDBERView
    Inherits BaseTypes.PW.ADRS.VERBANDBERView

    Public Sub New(ByVal mt_ As VERBANDBERTable)
      MyBase.new(mt_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    ''' <summary>
    ''' Taking a VERBANDBER row view or row as parent lets a VERBANDBER view be nested under another
    ''' VERBANDBER row.
    ''' </summary>
    Public Sub New(ByVal parentRow_ As VERBANDBERView.VERBANDBERRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As VERBANDBERView.VERBANDBERTable.VERBANDBERRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The CType fails with InvalidCastException unless the inner row is a VERBANDBERRow, and
    ''' Nothing is passed through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New VERBANDBERRowView(Me, CType(innerRow, VERBANDBERTable.VERBANDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(VERBANDBERRowView)
      End Get
    End Property

    Public Class VERBANDBERTable
      Inherits BaseTypes.PW.ADRS.VERBANDBERView.VERBANDBERTable

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable_ As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable_)
      End Sub

      ''' <summary>
      ''' The copy has the same Expressions and ExtendedProperties, no rows from this method, and no
      ''' parent table, since it uses the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim res As ModelTable
        res = New VERBANDBERTable

        Me.Expressions.CopyTo(res.Expressions)
        Me.ExtendedProperties.CopyTo(CType(res, ModelRowContainer).ExtendedProperties)

        Return res
      End Function

      Public Overrides Function CreateView(ByVal parentRelation_ As ModelRelation, ByVal parentRow_ As ModelRowBase) As ModelView
        Dim v_ As ModelView
        ' Each test is tried in turn and the first that matches is used. For example, a
        ' P5ADRSRowView parent fails the Nothing check, hits the second branch and yields a
        ' VERBANDBER view under that row. Every other row type is passed to the base CreateView.
        If parentRow_ Is Nothing Then
          v_ = New VERBANDBERView(Me)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSRowView Then
          v_ = New VERBANDBERView(CType(parentRow_, P5ADRSView.P5ADRSRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          v_ = New VERBANDBERView(CType(parentRow_, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation_)
        ElseIf TypeOf parentRow_ Is VERBANDBERView.VERBANDBERRowView Then
          v_ = New VERBANDBERView(CType(parentRow_, VERBANDBERView.VERBANDBERRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is VERBANDBERView.VERBANDBERTable.VERBANDBERRow Then
          v_ = New VERBANDBERView(CType(parentRow_, VERBANDBERView.VERBANDBERTable.VERBANDBERRow), parentRelation_)
        Else
          v_ = MyBase.CreateView(parentRelation_, parentRow_)
        End If
        Return v_
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is bound to this table, then InitRow prepares it, and InitRow's result is
        ' returned.
        Return InitRow(New VERBANDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(VERBANDBERRow)
        End Get
      End Property

      Public Class VERBANDBERRow
        Inherits BaseTypes.PW.ADRS.VERBANDBERView.VERBANDBERTable.VERBANDBERRow

        Public Sub New(ByVal table_ As VERBANDBERTable)
          MyBase.new(table_)
        End Sub

      End Class

    End Class  '_VERBANDBERTable

    Public Class VERBANDBERRowView
      Inherits BaseTypes.PW.ADRS.VERBANDBERView.VERBANDBERRowView

      ''' <summary>
      ''' The container must be the view that owns this row view, and the inner row is the table row
      ''' it wraps.
      ''' </summary>
      Public Sub New(ByVal container_ As VERBANDBERView, ByVal innerRow_ As VERBANDBERTable.VERBANDBERRow)
        MyBase.new(container_, innerRow_)
      End Sub

    End Class
  End Class
End Namespace  '_PW.ADRS
