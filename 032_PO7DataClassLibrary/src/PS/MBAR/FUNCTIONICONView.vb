' Supplies the concrete view, table, row and row-view types for FUNCTIONICON. Each is a thin
' subclass of its BaseTypes counterpart that forwards constructors and fixes the concrete types.
' FUNCTIONICONTable.CreateView picks a view constructor from the runtime type of the parent row,
' and the view's NewRow wraps each inner table row in a FUNCTIONICONRowView. A view can sit below
' an MBARST01ST01ST01 row or below another FUNCTIONICON row. RowType on the view and on the table
' reports the matching concrete row class.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized


Namespace PS.MBAR
  Partial Public Class FUNCTIONICONView
    Inherits BaseTypes.PS.MBAR.FUNCTIONICONView

#Region "Constructors"
    ''' <summary>
    ''' Builds a view directly over a table, with no parent row. CreateView uses this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FUNCTIONICONTable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors cover both row views and raw rows, for the MBARST01ST01ST01
    ''' parent and for FUNCTIONICON itself. CreateView chooses among them from the parent's runtime
    ''' type.
    ''' </summary>
    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FUNCTIONICONView.FUNCTIONICONRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow, ByVal relation As ModelRelation)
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
      ' Wraps an inner row in the typed row view. DirectCast throws InvalidCastException for any
      ' row that is not a FUNCTIONICONRow, so only rows made by FUNCTIONICONTable.NewRow pass.
      Return New FUNCTIONICONRowView(Me, DirectCast(innerRow, FUNCTIONICONTable.FUNCTIONICONRow))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FUNCTIONICONRowView)
      End Get
    End Property

    Public Class FUNCTIONICONTable
      Inherits BaseTypes.PS.MBAR.FUNCTIONICONView.FUNCTIONICONTable

      ''' <summary>
      ''' Protected and parameterless so Clone can create a bare instance with no parent table
      ''' before passing it to InitClone.
      ''' </summary>
      Protected Sub New()
        ' Clone and _mb_NewRow operation.
      End Sub
      Public Sub New(ByVal parentTable As MBARST01ST01ST01View.MBARST01ST01ST01Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The new FUNCTIONICONTable has no parent table; the result of InitClone on it is returned
        ' as the clone.
        Return InitClone(New FUNCTIONICONTable())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view is built from this table alone.
        If parentRow Is Nothing Then Return New FUNCTIONICONView(Me)
        Dim t As Type = parentRow.GetType()
        ' The type tests run in order and the first match wins. IsAssignableFrom also accepts
        ' subclasses of the tested type. Example: a FUNCTIONICONRowView parent fails the first two
        ' tests and is taken by the third.
        If GetType(MBARST01ST01ST01View.MBARST01ST01ST01RowView).IsAssignableFrom(t) Then
          Return New FUNCTIONICONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView), parentRelation)
        End If
        If GetType(MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row).IsAssignableFrom(t) Then
          Return New FUNCTIONICONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row), parentRelation)
        End If
        If GetType(FUNCTIONICONView.FUNCTIONICONRowView).IsAssignableFrom(t) Then
          Return New FUNCTIONICONView(DirectCast(parentRow, FUNCTIONICONView.FUNCTIONICONRowView), parentRelation)
        End If
        If GetType(FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow).IsAssignableFrom(t) Then
          Return New FUNCTIONICONView(DirectCast(parentRow, FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow), parentRelation)
        End If
        ' A parent row of any other type is handed to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Creates the typed row bound to this table and returns it after InitRow has processed it.
        Return InitRow(New FUNCTIONICONRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FUNCTIONICONRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports this table's kind as Index.
          Return PatConstants.enumTableKind.Index
        End Get
      End Property

      Public Class FUNCTIONICONRow
        Inherits BaseTypes.PS.MBAR.FUNCTIONICONView.FUNCTIONICONTable.FUNCTIONICONRow
        Public Sub New(ByVal table As FUNCTIONICONTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class

    ''' <summary>
    ''' Typed row view that ties a FUNCTIONICONRow to its containing FUNCTIONICONView.
    ''' </summary>
    Public Class FUNCTIONICONRowView
      Inherits BaseTypes.PS.MBAR.FUNCTIONICONView.FUNCTIONICONRowView
      Public Sub New(ByVal container As FUNCTIONICONView, ByVal innerRow As FUNCTIONICONTable.FUNCTIONICONRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
  End Class
End Namespace
