' Specialises the AKTEST13 view, table, row and row-view base types so that factory calls return
' the derived classes in this file. The table attaches eleven child tables in CreateChildTables
' and builds rows through NewRow and InitRow. Its CreateView selects a view constructor from the
' runtime type of the parent row, or builds a table-wide view when there is none. The view wraps
' each AKTEST13Row in an AKTEST13RowView. Table and view each report in RowType the class their
' NewRow produces.
Imports System
Imports System.Drawing
Imports PO7DataClassLibrary.BaseTypes.PO.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.AKTE

  ''' <summary>
  ''' A view created either over a table alone or under a parent row together with the linking
  ''' relation.
  ''' </summary>
  Public Class [AKTEST13View]
    Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View


#Region "Constructors"


    Public Sub New(ByVal mt As AKTEST13Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each parent-row constructor accepts one of four parent types, an AKTE row view or row or an
    ''' AKTEST13 row view or row, and forwards it with the relation unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST13RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST13Table.AKTEST13Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region ' Constructors

#Region "Overrides"


    ''' <summary>
    ''' Returns a constant, so it is the same for every instance whatever its parent.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' innerRow must be an AKTEST13Row; any other row class makes the CType cast throw
    ''' InvalidCastException before a row view is built.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST13RowView(Me, CType(innerRow, AKTEST13Table.AKTEST13Row))
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST13RowView)
      End Get
    End Property

#End Region ' Overrides

#Region "ModelAKTEST13Table"

    Public Class [AKTEST13Table]
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.AKTEST13Table

#Region "Constructors"

      ''' <summary>
      ''' Protected parameterless constructor, reached only from this class or subclasses; Clone
      ''' relies on it.
      ''' </summary>
      Protected Sub New()
      End Sub


      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region ' Constructors

#Region "Overrides"

      ''' <summary>
      ''' Passing a new AKTEST13Table to InitClone means the clone is again this derived type with
      ''' its overrides.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST13Table())
      End Function

      ''' <summary>
      ''' Child tables are created in a fixed order: ERFID, then ERFVIELZW1 to 5, then the matching
      ''' ERFVIELZW1 to 5 INFCPAR tables, eleven in all. Each one receives this table as its
      ''' constructor argument.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim erfIdTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFIDTable(Me)
        Dim erfVielZw1Table As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW1Table(Me)
        Dim erfVielZw2Table As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW2Table(Me)
        Dim erfVielZw3Table As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW3Table(Me)
        Dim erfVielZw4Table As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW4Table(Me)
        Dim erfVielZw5Table As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW5Table(Me)
        Dim erfVielZw1InfcParTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW1INFCPARTable(Me)
        Dim erfVielZw2InfcParTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW2INFCPARTable(Me)
        Dim erfVielZw3InfcParTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW3INFCPARTable(Me)
        Dim erfVielZw4InfcParTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW4INFCPARTable(Me)
        Dim erfVielZw5InfcParTable As New PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.ERFVIELZW5INFCPARTable(Me)
      End Sub


      ''' <summary>
      ''' The checks run in order and the first true one decides. A parentRow that is an
      ''' AKTEST13Table.AKTEST13Row fails the first four tests and reaches the last branch. Nothing
      ''' yields a view over this table with parentRelation unused, and unmatched row types fall
      ''' back to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST13View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST13View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST13View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST13RowView Then
          Return New AKTEST13View(CType(parentRow, AKTEST13RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST13Table.AKTEST13Row Then
          Return New AKTEST13View(CType(parentRow, AKTEST13Table.AKTEST13Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Builds the derived row with this table as owner and returns whatever InitRow gives back.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST13Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST13Row)
        End Get
      End Property

#End Region ' Overrides

#Region "ModelAKTEST13Row"


      Public Class [AKTEST13Row]
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.AKTEST13Table.AKTEST13Row



#Region "Constructors"

        Public Sub New(ByVal table As AKTEST13Table)
          MyBase.New(table)
        End Sub

#End Region ' Constructors

      End Class ' AKTEST13Row

#End Region ' AKTEST13Row

    End Class ' AKTEST13Table

#End Region ' AKTEST13Table

#Region "AKTEST13RowView"

    ''' <summary>
    ''' Row view tying one AKTEST13Row to its AKTEST13View; the view's NewRow is its creator.
    ''' </summary>
    Public Class AKTEST13RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.AKTEST13View.AKTEST13RowView


#Region "Constructors"

      Public Sub New(ByVal container As AKTEST13View, ByVal innerRow As AKTEST13Table.AKTEST13Row)
        MyBase.New(container, innerRow)
      End Sub

#End Region ' Constructors

    End Class ' AKTEST13RowView

#End Region ' AKTEST13RowView

  End Class ' AKTEST13View

End Namespace
