' Builds the AKLIST04 view, table and row classes as thin layers over the BaseTypes classes. Each
' class passes its arguments to its base and fixes which concrete type is made. A view can stand
' alone over an AKLIST04Table or hang under a parent row. That parent may be an AKLI row or an
' AKLIST04 row, each in table-row or row-view form. The table maps a parent row to the right view
' constructor, makes AKLIST04Row rows and builds the CMERKID child table under itself. The view
' wraps inner rows as AKLIST04RowView, which its RowType must match.
Imports System
Imports PO7DataClassLibrary.P6.AKLI

Namespace P6.AKLI
  Partial Public Class AKLIST04View
    Inherits BaseTypes.P6.AKLI.AKLIST04View
    
    ''' <summary>
    ''' Gives a view over the given table with no parent row. CreateView returns this form for a
    ''' null parent.
    ''' </summary>
    Public Sub New(ByVal mt As AKLIST04Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors accept the parent shapes that CreateView tests for, in
    ''' the same order.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKLIView.AKLIRowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIView.AKLITable.AKLIRow, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIST04RowView, _
        ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKLIST04Table.AKLIST04Row, _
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
    ''' Every inner row must be an AKLIST04Row. Otherwise CType throws an InvalidCastException
    ''' before any row view exists.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New AKLIST04RowView(Me, CType(innerRow, AKLIST04View.AKLIST04Table.AKLIST04Row))
    End Function

    ''' <summary>
    ''' Must name the row-view type that NewRow above returns, not AKLIST04Row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AKLIST04RowView)
      End Get
    End Property

    #End Region

    Partial Public Class AKLIST04Table
      Inherits BaseTypes.P6.AKLI.AKLIST04View.AKLIST04Table
      
      ''' <summary>
      ''' Only Clone and subclasses can reach this parentless constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As PO7DataClassLibrary.P6.AKLI.AKLIView.AKLITable)
        MyBase.New(parentTable)
      End Sub

      #Region "ModelTable Interface"

      ''' <summary>
      ''' The new table is built without a parent and then handed to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKLIST04Table())
      End Function

      ''' <summary>
      ''' Creates the CMERKID child table with this table as its parent argument. The local variable
      ''' is not used afterwards.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim vAKLIST04 As AKLIST04Table: vAKLIST04 = Me
        Dim vCMERKID As BaseTypes.P6.AKLI.AKLIST04View.CMERKIDTable: vCMERKID = New BaseTypes.P6.AKLI.AKLIST04View.CMERKIDTable(vAKLIST04)
      End Sub

      ''' <summary>
      ''' The first matching test decides the constructor, so reordering the tests changes the
      ''' result for any type that passes more than one. A null parent ignores parentRelation and
      ''' returns an unparented view. An AKLIST04RowView parent, for instance, reaches the third
      ''' test.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New AKLIST04View(Me)
        End If
        If (TypeOf (parentRow) Is AKLIView.AKLIRowView) Then
          Return New AKLIST04View(CType(parentRow, AKLIView.AKLIRowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIView.AKLITable.AKLIRow) Then
          Return New AKLIST04View(CType(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIST04View.AKLIST04RowView) Then
          Return New AKLIST04View(CType(parentRow, AKLIST04View.AKLIST04RowView), parentRelation)
        End If
        If (TypeOf (parentRow) Is AKLIST04View.AKLIST04Table.AKLIST04Row) Then
          Return New AKLIST04View(CType(parentRow, AKLIST04View.AKLIST04Table.AKLIST04Row), parentRelation)
        End If
        ' A parent of any type not listed above is left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' A new row always gets this table as its owner before InitRow sees it, which keeps it in
      ''' line with RowType.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New AKLIST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKLIST04Row)
        End Get
      End Property

      #End Region

      Partial Public Class AKLIST04Row
        Inherits BaseTypes.P6.AKLI.AKLIST04View.AKLIST04Table.AKLIST04Row
        
        Public Sub New(ByVal table As AKLIST04Table)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Partial Public Class AKLIST04RowView
      Inherits BaseTypes.P6.AKLI.AKLIST04View.AKLIST04RowView
      
      Public Sub New(ByVal container As AKLIST04View, _
          ByVal innerRow As AKLIST04Table.AKLIST04Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class

  End Class

End Namespace
