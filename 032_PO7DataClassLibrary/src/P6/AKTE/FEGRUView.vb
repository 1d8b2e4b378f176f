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
  ''' <CONTAINSVIEWS>FEGRUView</CONTAINSVIEWS>
  ''' <CONTAINEDINVIEWS>BASEAKTEView;AKTEView</CONTAINEDINVIEWS>
  Public Class FEGRUView
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView

#Region "constructors"

    ''' <summary>
    ''' Supplies concrete FEGRU view, table, row and row-view classes on top of the like-named
    ''' classes in PO7DataClassLibrary.BaseTypes.P6.AKTE, and adds no columns or logic of its own.
    ''' FEGRUTable.CreateView picks a FEGRUView constructor from the runtime type of the parent row.
    ''' FEGRUTable.NewRow creates FEGRURow objects, and the view's NewRow wraps each of them in a
    ''' FEGRURowView. Both RowType properties name exactly the classes these factories build. Every
    ''' constructor only upcasts its arguments to the base types and forwards them.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
      ' The widening CType cannot fail; it only names the base-class constructor overload being
      ' called.
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRUTable))
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTERowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow), relation)
    End Sub

    ''' <summary>
    ''' A FEGRU row may itself be the parent, so FEGRU views can nest beneath FEGRU rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRURowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRUTable.FEGRURow), relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The narrowing CType throws InvalidCastException when innerRow is not a FEGRURow, and it
    ''' passes Nothing through unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow above, which returns FEGRURowView instances.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

    Public Class FEGRUTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRUTable

#Region "constructors"
      ''' <USING>
      ''' Dim _FEGRUTable As New FEGRUView.FEGRUTable
      ''' </USING>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable))
      End Sub
#End Region

      ''' <summary>
      ''' InitClone receives an empty FEGRUTable made with the protected parameterless constructor,
      ''' so the object it is given has this derived type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUTable)
      End Function

      ''' <summary>
      ''' The first matching branch wins. For example, a FEGRURow parent fails the three earlier
      ''' tests and yields a FEGRUView under that row via parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Without a parent row the view spans this table alone, and parentRelation goes unused.
        If parentRow Is Nothing Then
          Return New FEGRUView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New FEGRUView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New FEGRUView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is FEGRUView.FEGRURowView Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
        ElseIf TypeOf (parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        Else
          ' Parent row types not listed above are left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' The row is bound to this table before InitRow handles it, and the result is whatever
      ''' InitRow returns.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

      Public Class FEGRURow
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRUTable.FEGRURow

#Region "constructor"
        Public Sub New(ByVal table As FEGRUView.FEGRUTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class

    End Class

    Public Class FEGRURowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView.FEGRURowView

#Region "constructors"

      Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
        MyBase.New(CType(container, PO7DataClassLibrary.BaseTypes.P6.AKTE.FEGRUView), innerRow)
      End Sub

#End Region

    End Class


  End Class

End Namespace
