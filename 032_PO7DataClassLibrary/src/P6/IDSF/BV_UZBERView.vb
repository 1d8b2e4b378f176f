' Extends the generated base types of one table model with four classes: a view, a table, a row
' and a row view. Each class only narrows types and routes construction. When a view is requested,
' the table's CreateView picks a view constructor by the runtime type of the parent row, or uses
' the parent-less constructor if there is no parent row. The view's NewRow then wraps each inner
' row of the table in a row view bound to that view. The table's NewRow and Clone build the
' derived row and table classes and pass them to the base InitRow and InitClone, and each RowType
' property reports the class its factory method builds.
Namespace P6.IDSF
  ''' <summary>
  ''' The static generation strategy specifies the following:
  ''' 1) Extendable base class (abstract)
  ''' </summary>
  Public Class BV_UZBERView
    Inherits BaseTypes.P6.IDSF.BV_UZBERView


#Region "Constructors"
    ''' <summary>
    ''' CreateView uses this when the parent row is Nothing. The CType upcast makes the call bind to
    ''' the base constructor that takes the base table type.
    ''' </summary>
    Public Sub New(ByVal mt As BV_UZBERTable)
      MyBase.New(CType(mt, BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERTable))
    End Sub

    ''' <summary>
    ''' An IDSF row view already matches a base overload, so no cast is needed here, unlike the two
    ''' overloads that take a BV_UZBER parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The CType to the base row-view type selects the base overload for that parameter type; the
    ''' upcast cannot fail for a non-null argument.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_UZBERView.BV_UZBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_UZBERView.BV_UZBERTable.BV_UZBERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERTable.BV_UZBERRow), relation)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' A constant True; it does not depend on the table, the parent row or the relation the view
    ''' was built with.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
#End Region

    ''' <summary>
    ''' CType raises InvalidCastException when the inner row is not a BV_UZBERRow or a subclass of
    ''' it, and a Nothing row is passed on as Nothing to the row-view constructor.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_UZBERRowView(Me, CType(innerRow, BV_UZBERTable.BV_UZBERRow))
    End Function

    ''' <summary>
    ''' This must name the same class that NewRow constructs; if one changes without the other, the
    ''' reported type no longer matches the row views actually built.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_UZBERRowView)
      End Get
    End Property

#Region "BV_UZBERTable-Class"
    ''' <summary>
    ''' The static generation strategy specifies the following:
    ''' 1) Extendable base class
    ''' 2) Extendable view class
    ''' </summary>
    Public Class BV_UZBERTable
      Inherits BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERTable

#Region "Constructors"
      ''' <summary>
      ''' Being protected, only this class and its subclasses can make a table without a parent;
      ''' Clone relies on it to get a blank instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' The public route to a table instance, which always requires an IDSF parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
        MyBase.New(parentTable)
      End Sub
#End Region

      ''' <summary>
      ''' The target comes from the protected constructor, so the clone is of this derived class
      ''' rather than the base one; the copying itself is done by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_UZBERTable)
      End Function

      ''' <summary>
      ''' Builds six child tables in order from UZBER to UZBEMERKBER, each with this table as its
      ''' parent.
      ''' </summary>
      Protected Overrides Sub CreateChildTables()
        ' Nothing is stored or returned in this method, so each child table is reachable
        ' afterwards only through what its constructor does with the Me it receives.
        Dim uzberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZBERTable(Me)
        Dim uzldberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZLDBERTable(Me)
        Dim uzpkuberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZPKUBERTable(Me)
        Dim uzartberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZARTBERTable(Me)
        Dim uzdatvomberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZDATVOMBERTable(Me)
        Dim uzbemerkberTable As New BaseTypes.P6.IDSF.BV_UZBERView.UZBEMERKBERTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The tests run top to bottom and the first match wins. For a Nothing parent the view
        ' covers this table alone and parentRelation is ignored.
        If parentRow Is Nothing Then
          Return New BV_UZBERView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          Return New BV_UZBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          Return New BV_UZBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERView.BV_UZBERRowView Then
          Return New BV_UZBERView(CType(parentRow, BV_UZBERView.BV_UZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_UZBERView.BV_UZBERTable.BV_UZBERRow Then
          Return New BV_UZBERView(CType(parentRow, BV_UZBERView.BV_UZBERTable.BV_UZBERRow), parentRelation)
        End If
        ' Only a non-null parent row that is none of the four types above reaches this line, and
        ' the base implementation decides what to return for it.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds the row with this table as its owner, then passes it through InitRow; RowType
        ' below must name the same class.
        Return MyBase.InitRow(New BV_UZBERTable.BV_UZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
        End Get
      End Property

#Region "BV_UZBERRow-Class"
      ''' <summary>
      ''' Adds only a constructor that types the owning table as BV_UZBERTable, which NewRow
      ''' supplies by passing Me.
      ''' </summary>
      Public Class BV_UZBERRow
        Inherits BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERTable.BV_UZBERRow


#Region "Constructors"
        Public Sub New(ByVal table As BV_UZBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class
#End Region
    End Class
#End Region

#Region "BV_UZBERRowView-Class"
    Public Class BV_UZBERRowView
      Inherits BaseTypes.P6.IDSF.BV_UZBERView.BV_UZBERRowView

#Region "Constructors"
      ''' <summary>
      ''' Binds an inner table row to the view that holds it; the view's NewRow is what creates
      ''' these.
      ''' </summary>
      Public Sub New(ByVal container As BV_UZBERView, ByVal innerRow As BV_UZBERTable.BV_UZBERRow)
        MyBase.New(container, innerRow)
      End Sub
#End Region

    End Class
#End Region

  End Class
End Namespace
