' Adds a derived view, table, row and row-view class over the generated S01TEXTIDBER base types
' and routes construction through them. Option Strict On forbids implicit narrowing, so the casts
' from ModelRowBase to the typed rows must be written as explicit CType calls. The table's
' CreateView picks a view constructor by the parent row's runtime type, or the table-only
' constructor when the parent row is Nothing. Each view's NewRow wraps the table's inner rows in
' S01TEXTIDBERRowView objects. The table's Clone and NewRow give derived instances to the base
' InitClone and InitRow, and both RowType properties return the derived classes.
Option Compare Binary
Option Explicit On
Option Strict On

Namespace P6.IDSF

''' <summary>
''' The static generation strategy specifies the following:
''' 1) Extendable base class (abstract)
''' </summary>
Public Class S01TEXTIDBERView
  Inherits BaseTypes.P6.IDSF.S01TEXTIDBERView


#Region "Constructors"
  ''' <summary>
  ''' Used for a view without a parent row; the upcast binds the call to the base constructor that
  ''' takes the base table type.
  ''' </summary>
  Public Sub New(ByVal mt As S01TEXTIDBERTable)
    MyBase.New(CType(mt, BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERTable))
  End Sub

  ''' <summary>
  ''' An IDSF row view fits a base overload as it is, so no cast is needed.
  ''' </summary>
  Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' The explicit upcast selects the base overload for the base row-view type; it cannot fail for a
  ''' non-null argument.
  ''' </summary>
  Public Sub New(ByVal parentRow As S01TEXTIDBERView.S01TEXTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERRowView), relation)
  End Sub

  Public Sub New(ByVal parentRow As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow), relation)
  End Sub
#End Region

#Region "Properties"
  ''' <summary>
  ''' A constant True; the table, the parent row and the relation have no effect on it.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property
#End Region

  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' This narrowing cast throws InvalidCastException if the inner row is not an S01TEXTIDBERRow
    ' or a subclass; a Nothing row is passed on as Nothing.
    Return New S01TEXTIDBERRowView(Me, CType(innerRow, S01TEXTIDBERTable.S01TEXTIDBERRow))
  End Function

  ''' <summary>
  ''' This must name the class NewRow builds, or the reported type and the actual row views will
  ''' differ.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(S01TEXTIDBERRowView)
    End Get
  End Property

#Region "S01TEXTIDBERTable-Class"
  ''' <summary>
  ''' The static generation strategy specifies the following:
  ''' 1) Extendable base class
  ''' 2) Extendable view class
  ''' </summary>
  Public Class S01TEXTIDBERTable
    Inherits BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERTable

#Region "Constructors"
    ''' <summary>
    ''' Being protected, a table without a parent can only be made from this class or a subclass;
    ''' Clone uses it for a blank instance.
    ''' </summary>
    Protected Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Every publicly constructed table hangs under an IDSF parent table.
    ''' </summary>
    Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
      MyBase.New(parentTable)
    End Sub
#End Region

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The clone is an S01TEXTIDBERTable because the blank target is one; InitClone fills it.
      Return MyBase.InitClone(New S01TEXTIDBERTable)
    End Function

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' The first test that matches wins. A Nothing parent produces a view of this table alone,
      ' and parentRelation goes unused in that case.
      If parentRow Is Nothing Then
        Return New S01TEXTIDBERView(Me)
      ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
        Return New S01TEXTIDBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
      ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
        Return New S01TEXTIDBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
      ElseIf TypeOf parentRow Is S01TEXTIDBERView.S01TEXTIDBERRowView Then
        Return New S01TEXTIDBERView(CType(parentRow, S01TEXTIDBERView.S01TEXTIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow Then
        Return New S01TEXTIDBERView(CType(parentRow, S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow), parentRelation)
      End If
      ' Only a non-null parent row of an unlisted type reaches this line, and the base
      ' implementation decides what to return for it.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' The row is created with this table as owner and then passed through InitRow; its class
      ' must match RowType.
      Return MyBase.InitRow(New S01TEXTIDBERTable.S01TEXTIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow)
      End Get
    End Property

#Region "S01TEXTIDBERRow-Class"
    ''' <summary>
    ''' Adds only a constructor that requires the owning S01TEXTIDBERTable, which NewRow passes as
    ''' Me.
    ''' </summary>
    Public Class S01TEXTIDBERRow
      Inherits BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow


#Region "Constructors"
      Public Sub New(ByVal table As S01TEXTIDBERTable)
        MyBase.New(table)
      End Sub
#End Region

    End Class
#End Region
  End Class
#End Region

#Region "S01TEXTIDBERRowView-Class"
  Public Class S01TEXTIDBERRowView
    Inherits BaseTypes.P6.IDSF.S01TEXTIDBERView.S01TEXTIDBERRowView

#Region "Constructors"
    ''' <summary>
    ''' Binds an inner row to its containing view; the view's NewRow is the caller.
    ''' </summary>
    Public Sub New(ByVal container As S01TEXTIDBERView, ByVal innerRow As S01TEXTIDBERTable.S01TEXTIDBERRow)
      MyBase.New(container, innerRow)
    End Sub
#End Region

  End Class
#End Region

End Class

End Namespace
