' Provides the concrete view, table and row types for the RELAFAML_DEFAULTIDBER table of an
' ObroFen.Data model on top of the bases in BaseTypes.PS.FRMO. This table is created under a
' FRMOST02 table and has no CreateChildTables override here, so any child setup comes from the
' base. CreateView tests a parent row against the FRMOST02 row types and this table's own row
' types to pick a constructor. Rows stored as RELAFAML_DEFAULTIDBERRow reach the view's callers
' wrapped as RELAFAML_DEFAULTIDBERRowView through NewRow.
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace PS.FRMO

  Public Class RELAFAML_DEFAULTIDBERView
    Inherits BaseTypes.PS.FRMO.RELAFAML_DEFAULTIDBERView

#Region "Constructors"

#Region "Default constructor"

    ''' <summary>
    ''' Builds a view from the table alone, as CreateView does when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As RELAFAML_DEFAULTIDBERTable)
      MyBase.New(mt)
    End Sub

#End Region

#Region "Parent constructors"

    ''' <summary>
    ''' A FRMOST02 row or row view, or a row or row view of this same table, can act as the parent;
    ''' each constructor forwards its row and relation to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RELAFAML_DEFAULTIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#End Region

#Region "Properties"

#Region "GUI compatibility"

    ''' <summary>
    ''' Overridden to report True regardless of content.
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
    ''' Casts innerRow to RELAFAML_DEFAULTIDBERRow before wrapping it in a row view owned by this
    ''' view; a different row type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New RELAFAML_DEFAULTIDBERRowView(Me, CType(innerRow, RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow))
    End Function

    ''' <summary>
    ''' Names the same class that NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(RELAFAML_DEFAULTIDBERRowView)
      End Get
    End Property

#End Region

    Public Class RELAFAML_DEFAULTIDBERTable
      Inherits BaseTypes.PS.FRMO.RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable

      ''' <summary>
      ''' Protected parameterless constructor, reached through Clone, which hands the new table to
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Normal constructor; the parent is always a FRMOST02 table.
      ''' </summary>
      Public Sub New(ByVal parentTable As FRMOST02View.FRMOST02Table)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New RELAFAML_DEFAULTIDBERTable)
      End Function

      ''' <summary>
      ''' Nothing yields the table-only view; otherwise the first type that matches parentRow
      ''' decides the constructor, and parentRelation is passed along. The last two tests spell out
      ''' the full nested names, but they refer to the same classes as the constructor parameters.
      ''' For example, a RELAFAML_DEFAULTIDBERRow reaches the fifth branch. Types not listed go to
      ''' the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New RELAFAML_DEFAULTIDBERView(Me)
        ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
          Return New RELAFAML_DEFAULTIDBERView(CType(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
          Return New RELAFAML_DEFAULTIDBERView(CType(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)
        ElseIf TypeOf parentRow Is RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView Then
          Return New RELAFAML_DEFAULTIDBERView(CType(parentRow, RELAFAML_DEFAULTIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow Then
          Return New RELAFAML_DEFAULTIDBERView(CType(parentRow, RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Creates a row bound to this table and returns it through InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New RELAFAML_DEFAULTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(RELAFAML_DEFAULTIDBERRow)
        End Get
      End Property

      Public Class RELAFAML_DEFAULTIDBERRow
        Inherits BaseTypes.PS.FRMO.RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow

        Public Sub New(ByVal table As RELAFAML_DEFAULTIDBERTable)
          MyBase.New(table)
        End Sub

      End Class ' RELAFAML_DEFAULTIDBERRow
    End Class ' RELAFAML_DEFAULTIDBERTable

    ''' <summary>
    ''' Row view created by the view's NewRow, combining the containing RELAFAML_DEFAULTIDBERView
    ''' with one inner row.
    ''' </summary>
    Public Class RELAFAML_DEFAULTIDBERRowView
      Inherits BaseTypes.PS.FRMO.RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERRowView

      Public Sub New(container As RELAFAML_DEFAULTIDBERView, innerRow As RELAFAML_DEFAULTIDBERView.RELAFAML_DEFAULTIDBERTable.RELAFAML_DEFAULTIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class ' RELAFAML_DEFAULTIDBERRowView

  End Class ' RELAFAML_DEFAULTIDBERView

End Namespace
