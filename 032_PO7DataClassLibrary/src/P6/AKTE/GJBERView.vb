Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Computed
Imports PatConstants.PatConsts
Imports PatConstants

Namespace P6.AKTE
  ''' <USING>
  ''' Imports PO7DataClassLibrary.P6.AKTE
  ''' </USING>
  ''' <CONTAINSVIEWS>GJBERView</CONTAINSVIEWS>
  ''' <CONTAINEDINVIEWS>BASEAKTEView;AKTEView</CONTAINEDINVIEWS>
  Public Class GJBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView

#Region "constructors"

    ''' <summary>
    ''' Gives the GJBER view, its table, its row and its row view concrete classes over the matching
    ''' types in PO7DataClassLibrary.BaseTypes.P6.AKTE, with no extra columns or behaviour. Views
    ''' come from GJBERTable.CreateView, either over the whole table or nested beneath an AKTE or
    ''' GJBER parent row. Rows come from GJBERTable.NewRow as GJBERRow objects. GJBERView.NewRow
    ''' then pairs each GJBERRow with a GJBERRowView, which is why the two RowType properties report
    ''' those two classes.
    ''' </summary>
    Public Sub New(ByVal mt As GJBERTable)
      ' This is a widening cast to the base table type; it selects the base overload and cannot
      ' fail.
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERTable))
    End Sub

    ''' <summary>
    ''' Nests the view under an AKTE row view, and relation is forwarded to the base constructor as
    ''' given.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTERowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow), relation)
    End Sub

    Public Sub New(ByVal parentRow As GJBERView.GJBERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As GJBERView.GJBERTable.GJBERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERTable.GJBERRow), relation)
    End Sub
#End Region

    ''' <summary>
    ''' Reports True unconditionally and replaces the base class's answer.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Each table row gets its own GJBERRowView owned by this view. A row that is not a GJBERRow
    ''' makes the narrowing CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New GJBERRowView(Me, CType(innerRow, GJBERTable.GJBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(GJBERRowView)
      End Get
    End Property

    Public Class GJBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERTable

#Region "constructors"
      ''' <USING>
      ''' Dim _GJBERTable As New GJBERView.GJBERTable
      ''' </USING>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable))
      End Sub
#End Region

      ''' <summary>
      ''' The clone starts from an empty GJBERTable built with the protected constructor and is
      ''' passed to InitClone, whose result is returned.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GJBERTable)
      End Function

      ''' <summary>
      ''' Dispatches on the runtime type of parentRow, testing AKTE row view, AKTE row, GJBER row
      ''' view and GJBER row in that order. An AKTERow parent, say, builds a GJBERView under it
      ''' through parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New GJBERView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New GJBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New GJBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is GJBERView.GJBERRowView Then
          Return New GJBERView(CType(parentRow, GJBERView.GJBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GJBERView.GJBERTable.GJBERRow Then
          Return New GJBERView(CType(parentRow, GJBERView.GJBERTable.GJBERRow), parentRelation)
        Else
          ' Any other parent type derived from ModelRowBase goes to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GJBERRow(Me))
      End Function

      ''' <summary>
      ''' Matches the type that NewRow above constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GJBERRow)
        End Get
      End Property

      Public Class GJBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERTable.GJBERRow

#Region "constructor"
        Public Sub New(ByVal table As GJBERView.GJBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class

    End Class

    Public Class GJBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView.GJBERRowView

#Region "constructors"

      ''' <summary>
      ''' The row view ties one GJBERRow to the GJBERView that contains it; the container is upcast
      ''' only to pick the base constructor.
      ''' </summary>
      Public Sub New(ByVal container As GJBERView, ByVal innerRow As GJBERView.GJBERTable.GJBERRow)
        MyBase.New(CType(container, PO7DataClassLibrary.BaseTypes.P6.AKTE.GJBERView), innerRow)
      End Sub

#End Region

    End Class


  End Class

End Namespace
