' Extends the generated FEGRU base types with a view, a table, a row and a row-view class, and
' routes construction through them. The table's CreateView chooses the view constructor that
' matches the parent row's runtime type, or the parent-less one when the row is Nothing. Each view
' then turns inner table rows into FEGRURowView objects through NewRow. The table's Clone and
' NewRow create derived instances for the base InitClone and InitRow. The two RowType properties
' name the classes those methods build.
Namespace P6.IDSF
  ''' <summary>
  ''' The static generation strategy specifies the following:
  ''' 1) Extendable base class (abstract)
  ''' </summary>
  Public Class FEGRUView
    Inherits BaseTypes.P6.IDSF.FEGRUView


#Region "Constructors"
    ''' <summary>
    ''' This is the view CreateView returns when no parent row is given; the CType upcast selects
    ''' the base constructor that takes the base table type.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
      MyBase.New(CType(mt, BaseTypes.P6.IDSF.FEGRUView.FEGRUTable))
    End Sub

    ''' <summary>
    ''' An IDSF row view matches a base overload directly, so it is passed on without a cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The upcast chooses the base overload for the base FEGRU row-view type and succeeds for any
    ''' non-null argument.
    ''' </summary>
    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.FEGRUView.FEGRURowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.IDSF.FEGRUView.FEGRUTable.FEGRURow), relation)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' A constant True that does not depend on how the view was constructed.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property
#End Region

    ''' <summary>
    ''' CType raises InvalidCastException unless the inner row is a FEGRURow or a subclass of it;
    ''' Nothing passes through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' This must match the class NewRow constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(FEGRURowView)
      End Get
    End Property

#Region "FEGRUTable-Class"
    ''' <summary>
    ''' The static generation strategy specifies the following:
    ''' 1) Extendable base class
    ''' 2) Extendable view class
    ''' </summary>
    Public Class FEGRUTable
      Inherits BaseTypes.P6.IDSF.FEGRUView.FEGRUTable

#Region "Constructors"
      ''' <summary>
      ''' Protected, so a table without a parent can be made only inside this class hierarchy; Clone
      ''' uses it as a blank target.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      ''' <summary>
      ''' Public construction always takes an IDSF parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
        MyBase.New(parentTable)
      End Sub
#End Region

      ''' <summary>
      ''' The result is a FEGRUTable because the blank target is one; the copying is done by
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FEGRUTable)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' The branches are tested in order and the first match wins. A Nothing parent gives a view
        ' over this table only, and parentRelation is ignored in that case.
        If parentRow Is Nothing Then
          Return New FEGRUView(Me)
        ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
          Return New FEGRUView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
        ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
          Return New FEGRUView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
        ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
          Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        End If
        ' Only a non-null parent row of none of the four listed types gets here; the base
        ' implementation handles it.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Creates the row with this table as owner and passes it through InitRow; the class must
        ' agree with RowType.
        Return MyBase.InitRow(New FEGRUTable.FEGRURow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FEGRUView.FEGRUTable.FEGRURow)
        End Get
      End Property

#Region "FEGRURow-Class"
      ''' <summary>
      ''' Adds only a constructor that takes the owning FEGRUTable, which NewRow supplies by passing
      ''' Me.
      ''' </summary>
      Public Class FEGRURow
        Inherits BaseTypes.P6.IDSF.FEGRUView.FEGRUTable.FEGRURow


#Region "Constructors"
        Public Sub New(ByVal table As FEGRUTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class
#End Region
    End Class
#End Region

#Region "FEGRURowView-Class"
    Public Class FEGRURowView
      Inherits BaseTypes.P6.IDSF.FEGRUView.FEGRURowView

#Region "Constructors"
      ''' <summary>
      ''' Binds an inner row to the view that holds it; FEGRUView.NewRow creates these.
      ''' </summary>
      Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
        MyBase.New(container, innerRow)
      End Sub
#End Region

    End Class
#End Region

  End Class
End Namespace
