' Binds the FEGRU view, table, row and row-view types to their generated bases while handing out
' the subclasses from this namespace. The constructors only cast their arguments to the base types
' and forward them. The table's CreateView turns a parent row into a view by matching its runtime
' type. The view's NewRow wraps each FEGRURow in a FEGRURowView, and the RowType properties report
' those same classes.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TAXA

  Public Class FEGRUView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView

    ''' <summary>
    ''' This is a table-wide view with no relation; CreateView takes this path when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRUTable))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Lets a FEGRURowView act as parent, so FEGRU views can nest under rows of their own kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRURowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRUTable.FEGRURow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Generated Style Code, do not change"


    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Casts innerRow to FEGRURow before wrapping it, so a row from another table type makes
      ' CType throw InvalidCastException.
      Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

    Public Class FEGRUTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRUTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(parentTable As PO7DataClassLibrary.P6.TAXA.TAXAView.TAXATable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable))
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The protected constructor supplies an empty FEGRUTable for InitClone, so the clone is of
        ' this subclass and not of the base table type.
        Return InitClone(New FEGRUTable())
      End Function

      ''' <summary>
      ''' The tests run in order and the first match wins. For example, a TAXARow parent picks the
      ''' TAXARow overload with parentRelation, and Nothing picks the table-wide constructor.
      ''' Unmatched types fall back to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FEGRUView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New FEGRUView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New FEGRUView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is FEGRUView.FEGRURowView Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
        End If
        If TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' InitRow receives a FEGRURow created here; keep RowType below pointing at the same class.
        Return InitRow(New FEGRURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

      Public Class FEGRURow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRUTable.FEGRURow

        Public Sub New(table As FEGRUTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class

    Public Class FEGRURowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FEGRUView.FEGRURowView

      Public Sub New(container As FEGRUView, innerRow As FEGRUView.FEGRUTable.FEGRURow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
