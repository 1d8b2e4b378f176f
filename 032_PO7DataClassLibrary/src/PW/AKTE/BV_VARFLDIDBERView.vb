' Builds a typed view over the BV_VARFLDIDBER table, with nested table, row and row view classes
' layered on base types of the same name. The table's CreateView selects one of the view's five
' constructors from the parent row's runtime type. The view turns each inner BV_VARFLDIDBERRow
' into a BV_VARFLDIDBERRowView through NewRow. Only one child table is created, and it receives
' this table during CreateChildTables.
Imports ObroFen.Data
Imports PO7ETWLogging
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

  Partial Public Class BV_VARFLDIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_VARFLDIDBERView

#Region "Constructors ..."
    ''' <summary>
    ''' Creates a view over the whole table with no parent row, which is the path CreateView takes
    ''' for Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These four overloads line up one-to-one with the typed branches of CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI compatibility"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' A row of any other type makes DirectCast throw InvalidCastException.
      Return New BV_VARFLDIDBERRowView(Me, DirectCast(innerRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Kept equal to the type NewRow constructs.
        Return GetType(BV_VARFLDIDBERRowView)
      End Get
    End Property

#End Region


#Region "Table"
    Public Class BV_VARFLDIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_VARFLDIDBERView.BV_VARFLDIDBERTable

#Region "Constructor"

      ''' <summary>
      ''' Protected so that Clone can create a table with no parent P5AKTETable.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ModelTable
        ' Produces a parentless table and copies only the Expressions and ExtendedProperties
        ' collections into it.
        Dim table As ModelTable = New BV_VARFLDIDBERTable()
        Expressions.CopyTo(table.Expressions)
        ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function

#Region "Create ChildTables"
      Protected Overrides Sub CreateChildTables()
        Dim v As VARFLDIDBERTable

        ' The single child table is built with this table as its argument, which is how it is tied
        ' to the parent; the local is not read afterwards.
        v = New VARFLDIDBERTable(Me)

      End Sub

#End Region

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Branches are tried in order, and a BV_VARFLDIDBERRow parent, for example, reaches the
        ' last one with its relation. Unrecognised parent types are passed to the base
        ' implementation.
        If parentRow Is Nothing Then
          Return New BV_VARFLDIDBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView Then
          Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
          Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Runs the new row through InitRow before returning it, so the base table can prepare it
        ' first.
        Return InitRow(New BV_VARFLDIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Matches the row class created in NewRow.
          Return GetType(BV_VARFLDIDBERRow)
        End Get
      End Property

#Region "Rows"
      Public Class BV_VARFLDIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
        Public Sub New(ByVal table As BV_VARFLDIDBERView.BV_VARFLDIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
#End Region

#Region "RowView"
    Public Class BV_VARFLDIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_VARFLDIDBERView.BV_VARFLDIDBERRowView

      Public Sub New(ByVal container As BV_VARFLDIDBERView, ByVal innerRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
