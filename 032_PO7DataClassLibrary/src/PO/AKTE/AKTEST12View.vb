' Specialises the AKTEST12 view, table, row and row-view base types so that the framework's
' factory methods return the derived classes declared here. The table builds rows through NewRow
' and InitRow. Its CreateView picks a view constructor from the runtime type of the parent row.
' The view wraps each table row in an AKTEST12RowView through its own NewRow. Both table and view
' report in RowType the class their NewRow actually builds, so the two must change together.
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.AKTE

  ''' <summary>
  ''' A view built either from a table alone or from a parent row plus the relation that links it to
  ''' that parent.
  ''' </summary>
  Public Class [AKTEST12View]
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST12View


#Region "Constructors"


    Public Sub New(ByVal mt As AKTEST12Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parent type they accept: an AKTE row
    ''' view, an AKTE row, an AKTEST12 row view or an AKTEST12 row. CreateView chooses among them by
    ''' type test.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST12RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST12Table.AKTEST12Row, ByVal relation As ModelRelation)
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
    ''' The CType cast throws InvalidCastException unless innerRow is an AKTEST12Row, so only rows
    ''' of an AKTEST12Table may reach here; Nothing passes the cast unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST12RowView(Me, CType(innerRow, AKTEST12Table.AKTEST12Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST12RowView)
      End Get
    End Property

#End Region ' Overrides

#Region "ModelAKTEST12Table"

    Public Class [AKTEST12Table]
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST12View.AKTEST12Table

#Region "Constructors"

      ''' <summary>
      ''' Protected, so only this class and subclasses can call it; Clone uses it to get a bare
      ''' instance for InitClone.
      ''' </summary>
      Protected Sub New()
      End Sub


      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#Region "Overrides"

      ''' <summary>
      ''' Handing InitClone an AKTEST12Table keeps the overridden factories on the clone instead of
      ''' base-type behaviour.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST12Table())
      End Function

      ''' <summary>
      ''' Creates the single TXTID child table, with this table passed as its constructor argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim txtIdTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST12View.TXTIDTable(Me)
      End Sub


      ''' <summary>
      ''' Branches run top to bottom and the first match wins. For example, a parentRow of type
      ''' AKTEView.AKTERowView fails the Nothing test, matches the second branch and gets a view
      ''' bound to it and parentRelation. With no parent row the relation is ignored, and any other
      ''' row type goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST12View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST12View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST12View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12RowView Then
          Return New AKTEST12View(CType(parentRow, AKTEST12RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST12Table.AKTEST12Row Then
          Return New AKTEST12View(CType(parentRow, AKTEST12Table.AKTEST12Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST12Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST12Row)
        End Get
      End Property

#End Region ' Overrides

#Region "ModelAKTEST12Row"


      Public Class [AKTEST12Row]
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST12View.AKTEST12Table.AKTEST12Row



#Region "Constructors"

        Public Sub New(ByVal table As AKTEST12Table)
          MyBase.New(table)
        End Sub

#End Region ' Constructors

      End Class ' AKTEST12Row

#End Region ' AKTEST12Row

    End Class ' AKTEST12Table

#End Region ' AKTEST12Table

#Region "AKTEST12RowView"

    ''' <summary>
    ''' Pairs the owning AKTEST12View with one AKTEST12Row; the view's NewRow is where these are
    ''' made.
    ''' </summary>
    Public Class AKTEST12RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST12View.AKTEST12RowView


#Region "Constructors"

      Public Sub New(ByVal container As AKTEST12View, ByVal innerRow As AKTEST12Table.AKTEST12Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' Constructors

    End Class ' AKTEST12RowView

#End Region ' AKTEST12RowView

  End Class ' AKTEST12View

End Namespace
