' Wraps a table nested under AKTE in typed table, row, view and row-view classes, each derived
' from generated base types. BV_KLASSMRBERTable creates views in CreateView by matching the parent
' row against AKTE and local row and view-row types in a fixed order. It also creates rows in
' NewRow, which passes each new row through InitRow. The view converts inner rows into
' BV_KLASSMRBERRowView objects. No CreateChildTables override appears here. Clone builds a
' protected owner-less instance and lets InitClone copy into it.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports PO7DataClassLibrary.P6.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERTable
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
  Public Class BV_KLASSMRBERView
    Inherits BaseTypes.P6.AKTE.BV_KLASSMRBERView


#Region "Constructors"

    '''<summary>Construction from MasterTable</summary>
    Public Sub New(ByVal mt As BV_KLASSMRBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' There is one overload per parent form that CreateView recognises; each passes the parent and
    ''' the relation on unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_KLASSMRBERRowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_KLASSMRBERTable.BV_KLASSMRBERRow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "Data Access/Manipulation"

    ''' <summary>Gibt True zurück,
    ''' da es sich um eine GUI-Klasse handelt
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

#End Region

#Region "Overrides"

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be a BV_KLASSMRBERRow, or the DirectCast throws;
      ' BV_KLASSMRBERTable.NewRow yields that type.
      Return New BV_KLASSMRBERRowView(Me, DirectCast(innerRow, BV_KLASSMRBERTable.BV_KLASSMRBERRow))
    End Function

    ''' <summary>Gets the type of the view-row, as <see cref="Type"/></summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Matches the type produced by NewRow above.
        Return GetType(BV_KLASSMRBERRowView)
      End Get
    End Property

#End Region

#Region "Subtable"

    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class BV_KLASSMRBERTable

      Inherits BaseTypes.P6.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERTable

      ''' <summary>
      ''' Clone uses this constructor, and InitClone then fills the instance.
      ''' </summary>
      Protected Sub New()
        ' prevent creation without owner
      End Sub

      ''' <summary>Construction from parent table</summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.new(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy begins without a parent table; its state comes from InitClone.
        Return InitClone(New BV_KLASSMRBERTable())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                            ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Tests run in order, and only the first match is used; for example, a BV_KLASSMRBERRow
        ' parent matches only the last branch.
        If parentRow Is Nothing Then
          Return New BV_KLASSMRBERView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New BV_KLASSMRBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New BV_KLASSMRBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_KLASSMRBERRowView Then
          Return New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_KLASSMRBERRow Then
          Return New BV_KLASSMRBERView(DirectCast(parentRow, BV_KLASSMRBERRow), parentRelation)
        End If
        ' Unrecognised parent types are passed to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function [NewRow]() As ModelRowBase
        ' InitRow receives the new row before it goes back to the caller as a ModelRowBase.
        Return InitRow(New BV_KLASSMRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BV_KLASSMRBERRow)
        End Get
      End Property

      Public Class BV_KLASSMRBERRow

        Inherits BaseTypes.P6.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERTable.BV_KLASSMRBERRow

        Public Sub New(ByVal table As BV_KLASSMRBERTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
#End Region

#Region "View"
    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class BV_KLASSMRBERRowView
      Inherits BaseTypes.P6.AKTE.BV_KLASSMRBERView.BV_KLASSMRBERRowView


      ''' <summary>
      ''' Pairs an inner BV_KLASSMRBERRow with the view that holds it.
      ''' </summary>
      Public Sub New(ByVal container As BV_KLASSMRBERView,
                     ByVal innerRow As BV_KLASSMRBERTable.BV_KLASSMRBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class
End Namespace
