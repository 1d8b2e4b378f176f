' Defines the concrete view, table, row and row-view classes for FUNCTION on top of the BaseTypes
' layer. Their members only forward to base constructors or return concrete types. Views are built
' by FUNCTIONTable.CreateView, which tests the parent row's runtime type and calls the matching
' view constructor. A view's NewRow then wraps each FUNCTIONRow in a FUNCTIONRowView. Parents may
' be MBARST01ST01ST01 rows or FUNCTION rows, so FUNCTION views can nest under one another.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace PS.MBAR
  Partial Public Class FUNCTIONView
    Inherits BaseTypes.PS.MBAR.FUNCTIONView

#Region "Constructors"
    ''' <summary>
    ''' Creates a view over the whole table, with no parent row; CreateView calls this when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FUNCTIONTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' These parent-row constructors accept either a row view or a raw row, of the MBARST01ST01ST01
    ''' parent type or of FUNCTION itself, and pass the relation on unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FUNCTIONView.FUNCTIONRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FUNCTIONView.FUNCTIONTable.FUNCTIONRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Gui-Compatibility"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
#End Region

    ' declaration separator

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Casts the inner row to FUNCTIONRow. Any other row type raises InvalidCastException here,
      ' so this view depends on FUNCTIONTable.NewRow supplying its rows.
      Return New FUNCTIONRowView(Me, DirectCast(innerRow, FUNCTIONTable.FUNCTIONRow))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' The row-view type, as distinct from the table's row type FUNCTIONRow.
        Return GetType(FUNCTIONRowView)
      End Get
    End Property

    Public Class FUNCTIONTable
      Inherits BaseTypes.PS.MBAR.FUNCTIONView.FUNCTIONTable

      ''' <summary>
      ''' No parent table is set here. This constructor exists so Clone can create an empty instance
      ''' for InitClone.
      ''' </summary>
      Protected Sub New()
        ' Clone and _mb_NewRow operation.
      End Sub
      Public Sub New(ByVal parentTable As MBARST01ST01ST01View.MBARST01ST01ST01Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clones by passing a fresh, parentless FUNCTIONTable to InitClone.
        Return InitClone(New FUNCTIONTable())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent row yields a view built from this table only.
        If parentRow Is Nothing Then Return New FUNCTIONView(Me)
        Dim t As Type = parentRow.GetType()
        ' The first assignable type decides which constructor runs. Because IsAssignableFrom
        ' matches derived types too, subclasses of these row types take the same branches.
        ' Example: a raw FUNCTIONRow parent fails three tests and is taken by the fourth.
        If GetType(MBARST01ST01ST01View.MBARST01ST01ST01RowView).IsAssignableFrom(t) Then
          Return New FUNCTIONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView), parentRelation)
        End If
        If GetType(MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row).IsAssignableFrom(t) Then
          Return New FUNCTIONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row), parentRelation)
        End If
        If GetType(FUNCTIONView.FUNCTIONRowView).IsAssignableFrom(t) Then
          Return New FUNCTIONView(DirectCast(parentRow, FUNCTIONView.FUNCTIONRowView), parentRelation)
        End If
        If GetType(FUNCTIONView.FUNCTIONTable.FUNCTIONRow).IsAssignableFrom(t) Then
          Return New FUNCTIONView(DirectCast(parentRow, FUNCTIONView.FUNCTIONTable.FUNCTIONRow), parentRelation)
        End If
        ' Parent rows of unlisted types are left to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' New rows are typed FUNCTIONRow instances, each passed through InitRow before it is
        ' returned.
        Return InitRow(New FUNCTIONRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FUNCTIONRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks this table's kind as Index.
          Return PatConstants.enumTableKind.Index
        End Get
      End Property

      Public Class FUNCTIONRow
        Inherits BaseTypes.PS.MBAR.FUNCTIONView.FUNCTIONTable.FUNCTIONRow
        Public Sub New(ByVal table As FUNCTIONTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    ''' <summary>
    ''' Row view pairing a FUNCTIONRow with its FUNCTIONView container.
    ''' </summary>
    Public Class FUNCTIONRowView
      Inherits BaseTypes.PS.MBAR.FUNCTIONView.FUNCTIONRowView
      Public Sub New(ByVal container As FUNCTIONView, ByVal innerRow As FUNCTIONTable.FUNCTIONRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
