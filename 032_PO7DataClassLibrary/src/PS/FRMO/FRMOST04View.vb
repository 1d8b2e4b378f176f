' Adds typed view, table and row classes for the FRMOST04 level of an ObroFen.Data model, each
' derived from the matching class in BaseTypes.PS.FRMO. FRMOST04Table lives under a FRMOView
' table. It creates two child tables, FRMOST04ST02 and FRMOST04ST01, both with itself as parent.
' CreateView chooses a view constructor by the parent row's runtime type, and the view's NewRow
' wraps stored FRMOST04Row objects as FRMOST04RowView.
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace PS.FRMO

  Public Class FRMOST04View
    Inherits BaseTypes.PS.FRMO.FRMOST04View

#Region "Constructors"

#Region "Default constructor"

    ''' <summary>
    ''' Table-only view, returned by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FRMOST04Table)
      MyBase.New(mt)
    End Sub

#End Region

#Region "Parent constructors"

    ''' <summary>
    ''' The four parent forms accept a FRMO row or row view, or a FRMOST04 row or row view, with the
    ''' linking relation, and forward them unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOView.FRMORowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOView.FRMOTable.FRMORow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST04RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST04Table.FRMOST04Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#End Region

#Region "Properties"

#Region "GUI compatibility"

    ''' <summary>
    ''' Always reports True.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#End Region

#End Region

#Region "Miscellaneous"

    ''' <summary>
    ''' The cast requires a FRMOST04Row; any other row type raises InvalidCastException before the
    ''' row view is built.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FRMOST04RowView(Me, CType(innerRow, FRMOST04Table.FRMOST04Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST04RowView)
      End Get
    End Property

#End Region

    Public Class FRMOST04Table
      Inherits BaseTypes.PS.FRMO.FRMOST04View.FRMOST04Table

      ''' <summary>
      ''' Protected so a table without a parent is only made internally; Clone passes such an
      ''' instance to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Standard constructor, taking the owning FRMO table.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOView.FRMOTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New FRMOST04Table)
      End Function

      ''' <summary>
      ''' Creates both child tables under this table, the ST02 table first and then the ST01 table;
      ''' the locals are discarded, so only the constructor calls with Me take effect.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        Dim st02Table As New FRMOST04ST02View.FRMOST04ST02Table(Me)

        Dim st01Table As New FRMOST04ST01View.FRMOST04ST01Table(Me)
      End Sub

      ''' <summary>
      ''' Matches parentRow against Nothing and then four types in turn. A FRMOView.FRMORowView
      ''' stops at the second test and becomes New FRMOST04View(rowView, parentRelation). Unmatched
      ''' types fall back to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New FRMOST04View(Me)
        ElseIf TypeOf parentRow Is FRMOView.FRMORowView Then
          Return New FRMOST04View(CType(parentRow, FRMOView.FRMORowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOView.FRMOTable.FRMORow Then
          Return New FRMOST04View(CType(parentRow, FRMOView.FRMOTable.FRMORow), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04RowView Then
          Return New FRMOST04View(CType(parentRow, FRMOST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04Table.FRMOST04Row Then
          Return New FRMOST04View(CType(parentRow, FRMOST04Table.FRMOST04Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a FRMOST04Row for this table and returns it after InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New FRMOST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FRMOST04Row)
        End Get
      End Property

      Public Class FRMOST04Row
        Inherits BaseTypes.PS.FRMO.FRMOST04View.FRMOST04Table.FRMOST04Row

        Public Sub New(ByVal table As FRMOST04Table)
          MyBase.New(table)
        End Sub

      End Class ' FRMOST04Row
    End Class ' FRMOST04Table

    ''' <summary>
    ''' Row view built by FRMOST04View.NewRow around one FRMOST04Row.
    ''' </summary>
    Public Class FRMOST04RowView
      Inherits BaseTypes.PS.FRMO.FRMOST04View.FRMOST04RowView

      Public Sub New(ByVal container As FRMOST04View, ByVal innerRow As FRMOST04View.FRMOST04Table.FRMOST04Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' FRMOST04RowView

  End Class ' FRMOST04View

End Namespace
