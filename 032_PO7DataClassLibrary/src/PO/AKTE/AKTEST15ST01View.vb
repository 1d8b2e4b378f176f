' Specialises the AKTEST15ST01 view, table, row and row-view base types. Unlike its siblings, this
' type's parent level is AKTEST15 rather than AKTE: its table is constructed under an
' AKTEST15Table. Its view constructors accept AKTEST15 row views and rows as parents. The table's
' CreateView chooses a constructor from the parent row's runtime type. Its NewRow goes through
' InitRow. The view wraps each table row in an AKTEST15ST01RowView. No CreateChildTables override
' is declared, so the inherited one applies.
Imports System
Imports System.Windows.Forms
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.AKTE


  ''' <summary>
  ''' A view created over a table alone or under a parent row with the relation that connects them.
  ''' </summary>
  Public Class [AKTEST15ST01View]
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15ST01View


#Region "Constructors"

    Public Sub New(ByVal mt As AKTEST15ST01Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors accept an AKTEST15 row view, an AKTEST15 row, an
    ''' AKTEST15ST01 row view or an AKTEST15ST01 row. CreateView matches on these same four types.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST15View.AKTEST15RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST15View.AKTEST15Table.AKTEST15Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST15ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST15ST01Table.AKTEST15ST01Row, ByVal relation As ModelRelation)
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
    ''' Only AKTEST15ST01Row instances survive the CType cast; other row classes raise
    ''' InvalidCastException before the row view exists.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST15ST01RowView(Me, CType(innerRow, AKTEST15ST01Table.AKTEST15ST01Row))
    End Function

    ''' <summary>
    ''' Names the row-view class that NewRow above builds, so the two must agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST15ST01RowView)
      End Get
    End Property
#End Region ' Overrides

#Region "ModelAKTEST15ST01Table"

    Public Class [AKTEST15ST01Table]
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15ST01View.AKTEST15ST01Table

#Region "Constructors"

      ''' <summary>
      ''' Protected parameterless constructor; Clone uses it to get an instance for InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent must be an AKTEST15Table, which is how AKTEST15Table.CreateChildTables builds
      ''' this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST15View.AKTEST15Table)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#Region "Overrides"

      ''' <summary>
      ''' Giving InitClone an AKTEST15ST01Table keeps the derived overrides on the copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST15ST01Table())
      End Function

      ''' <summary>
      ''' Tests run top to bottom and stop at the first match. A parentRow of type
      ''' AKTEST15View.AKTEST15RowView fails the Nothing check and takes the second branch. Nothing
      ''' builds a table-wide view and ignores parentRelation, and unmatched types defer to the base
      ''' CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST15ST01View(Me)
        ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15RowView Then
          Return New AKTEST15ST01View(CType(parentRow, AKTEST15View.AKTEST15RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15Table.AKTEST15Row Then
          Return New AKTEST15ST01View(CType(parentRow, AKTEST15View.AKTEST15Table.AKTEST15Row), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15ST01RowView Then
          Return New AKTEST15ST01View(CType(parentRow, AKTEST15ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15ST01Table.AKTEST15ST01Row Then
          Return New AKTEST15ST01View(CType(parentRow, AKTEST15ST01Table.AKTEST15ST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Builds the derived row owned by this table and returns what InitRow yields.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST15ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST15ST01Row)
        End Get
      End Property

#End Region ' Overrides

#Region "ModelAKTEST15ST01Row"

      Public Class [AKTEST15ST01Row]
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15ST01View.AKTEST15ST01Table.AKTEST15ST01Row


#Region "Constructors"

        Public Sub New(ByVal table As AKTEST15ST01Table)
          MyBase.New(table)
        End Sub

#End Region ' Constructors

      End Class ' AKTEST15ST01Row

#End Region ' ModelAKTEST15ST01Row


    End Class ' AKTEST15ST01Table

#End Region ' ModelAKTEST15ST01Table

#Region "AKTEST15ST01RowView"

    ''' <summary>
    ''' Connects one AKTEST15ST01Row to its AKTEST15ST01View; created through the view's NewRow.
    ''' </summary>
    Public Class AKTEST15ST01RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST15ST01View.AKTEST15ST01RowView


#Region "Constructors"

      Public Sub New(ByVal container As AKTEST15ST01View, ByVal innerRow As AKTEST15ST01Table.AKTEST15ST01Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' Constructors

    End Class ' AKTEST15ST01RowView

#End Region ' AKTEST15ST01RowView

  End Class ' AKTEST15ST01View

End Namespace
