' Supplies the concrete ObroFen.Data view, table and row classes for a table nested under
' FRMOST04, layered over the generated bases in BaseTypes.PS.FRMO. FRMOST04ST01Table is created by
' FRMOST04View's CreateChildTables and does not override CreateChildTables itself, so the base
' decides whether it has children. CreateView turns a parent row into a FRMOST04ST01View by
' testing its runtime type. The view's NewRow then wraps each FRMOST04ST01Row as a
' FRMOST04ST01RowView.
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace PS.FRMO

  Public Class FRMOST04ST01View
    Inherits BaseTypes.PS.FRMO.FRMOST04ST01View

#Region "Constructors"

#Region "Default constructor"

    ''' <summary>
    ''' View over the table with no parent row; this is the first branch of CreateView.
    ''' </summary>
    Public Sub New(ByVal mt As FRMOST04ST01Table)
      MyBase.New(mt)
    End Sub

#End Region

#Region "Parent constructors"

    ''' <summary>
    ''' The parent may be a FRMOST04 row or row view, or a row or row view of this table; all four
    ''' constructors pass the row and relation through.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST04View.FRMOST04Table.FRMOST04Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST04ST01RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST04ST01Table.FRMOST04ST01Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#End Region

#Region "Properties"

#Region "GUI compatibility"

    ''' <summary>
    ''' Overridden to return True unconditionally.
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
    ''' innerRow is cast to FRMOST04ST01Row, so any other row type raises InvalidCastException; the
    ''' result is a FRMOST04ST01RowView contained by this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FRMOST04ST01RowView(Me, CType(innerRow, FRMOST04ST01Table.FRMOST04ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FRMOST04ST01RowView)
      End Get
    End Property

#End Region

    Public Class FRMOST04ST01Table
      Inherits BaseTypes.PS.FRMO.FRMOST04ST01View.FRMOST04ST01Table

      ''' <summary>
      ''' Protected parameterless form, used by Clone to obtain an unattached table for InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Attaches the table under a FRMOST04 table; FRMOST04View's CreateChildTables passes Me
      ''' here.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST04View.FRMOST04Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New FRMOST04ST01Table)
      End Function

      ''' <summary>
      ''' Chooses among the five view constructors. Nothing gives the table-only view; a FRMOST04
      ''' row view, a FRMOST04 row, a FRMOST04ST01 row view or a FRMOST04ST01 row is cast and paired
      ''' with parentRelation. Any other type of row is handed to MyBase.CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New FRMOST04ST01View(Me)
        ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04RowView Then
          Return New FRMOST04ST01View(CType(parentRow, FRMOST04View.FRMOST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04View.FRMOST04Table.FRMOST04Row Then
          Return New FRMOST04ST01View(CType(parentRow, FRMOST04View.FRMOST04Table.FRMOST04Row), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04ST01RowView Then
          Return New FRMOST04ST01View(CType(parentRow, FRMOST04ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST04ST01Table.FRMOST04ST01Row Then
          Return New FRMOST04ST01View(CType(parentRow, FRMOST04ST01Table.FRMOST04ST01Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Builds a FRMOST04ST01Row for this table and returns it after InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New FRMOST04ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FRMOST04ST01Row)
        End Get
      End Property

      Public Class FRMOST04ST01Row
        Inherits BaseTypes.PS.FRMO.FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row

        Public Sub New(ByVal table As FRMOST04ST01Table)
          MyBase.New(table)
        End Sub

      End Class ' FRMOST04ST01Row
    End Class ' FRMOST04ST01Table

    ''' <summary>
    ''' The row view produced by FRMOST04ST01View.NewRow, pairing that view with one
    ''' FRMOST04ST01Row.
    ''' </summary>
    Public Class FRMOST04ST01RowView
      Inherits BaseTypes.PS.FRMO.FRMOST04ST01View.FRMOST04ST01RowView

      Public Sub New(ByVal container As FRMOST04ST01View, ByVal innerRow As FRMOST04ST01View.FRMOST04ST01Table.FRMOST04ST01Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' FRMOST04ST01RowView

  End Class ' FRMOST04ST01View

End Namespace
