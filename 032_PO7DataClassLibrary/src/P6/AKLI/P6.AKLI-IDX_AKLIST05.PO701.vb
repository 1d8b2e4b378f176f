' Builds the AKLIST05 view, table and row classes over the BaseTypes classes, adding only
' constructors and type choices. A view sits either directly on an AKLIST05Table or below a parent
' row. The parent may be an AKLI row or an AKLIST05 row, given as a table row or a row view. The
' table turns a parent row into the fitting view in CreateView, creates AKLIST05Row rows, and
' builds two child tables, BEAROLLENID and K067ID, under itself. The view wraps each inner row as
' an AKLIST05RowView. For that reason each class's RowType has to name what its NewRow creates.
Imports System
Imports PO7DataClassLibrary.P6.AKLI

Namespace P6.AKLI
  Partial Public Class AKLIST05View
    Inherits BaseTypes.P6.AKLI.AKLIST05View
    
    ''' <summary>
    ''' Gives an unparented view over the given table. It is used by CreateView when the parent row
    ''' is null.
    ''' </summary>
    Public Sub New(ByVal mt As AKLIST05Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent constructors below match, one each, the four types CreateView checks for.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKLIView.AKLIRowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIView.AKLITable.AKLIRow, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIST05RowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIST05Table.AKLIST05Row, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    #Region "ModelView Interface"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' CType throws an InvalidCastException if the inner row is not an AKLIST05Row, so the view
    ''' only works over AKLIST05 tables.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New AKLIST05RowView(Me, CType(innerRow, AKLIST05View.AKLIST05Table.AKLIST05Row))
    End Function

    ''' <summary>
    ''' Reports the row-view type produced by NewRow above. The table reports its own row type
    ''' separately.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AKLIST05RowView)
      End Get
    End Property

    #End Region

    Partial Public Class AKLIST05Table
      Inherits BaseTypes.P6.AKLI.AKLIST05View.AKLIST05Table
      
      ''' <summary>
      ''' Protected, because a parentless table is only made by Clone or by subclasses.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As PO7DataClassLibrary.P6.AKLI.AKLIView.AKLITable)
        MyBase.New(parentTable)
      End Sub

      #Region "ModelTable Interface"

      ''' <summary>
      ''' The copy starts with no parent table, and InitClone completes it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKLIST05Table())
      End Function

      ''' <summary>
      ''' Both child tables receive this table as their parent, BEAROLLENID first and then K067ID.
      ''' Neither local variable is read again.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim vAKLIST05 As AKLIST05Table: vAKLIST05 = Me
        Dim vBEAROLLENID As BaseTypes.P6.AKLI.AKLIST05View.BEAROLLENIDTable: vBEAROLLENID = New BaseTypes.P6.AKLI.AKLIST05View.BEAROLLENIDTable(vAKLIST05)
        Dim vK067ID As BaseTypes.P6.AKLI.AKLIST05View.K067IDTable: vK067ID = New BaseTypes.P6.AKLI.AKLIST05View.K067IDTable(vAKLIST05)
      End Sub

      ''' <summary>
      ''' Each test is tried in order and the first match returns. A null parent yields a view over
      ''' this table alone, without using parentRelation. For example, an AKLIST05Table.AKLIST05Row
      ''' parent fails the first three tests and is handled by the fourth.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New AKLIST05View(Me)
        End If
        If (TypeOf (parentRow) Is AKLIView.AKLIRowView) Then
          Return New AKLIST05View(CType(parentRow, AKLIView.AKLIRowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIView.AKLITable.AKLIRow) Then
          Return New AKLIST05View(CType(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIST05View.AKLIST05RowView) Then
          Return New AKLIST05View(CType(parentRow, AKLIST05View.AKLIST05RowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIST05View.AKLIST05Table.AKLIST05Row) Then
          Return New AKLIST05View(CType(parentRow, AKLIST05View.AKLIST05Table.AKLIST05Row), parentRelation)
        End If
        ' Parent rows of any other type are passed to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a row owned by this table and runs it through InitRow. Its type is the one RowType
      ''' reports.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New AKLIST05Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKLIST05Row)
        End Get
      End Property

      #End Region

      Partial Public Class AKLIST05Row
        Inherits BaseTypes.P6.AKLI.AKLIST05View.AKLIST05Table.AKLIST05Row
        
        Public Sub New(ByVal table As AKLIST05Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Partial Public Class AKLIST05RowView
      Inherits BaseTypes.P6.AKLI.AKLIST05View.AKLIST05RowView
      
      Public Sub New(ByVal container As AKLIST05View, _
          ByVal innerRow As AKLIST05Table.AKLIST05Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
