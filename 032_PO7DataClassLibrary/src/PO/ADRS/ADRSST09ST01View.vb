' Subclasses the ADRSST09ST01 base types from PO7DataClassLibrary.BaseTypes, for a table created
' beneath an ADRSST09Table that owns an ADRSIDANSPGRP child table. The view presents the table's
' rows through ADRSST09ST01RowView wrappers. It can span the table or sit under a parent row and
' relation. The table's CreateView maps the parent row's runtime type onto the matching view
' constructor.
Namespace PO.ADRS

Public Class ADRSST09ST01View : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST01View


  Public Sub New(ByVal mt As ADRSST09ST01Table)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' Parents may be an ADRSST09 row, as a row view or a raw row, or an ADRSST09ST01 row when the
  ''' table relates to itself. Each overload only forwards to the base constructor.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09ST01View.ADRSST09ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property


  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' The cast sets the precondition: innerRow must be an ADRSST09ST01Row or Nothing. Any other
    ' class makes CType throw InvalidCastException.
    Return New ADRSST09ST01RowView(Me, CType(innerRow, ADRSST09ST01Table.ADRSST09ST01Row))
  End Function


  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Names the class that NewRow above creates; change the two together.
      Return GetType(ADRSST09ST01RowView)
    End Get
  End Property

#Region "ADRSST09ST01Table"

  Public Class ADRSST09ST01Table : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST01View.ADRSST09ST01Table

    ''' <summary>
    ''' Protected and parameterless, so Clone can get an instance without a parent.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As ADRSST09View.ADRSST09Table)
      ' This is the public route to the table, and it must be created beneath an ADRSST09Table.
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The clone starts parentless; InitClone receives it and its result is returned.
      Return InitClone(New ADRSST09ST01Table)
    End Function

    Protected Overrides Sub CreateChildTables()
      ' The ADRSST09ST02 table builds a VGARTANSPGRP child instead; this table builds an
      ' ADRSIDANSPGRP child from the base library, with Me as parent.
      Dim dummy0 As New PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST01View.ADRSIDANSPGRPTable(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Example: a parentRow of type ADRSST09RowView skips the Nothing test and matches the first
      ' TypeOf. It is cast before the call, so the overload binds at compile time.
      If parentRow Is Nothing Then
        Return New ADRSST09ST01View(Me)
      ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09RowView Then
        Return New ADRSST09ST01View(DirectCast(parentRow, ADRSST09View.ADRSST09RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09View.ADRSST09Table.ADRSST09Row Then
        Return New ADRSST09ST01View(DirectCast(parentRow, ADRSST09View.ADRSST09Table.ADRSST09Row), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09ST01View.ADRSST09ST01RowView Then
        Return New ADRSST09ST01View(DirectCast(parentRow, ADRSST09ST01View.ADRSST09ST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row Then
        Return New ADRSST09ST01View(DirectCast(parentRow, ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function


    ''' <summary>
    ''' Creates a new row in this table.
    ''' </summary>
    ''' <returns>A new row in memory.</returns>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' The new row is constructed against Me, and callers get whatever InitRow returns.
      Return InitRow(New ADRSST09ST01Row(Me))
    End Function


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ADRSST09ST01Row)
      End Get
    End Property

#Region "ADRSST09ST01Row"

    Public Class ADRSST09ST01Row : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row

      ''' <summary>
      ''' Requires an ADRSST09ST01Table owner, which matches the call in NewRow.
      ''' </summary>
      Public Sub New(ByVal table As ADRSST09ST01Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

#End Region


#Region "ADRSST09ST01RowView"

  Public Class ADRSST09ST01RowView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09ST01View.ADRSST09ST01RowView

    Public Sub New(ByVal container As ADRSST09ST01View, ByVal innerRow As ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
