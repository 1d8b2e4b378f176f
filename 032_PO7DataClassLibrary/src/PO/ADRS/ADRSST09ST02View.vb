' Subclasses the ADRSST09ST02 base types from PO7DataClassLibrary.BaseTypes, for a second table
' beneath an ADRSST09Table alongside ADRSST09ST01, with a VGARTANSPGRP child table. Rows of the
' table are ADRSST09ST02Row objects, and the view exposes them wrapped as ADRSST09ST02RowView. The
' table's CreateView picks the view constructor from the parent row's runtime type. It hands any
' type it does not list to the base implementation.
Namespace PO.ADRS

Public Class ADRSST09ST02View : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST02View


  ''' <summary>
  ''' Builds a view on the table alone, without a parent row or relation.
  ''' </summary>
  Public Sub New(ByVal mt As ADRSST09ST02Table)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' The parent-row overloads accept an ADRSST09 row view or row, or an ADRSST09ST02 one, and pass
  ''' the relation to the base unchanged.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09ST02View.ADRSST09ST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property


  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' Called with inner table rows. An inner row that is not an ADRSST09ST02Row makes CType throw
    ' InvalidCastException.
    Return New ADRSST09ST02RowView(Me, CType(innerRow, ADRSST09ST02Table.ADRSST09ST02Row))
  End Function


  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Must stay the row view class built in NewRow just above.
      Return GetType(ADRSST09ST02RowView)
    End Get
  End Property

#Region "ADRSST09ST02Table"

  Public Class ADRSST09ST02Table : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST02View.ADRSST09ST02Table

    ''' <summary>
    ''' Kept protected: Clone needs an instance without a parent, and outside callers must supply an
    ''' ADRSST09Table.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As ADRSST09View.ADRSST09Table)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The parentless instance goes to InitClone, and the clone returned is InitClone's result.
      Return InitClone(New ADRSST09ST02Table)
    End Function

    Protected Overrides Sub CreateChildTables()
      ' This override creates a single child, the VGARTANSPGRP table, and passes Me as its parent
      ' table.
      Dim dummy0 As New PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST02View.VGARTANSPGRPTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' With parentRow Nothing the view covers the table and parentRelation is dropped. An
      ' ADRSST09ST02Row parent, for instance, fails three tests, matches the fourth, and yields a
      ' view under that row.
      If parentRow Is Nothing Then
        Return New ADRSST09ST02View(Me)
      ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09RowView Then
        Return New ADRSST09ST02View(DirectCast(parentRow, ADRSST09View.ADRSST09RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09Table.ADRSST09Row Then
        Return New ADRSST09ST02View(DirectCast(parentRow, ADRSST09View.ADRSST09Table.ADRSST09Row), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09ST02View.ADRSST09ST02RowView Then
        Return New ADRSST09ST02View(DirectCast(parentRow, ADRSST09ST02View.ADRSST09ST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row Then
        Return New ADRSST09ST02View(DirectCast(parentRow, ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function


    ''' <summary>
    ''' Creates a new row in this table.
    ''' </summary>
    ''' <returns>A new row in memory.</returns>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' InitRow receives a row that was given this table at construction.
      Return InitRow(New ADRSST09ST02Row(Me))
    End Function


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ADRSST09ST02Row)
      End Get
    End Property

#Region "ADRSST09ST02Row"

    Public Class ADRSST09ST02Row : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row

      Public Sub New(ByVal table As ADRSST09ST02Table)
        ' Requires an ADRSST09ST02Table owner, so this row class is tied to that table type.
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

#End Region


#Region "ADRSST09ST02RowView"

  Public Class ADRSST09ST02RowView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST02View.ADRSST09ST02RowView

    Public Sub New(ByVal container As ADRSST09ST02View, ByVal innerRow As ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
