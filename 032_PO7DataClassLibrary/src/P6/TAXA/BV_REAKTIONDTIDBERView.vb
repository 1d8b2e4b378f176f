' Specializes the generated base view, table, row and row-view types for BV_REAKTIONDTIDBER so
' that the objects made through these overrides are the subclasses from this namespace. Each
' constructor casts its arguments to the matching base types and forwards them. The table's
' CreateView picks a view constructor from the runtime type of the parent row. The view's NewRow
' wraps each table row in a BV_REAKTIONDTIDBERRowView, and the RowType properties name the same
' classes those factories create.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TAXA

  Public Class BV_REAKTIONDTIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView

    ''' <summary>
    ''' CreateView uses this when there is no parent row, giving a view over the whole table rather
    ''' than one filtered by a relation.
    ''' </summary>
    Public Sub New(ByVal mt As BV_REAKTIONDTIDBERTable)
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Accepts a row view of this same type as parent, so a view of this kind can sit under one of
    ''' its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Generated Style Code, do not change"


    ''' <summary>
    ''' The base view calls this to wrap each inner row. CType throws InvalidCastException when
    ''' innerRow is not a BV_REAKTIONDTIDBERRow, and RowType must keep naming the class built here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_REAKTIONDTIDBERRowView(Me, CType(innerRow, BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_REAKTIONDTIDBERRowView)
      End Get
    End Property

    Public Class BV_REAKTIONDTIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(parentTable As PO7DataClassLibrary.P6.TAXA.TAXAView.TAXATable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable))
      End Sub

      ''' <summary>
      ''' Builds a blank instance through the protected constructor and passes it to the base
      ''' InitClone, so the copy starts from this derived type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_REAKTIONDTIDBERTable())
      End Function

      ''' <summary>
      ''' Both child tables are built with Me as their argument. The locals are not read afterwards,
      ''' so any link to this table comes from those constructors.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim dummy1 = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.REAKTIONDTIDBERTable(Me)
        Dim dummy2 = New PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.REAKTIONUIDIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' The checks run in order and the first match wins. For example, Nothing gives a table-wide
      ''' view, and a TAXARowView or TAXARow gives a view scoped through parentRelation. A row or
      ''' row view of this type nests the view under it, and any other type goes to the base
      ''' CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_REAKTIONDTIDBERView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New BV_REAKTIONDTIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New BV_REAKTIONDTIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is BV_REAKTIONDTIDBERRowView Then
          Return New BV_REAKTIONDTIDBERView(CType(parentRow, BV_REAKTIONDTIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow Then
          Return New BV_REAKTIONDTIDBERView(CType(parentRow, BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Wraps a new derived row in InitRow; RowType below must name the same class.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_REAKTIONDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_REAKTIONDTIDBERRow)
        End Get
      End Property

      Public Class BV_REAKTIONDTIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow

        Public Sub New(table As BV_REAKTIONDTIDBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class

    Public Class BV_REAKTIONDTIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERRowView

      Public Sub New(container As BV_REAKTIONDTIDBERView, innerRow As BV_REAKTIONDTIDBERView.BV_REAKTIONDTIDBERTable.BV_REAKTIONDTIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
