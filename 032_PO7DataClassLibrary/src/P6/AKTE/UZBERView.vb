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
  ''' <CONTAINSVIEWS>UZBERView</CONTAINSVIEWS>
  ''' <CONTAINEDINVIEWS>BASEAKTEView;AKTEView</CONTAINEDINVIEWS>
  Public Class UZBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView

#Region "constructors"

    ''' <summary>
    ''' Turns the UZBER view, table, row and row-view types from
    ''' PO7DataClassLibrary.BaseTypes.P6.AKTE into concrete classes of this namespace without adding
    ''' members of substance. UZBERTable.CreateView chooses how to build a UZBERView from the parent
    ''' row it receives. UZBERTable.NewRow yields UZBERRow objects, and UZBERView.NewRow wraps each
    ''' of them in a UZBERRowView. The RowType overrides report exactly those classes, and
    ''' constructors only upcast and forward their arguments.
    ''' </summary>
    Public Sub New(ByVal mt As UZBERTable)
      ' The widening cast to the base table type cannot fail; it just picks the base overload.
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERTable))
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTERowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow), relation)
    End Sub

    ''' <summary>
    ''' UZBER rows can parent further UZBER views, so views of this kind can nest.
    ''' </summary>
    Public Sub New(ByVal parentRow As UZBERView.UZBERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As UZBERView.UZBERTable.UZBERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERTable.UZBERRow), relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Pairs a table row with a new UZBERRowView owned by this view; a non-UZBERRow argument makes
    ''' the narrowing CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New UZBERRowView(Me, CType(innerRow, UZBERTable.UZBERRow))
    End Function

    ''' <summary>
    ''' Must match the row-view type that NewRow above returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(UZBERRowView)
      End Get
    End Property

    Public Class UZBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERTable

#Region "constructors"
      ''' <USING>
      ''' Dim _UZBERTable As New UZBERView.UZBERTable
      ''' </USING>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable))
      End Sub
#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives an empty UZBERTable made with the protected constructor, and its
        ' result is returned as the clone.
        Return InitClone(New UZBERTable)
      End Function

      ''' <summary>
      ''' Checks run top to bottom and the first matching type wins; a UZBERRowView parent, for
      ''' example, reaches the third branch and gives a UZBERView nested through parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' With no parent row the view covers the table directly, and parentRelation is ignored.
          Return New UZBERView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New UZBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New UZBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is UZBERView.UZBERRowView Then
          Return New UZBERView(CType(parentRow, UZBERView.UZBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is UZBERView.UZBERTable.UZBERRow Then
          Return New UZBERView(CType(parentRow, UZBERView.UZBERTable.UZBERRow), parentRelation)
        Else
          ' Unrecognised parent row types are passed to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is bound to this table, then whatever InitRow returns is given back.
        Return InitRow(New UZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UZBERRow)
        End Get
      End Property

      Public Class UZBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERTable.UZBERRow

#Region "constructor"
        ''' <summary>
        ''' Hands the owning table to the base row constructor.
        ''' </summary>
        Public Sub New(ByVal table As UZBERView.UZBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class

    End Class

    Public Class UZBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView.UZBERRowView

#Region "constructors"

      ''' <summary>
      ''' Links one UZBERRow to the UZBERView holding it; the container upcast only selects the base
      ''' constructor.
      ''' </summary>
      Public Sub New(ByVal container As UZBERView, ByVal innerRow As UZBERView.UZBERTable.UZBERRow)
        MyBase.New(CType(container, PO7DataClassLibrary.BaseTypes.P6.AKTE.UZBERView), innerRow)
      End Sub

#End Region

    End Class


  End Class

End Namespace
