' Specialises the AKTEST14 view, table, row and row-view base types so that the framework's
' factories return the derived classes here. The table builds rows with NewRow and InitRow, and
' attaches one child table in CreateChildTables. In CreateView it chooses among the view
' constructors by the runtime type of the parent row. The view then wraps each AKTEST14Row in an
' AKTEST14RowView. Both RowType properties name the class their NewRow builds.
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.AKTE

  ''' <summary>
  ''' A view constructed from a table alone or from a parent row plus the relation linking the two.
  ''' </summary>
  Public Class [AKTEST14View]
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST14View


#Region "Constructors"


    Public Sub New(ByVal mt As AKTEST14Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These four constructors only forward a parent row and relation. They accept an AKTE row view
    ''' or row, or an AKTEST14 row view or row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST14RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST14Table.AKTEST14Row, ByVal relation As ModelRelation)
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
    ''' Casting with CType throws InvalidCastException for any row that is not an AKTEST14Row; a
    ''' Nothing row is passed through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST14RowView(Me, CType(innerRow, AKTEST14Table.AKTEST14Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST14RowView)
      End Get
    End Property

#End Region ' Overrides

#Region "ModelAKTEST14Table"

    Public Class [AKTEST14Table]
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST14View.AKTEST14Table

#Region "Constructors"

      ''' <summary>
      ''' Protected, so only this class hierarchy can create a table this way; Clone uses it.
      ''' </summary>
      Protected Sub New()
      End Sub


      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#Region "Overrides"

      ''' <summary>
      ''' InitClone receives an AKTEST14Table, so the clone keeps this class's overrides.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST14Table())
      End Function

      ''' <summary>
      ''' Creates the single C01TXTID child table, giving it this table as its constructor argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim c01TxtIdTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST14View.C01TXTIDTable(Me)

      End Sub


      ''' <summary>
      ''' First match wins. A parentRow of type AKTEST14RowView fails the Nothing, AKTE row view and
      ''' AKTE row tests and matches the fourth branch. Without a parent row the relation is
      ''' ignored. Other row types go to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST14View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST14View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST14View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST14RowView Then
          Return New AKTEST14View(CType(parentRow, AKTEST14RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST14Table.AKTEST14Row Then
          Return New AKTEST14View(CType(parentRow, AKTEST14Table.AKTEST14Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Creates an AKTEST14Row owned by this table and returns the result of InitRow on it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST14Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST14Row)
        End Get
      End Property

#End Region ' Overrides

#Region "ModelAKTEST14Row"


      Public Class [AKTEST14Row]
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST14View.AKTEST14Table.AKTEST14Row


#Region "Constructors"

        Public Sub New(ByVal table As AKTEST14Table)
          MyBase.New(table)
        End Sub

#End Region ' Constructors
      End Class ' AKTEST14Row

#End Region ' AKTEST14Row

    End Class ' AKTEST14Table

#End Region ' AKTEST14Table

#Region "AKTEST14RowView"

    ''' <summary>
    ''' Binds one AKTEST14Row to its owning AKTEST14View; produced by that view's NewRow.
    ''' </summary>
    Public Class AKTEST14RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST14View.AKTEST14RowView


#Region "Constructors"

      Public Sub New(ByVal container As AKTEST14View, ByVal innerRow As AKTEST14Table.AKTEST14Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' Constructors

    End Class ' AKTEST14RowView

#End Region ' AKTEST14RowView

  End Class ' AKTEST14View

End Namespace
