' Gives the KRESEKTIONBER data its concrete view, table, row and row-view types on top of the
' generated base classes. The table creates rows through NewRow and views through CreateView. Each
' view wraps the table's rows in KRESEKTIONBERRowView objects through its own NewRow override. A
' view is either rooted on the whole table or placed under a parent row from P5ADRS or from
' KRESEKTIONBER itself, together with the relation linking them.
Imports ObroFen.Data
Imports PatConstants
Imports StringHlp
Imports Lib04

Namespace PW.ADRS
  Public Class KRESEKTIONBERView
    Inherits BaseTypes.PW.ADRS.KRESEKTIONBERView

    Public Sub New(ByVal mt_ As KRESEKTIONBERTable)
      MyBase.new(mt_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    ''' <summary>
    ''' A parent row of this same type lets a KRESEKTIONBER view sit under another KRESEKTIONBER row
    ''' through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow_ As KRESEKTIONBERView.KRESEKTIONBERRowView, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Sub New(ByVal parentRow_ As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow, ByVal relation_ As ModelRelation)
      MyBase.New(parentRow_, relation_)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException if the inner row is not a KRESEKTIONBERRow, and a
    ''' Nothing inner row passes through the cast as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New KRESEKTIONBERRowView(Me, CType(innerRow, KRESEKTIONBERTable.KRESEKTIONBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(KRESEKTIONBERRowView)
      End Get
    End Property

    Public Class KRESEKTIONBERTable
      Inherits BaseTypes.PW.ADRS.KRESEKTIONBERView.KRESEKTIONBERTable

      ''' <summary>
      ''' Protected and empty, so Clone can create a table without passing a parent table.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable_ As P5ADRSView.P5ADRSTable)
        MyBase.New(parentTable_)
      End Sub

      ''' <summary>
      ''' Only the Expressions and ExtendedProperties reach the new table, and this method copies no
      ''' rows.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Dim res As ModelTable
        res = New KRESEKTIONBERTable

        Me.Expressions.CopyTo(res.Expressions)
        Me.ExtendedProperties.CopyTo(CType(res, ModelRowContainer).ExtendedProperties)

        Return res
      End Function

      Public Overrides Function CreateView(ByVal parentRelation_ As ModelRelation, ByVal parentRow_ As ModelRowBase) As ModelView
        Dim v_ As ModelView
        ' The tests run top to bottom and the first match wins. For example, a P5ADRSRowView
        ' parent fails the Nothing test, matches the next branch and yields a view under that row
        ' and relation. Any row type not listed here goes to the base implementation.
        If parentRow_ Is Nothing Then
          v_ = New KRESEKTIONBERView(Me)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSRowView Then
          v_ = New KRESEKTIONBERView(CType(parentRow_, P5ADRSView.P5ADRSRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          v_ = New KRESEKTIONBERView(CType(parentRow_, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation_)
        ElseIf TypeOf parentRow_ Is KRESEKTIONBERView.KRESEKTIONBERRowView Then
          v_ = New KRESEKTIONBERView(CType(parentRow_, KRESEKTIONBERView.KRESEKTIONBERRowView), parentRelation_)
        ElseIf TypeOf parentRow_ Is KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow Then
          v_ = New KRESEKTIONBERView(CType(parentRow_, KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow), parentRelation_)
        Else
          v_ = MyBase.CreateView(parentRelation_, parentRow_)
        End If
        Return v_
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New KRESEKTIONBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(KRESEKTIONBERRow)
        End Get
      End Property

      Public Class KRESEKTIONBERRow
        Inherits BaseTypes.PW.ADRS.KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow

        Public Sub New(ByVal table_ As KRESEKTIONBERTable)
          MyBase.new(table_)
        End Sub

      End Class

    End Class  '_KRESEKTIONBERTable

    Public Class KRESEKTIONBERRowView
      Inherits BaseTypes.PW.ADRS.KRESEKTIONBERView.KRESEKTIONBERRowView

      Public Sub New(ByVal container_ As KRESEKTIONBERView, ByVal innerRow_ As KRESEKTIONBERTable.KRESEKTIONBERRow)
        MyBase.new(container_, innerRow_)
      End Sub

    End Class
  End Class
End Namespace  '_PW.ADRS
