' Builds a typed view over the BV_PRIOAZBER table, along with its nested table, row and row view
' types, each deriving from a matching base type. The table's CreateView chooses one of the view's
' five constructors from the runtime type of the parent row. The view's NewRow then wraps each
' inner BV_PRIOAZBERRow in a BV_PRIOAZBERRowView. New table rows come from the table's NewRow,
' which passes a fresh BV_PRIOAZBERRow through InitRow before returning it.
Imports ObroFen.Data
Imports PO7ETWLogging
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

  Partial Public Class BV_PRIOAZBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_PRIOAZBERView

#Region "Constructors ..."
    ''' <summary>
    ''' The view spans the given table without a parent row; CreateView uses this overload when it
    ''' receives Nothing as the parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_PRIOAZBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each of the four parent-row overloads matches one branch of CreateView, so a new parent type
    ''' needs both an overload here and a branch there.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow, ByVal relation As ModelRelation)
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
      ' DirectCast throws InvalidCastException when the inner row is not a BV_PRIOAZBERRow, so the
      ' view can only wrap rows made by this table type.
      Return New BV_PRIOAZBERView.BV_PRIOAZBERRowView(Me, DirectCast(innerRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Reports the same type that NewRow builds, so the two must change together.
        Return GetType(BV_PRIOAZBERView.BV_PRIOAZBERRowView)
      End Get
    End Property

#End Region


#Region "Table"
    Public Class BV_PRIOAZBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_PRIOAZBERView.BV_PRIOAZBERTable

#Region "Constructor"

      ''' <summary>
      ''' Protected, so only Clone and subclasses can build this table without a parent P5AKTETable.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ModelTable
        ' The clone starts from the parameterless constructor and so has no parent table; only the
        ' Expressions and ExtendedProperties collections are copied into it.
        Dim table As ModelTable = New BV_PRIOAZBERTable()
        Expressions.CopyTo(table.Expressions)
        ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function

#Region "Create ChildTables"
      Protected Overrides Sub CreateChildTables()
        Dim v As PRIOAZBERTable
        Dim pt As PRIODTBERTable
        Dim dt As PRIOLDBERTable

        ' Each of the three child tables receives this table in its constructor, so any link back
        ' to the parent is made there; the locals are gone once the method returns.
        v = New PRIOAZBERTable(Me)
        pt = New PRIODTBERTable(Me)
        dt = New PRIOLDBERTable(Me)

      End Sub

#End Region

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Checks run in this order: Nothing first, then the two P5AKTE parent types, then this
        ' view's own row view and row. For example, a P5AKTERowView parent lands in the second
        ' branch and keeps the given relation, while an unmatched type goes to the base
        ' implementation.
        If parentRow Is Nothing Then
          Return New BV_PRIOAZBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERRowView Then
          Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow Then
          Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row goes through InitRow before it is returned, so callers get a row already
        ' prepared by the base table.
        Return InitRow(New BV_PRIOAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_PRIOAZBERRow)
        End Get
      End Property

#Region "Rows"
      Public Class BV_PRIOAZBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow
        Public Sub New(ByVal table As BV_PRIOAZBERView.BV_PRIOAZBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
#End Region

#Region "RowView"
    Public Class BV_PRIOAZBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_PRIOAZBERView.BV_PRIOAZBERRowView

      Public Sub New(ByVal container As BV_PRIOAZBERView, ByVal innerRow As BV_PRIOAZBERTable.BV_PRIOAZBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
