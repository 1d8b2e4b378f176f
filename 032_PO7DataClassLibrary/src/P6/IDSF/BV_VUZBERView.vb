' Builds the derived view, table, row and row-view classes over the generated base types of the
' BV_VUZBER model. A request for a view goes to the table's CreateView, which selects a view
' constructor by the parent row's runtime type, or uses the table-only constructor when no parent
' row is given. Each view wraps the table's inner rows in BV_VUZBERRowView objects through its
' NewRow. The table's Clone and NewRow create derived instances and finish them through the base
' InitClone and InitRow. The RowType properties report exactly the classes those methods
' instantiate.
Namespace P6.IDSF
  ''' <summary>
  ''' The static generation strategy specifies the following:
  ''' 1) Extendable base class (abstract)
  ''' </summary>
  Public Class BV_VUZBERView
    Inherits BaseTypes.P6.IDSF.BV_VUZBERView


#Region "Constructors"
    ''' <summary>
    ''' Used when a view has no parent row; the upcast with CType picks the base constructor that
    ''' takes the base table type.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VUZBERTable)
      MyBase.New(CType(mt, BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERTable))
    End Sub

    ''' <summary>
    ''' No cast is needed because an IDSF row view already fits a base overload as it is.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The explicit upcast binds the call to the base overload for the base row-view type and
    ''' succeeds for any non-null argument.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_VUZBERView.BV_VUZBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow), relation)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Always reports True, whatever the table, parent row or relation.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
#End Region

    ''' <summary>
    ''' The inner row must be a BV_VUZBERRow or a subclass, otherwise CType throws
    ''' InvalidCastException; Nothing is passed through unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_VUZBERRowView(Me, CType(innerRow, BV_VUZBERTable.BV_VUZBERRow))
    End Function

    ''' <summary>
    ''' This must stay in step with the class NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_VUZBERRowView)
      End Get
    End Property

#Region "BV_VUZBERTable-Class"
    ''' <summary>
    ''' The static generation strategy specifies the following:
    ''' 1) Extendable base class
    ''' 2) Extendable view class
    ''' </summary>
    Public Class BV_VUZBERTable
      Inherits BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERTable

#Region "Constructors"
      ''' <summary>
      ''' Protected, so a parent-less table can only be made from this class or a subclass; Clone
      ''' uses it as a blank target.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Public tables are always attached to an IDSF parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
        MyBase.New(parentTable)
      End Sub
#End Region

      ''' <summary>
      ''' Passing a fresh derived instance makes the result a BV_VUZBERTable; the state is copied by
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_VUZBERTable)
      End Function

      ''' <summary>
      ''' Builds seven child tables in order from VUZBER to VUZSUBMUIDBER, each with this table as its
      ''' parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' No reference is kept by this method, so each child table can be reached later only
        ' through what its constructor does with Me.
        Dim vuzberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZBERTable(Me)
        Dim vuzldberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZLDBERTable(Me)
        Dim vuzfidberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZFIDBERTable(Me)
        Dim vuzuebberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZUEBBERTable(Me)
        Dim vuzuidberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZUIDBERTable(Me)
        Dim vuzsubberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZSUBBERTable(Me)
        Dim vuzsubmuidberTable As New BaseTypes.P6.IDSF.BV_VUZBERView.VUZSUBMUIDBERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The first matching test wins. A Nothing parent yields a view of this table alone, and
        ' the relation argument is not used in that branch.
        If parentRow Is Nothing Then
          Return New BV_VUZBERView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          Return New BV_VUZBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          Return New BV_VUZBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_VUZBERView.BV_VUZBERRowView Then
          Return New BV_VUZBERView(CType(parentRow, BV_VUZBERView.BV_VUZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow Then
          Return New BV_VUZBERView(CType(parentRow, BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow), parentRelation)
        End If
        ' Reached only by a non-null parent of an unlisted type, which is left to the base
        ' implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is created with this table as owner and finished by InitRow; it must be the
        ' class RowType reports.
        Return MyBase.InitRow(New BV_VUZBERTable.BV_VUZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow)
        End Get
      End Property

#Region "BV_VUZBERRow-Class"
      ''' <summary>
      ''' Adds only a constructor that accepts BV_VUZBERTable as its owner; NewRow passes Me.
      ''' </summary>
      Public Class BV_VUZBERRow
        Inherits BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow


#Region "Constructors"
        Public Sub New(ByVal table As BV_VUZBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class
#End Region
    End Class
#End Region

#Region "BV_VUZBERRowView-Class"
    Public Class BV_VUZBERRowView
      Inherits BaseTypes.P6.IDSF.BV_VUZBERView.BV_VUZBERRowView

#Region "Constructors"
      ''' <summary>
      ''' Binds one inner row to its containing view; the view's NewRow is the caller.
      ''' </summary>
      Public Sub New(ByVal container As BV_VUZBERView, ByVal innerRow As BV_VUZBERTable.BV_VUZBERRow)
        MyBase.New(container, innerRow)
      End Sub
#End Region

    End Class
#End Region

  End Class
End Namespace
