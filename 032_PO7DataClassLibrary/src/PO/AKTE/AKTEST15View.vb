' Specialises the AKTEST15 view, table, row and row-view base types so that factory calls return
' the derived classes here. The table's CreateChildTables creates two children. One is the derived
' AKTEST15ST01Table from this namespace, so that child also uses its overridden factories. The
' other is a base-type table. CreateView picks a view constructor from the parent row's runtime
' type, and the view wraps each AKTEST15Row in an AKTEST15RowView.
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.AKTE


  ''' <summary>
  ''' A view built from a table alone or from a parent row and the relation linking it.
  ''' </summary>
  Public Class [AKTEST15View]
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15View


#Region "Constructors"

    Public Sub New(ByVal mt As AKTEST15Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors accept an AKTE row view or row, or an AKTEST15 row view or
    ''' row. Each passes parent and relation straight to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST15RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST15Table.AKTEST15Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub


#End Region ' Constructors

#Region "Overrides"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' CType raises InvalidCastException unless innerRow is an AKTEST15Row, so rows from any other
    ''' table cannot be wrapped here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST15RowView(Me, CType(innerRow, AKTEST15Table.AKTEST15Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST15RowView)
      End Get
    End Property

#End Region ' Overrides

#Region "ModelAKTE15Table"

    Public Class [AKTEST15Table]
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15View.AKTEST15Table

#Region "Constructors"

      ''' <summary>
      ''' Protected, so only this class and subclasses can call it; Clone obtains its instance here.
      ''' </summary>
      Protected Sub New()
      End Sub


      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#Region "Overrides"

      ''' <summary>
      ''' Handing InitClone an AKTEST15Table keeps the copy on this derived type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST15Table())
      End Function


      ''' <summary>
      ''' ST01 is created first, and as the derived AKTEST15ST01View.AKTEST15ST01Table, whose
      ''' constructor requires an AKTEST15Table parent. PTCLASSSYSTEM follows, taken from the base
      ''' types; both receive this table as their constructor argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim st01Table As New AKTEST15ST01View.AKTEST15ST01Table(Me)
        Dim ptClassSystemTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15View.PTCLASSSYSTEMTable(Me)

      End Sub

      ''' <summary>
      ''' Branches are tried in order and the first match returns. A parentRow of type
      ''' AKTEView.AKTETable.AKTERow reaches the third branch. Nothing gives a view over this table
      ''' with parentRelation unused, and other types fall through to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST15View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST15View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST15View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15RowView Then
          Return New AKTEST15View(CType(parentRow, AKTEST15RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15Table.AKTEST15Row Then
          Return New AKTEST15View(CType(parentRow, AKTEST15Table.AKTEST15Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates an AKTEST15Row owned by this table and returns the value of InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST15Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST15Row)
        End Get
      End Property

#End Region ' Overrides

#Region "ModelAKTEST15Row"


      Public Class [AKTEST15Row]
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15View.AKTEST15Table.AKTEST15Row


#Region "Constructors"

        Public Sub New(ByVal table As AKTEST15Table)
          MyBase.New(table)
        End Sub

#End Region ' Constructors
      End Class ' AKTEST15Row

#End Region ' ModelAKTEST15Row

    End Class ' AKTEST15Table

#End Region ' ModelAKTE15Table

#Region "AKTEST15RowView"

    ''' <summary>
    ''' Holds one AKTEST15Row for its AKTEST15View and is made by that view's NewRow.
    ''' AKTEST15ST01View accepts it as a parent row.
    ''' </summary>
    Public Class AKTEST15RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15View.AKTEST15RowView


#Region "Constructors"

      Public Sub New(ByVal container As AKTEST15View, ByVal innerRow As AKTEST15Table.AKTEST15Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' Constructors

    End Class ' AKTEST15RowView

#End Region ' AKTEST15RowView

  End Class ' AKTEST15View

End Namespace
