' Provides strongly typed table, row, view and row-view classes for a table nested under AKTE,
' each derived from its generated base. Callers start from AKTEST25Table: CreateView chooses an
' AKTEST25View constructor from the runtime type of the parent row, and NewRow creates AKTEST25Row
' instances passed through InitRow. The view maps every inner row to an AKTEST25RowView in its
' protected NewRow. CreateChildTables adds a TRAPOVALUETable child, and Clone hands an owner-less
' instance to InitClone.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports PO7DataClassLibrary.P6.AKTE.AKTEST25View.AKTEST25Table
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
  Public Class AKTEST25View
    Inherits BaseTypes.P6.AKTE.AKTEST25View


#Region "Constructors"

    '''<summary>Construction from MasterTable</summary>
    Public Sub New(ByVal mt As AKTEST25Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each overload takes a different parent form, either a view row or a table row of AKTE or of
    ''' this table, so CreateView can forward any of them with the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST25RowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST25Table.AKTEST25Row,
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
      ' The inner row must be an AKTEST25Row or the DirectCast throws; AKTEST25Table.NewRow
      ' produces exactly that type.
      Return New AKTEST25RowView(Me, DirectCast(innerRow, AKTEST25Table.AKTEST25Row))
    End Function

    ''' <summary>Gets the type of the view-row, as <see cref="Type"/></summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Reports the row-view type that NewRow creates, so both stay in step.
        Return GetType(AKTEST25RowView)
      End Get
    End Property

#End Region

#Region "Subtable"

    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class AKTEST25Table

      Inherits BaseTypes.P6.AKTE.AKTEST25View.AKTEST25Table

      ''' <summary>
      ''' Used by Clone to get an empty instance for InitClone.
      ''' </summary>
      Protected Sub New()
        ' prevent creation without owner
      End Sub

      ''' <summary>Construction from parent table</summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.new(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The new instance has no parent table; InitClone supplies the copied state.
        Return InitClone(New AKTEST25Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The child is constructed with this table as its argument, and nothing else is done with
        ' the local.
        Dim newT As New BaseTypes.P6.AKTE.AKTEST25View.TRAPOVALUETable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                            ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view is built over this table alone. Otherwise the first
        ' matching type test wins; for example, an AKTEView.AKTERowView parent matches the second
        ' test.
        If parentRow Is Nothing Then
          Return New AKTEST25View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST25View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST25View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST25RowView Then
          Return New AKTEST25View(DirectCast(parentRow, AKTEST25RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST25Row Then
          Return New AKTEST25View(DirectCast(parentRow, AKTEST25Row), parentRelation)
        End If
        ' Parent types not listed above go to the base CreateView.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function [NewRow]() As ModelRowBase
        ' The row is created for this table and passed through InitRow before callers see it.
        Return InitRow(New AKTEST25Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST25Row)
        End Get
      End Property

      Public Class AKTEST25Row

        Inherits BaseTypes.P6.AKTE.AKTEST25View.AKTEST25Table.AKTEST25Row

        Public Sub New(ByVal table As AKTEST25Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class
#End Region

#Region "View"
    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class AKTEST25RowView
      Inherits BaseTypes.P6.AKTE.AKTEST25View.AKTEST25RowView


      ''' <summary>
      ''' Binds an inner AKTEST25Row to the view that holds it.
      ''' </summary>
      Public Sub New(ByVal container As AKTEST25View,
                     ByVal innerRow As AKTEST25Table.AKTEST25Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class
End Namespace
