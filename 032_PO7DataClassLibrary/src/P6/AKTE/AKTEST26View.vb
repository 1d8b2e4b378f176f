' Gives typed access to a table nested under AKTE through four classes derived from generated base
' types: a table, its row, a view and a view row. AKTEST26Table creates rows via NewRow and
' InitRow, and it builds AKTEST26View objects in CreateView by testing the parent row's runtime
' type. The view then turns each inner AKTEST26Row into an AKTEST26RowView. When child tables are
' created, a VIELZWIDTable is attached to the table. Clone relies on a protected empty instance
' filled by InitClone.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports PO7DataClassLibrary.P6.AKTE.AKTEST26View.AKTEST26Table
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
  Public Class AKTEST26View
    Inherits BaseTypes.P6.AKTE.AKTEST26View


#Region "Constructors"

    '''<summary>Construction from MasterTable</summary>
    Public Sub New(ByVal mt As AKTEST26Table)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Overloads cover AKTE view rows, AKTE table rows, and view or table rows of this type,
    ''' matching the branches in CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST26RowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST26Table.AKTEST26Row,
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
      ' A row of another type makes the DirectCast throw InvalidCastException, so this view
      ' expects its inner rows to come from AKTEST26Table.NewRow.
      Return New AKTEST26RowView(Me, DirectCast(innerRow, AKTEST26Table.AKTEST26Row))
    End Function

    ''' <summary>Gets the type of the view-row, as <see cref="Type"/></summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Must name the same type that NewRow returns.
        Return GetType(AKTEST26RowView)
      End Get
    End Property

#End Region

#Region "Subtable"

    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class AKTEST26Table

      Inherits BaseTypes.P6.AKTE.AKTEST26View.AKTEST26Table

      ''' <summary>
      ''' Reached from Clone, where InitClone completes the instance.
      ''' </summary>
      Protected Sub New()
        ' prevent creation without owner
      End Sub

      ''' <summary>Construction from parent table</summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.new(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Copying starts from an instance with no parent table; InitClone provides the content.
        Return InitClone(New AKTEST26Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' The child is constructed with Me as its argument; the local is never read again.
        Dim newT As New BaseTypes.P6.AKTE.AKTEST26View.VIELZWIDTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                            ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The order of tests decides the overload. Nothing gives the master-table view; for
        ' example, an AKTEST26RowView parent passes over the two AKTE tests and matches the third.
        If parentRow Is Nothing Then
          Return New AKTEST26View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST26View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST26View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST26RowView Then
          Return New AKTEST26View(DirectCast(parentRow, AKTEST26RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST26Row Then
          Return New AKTEST26View(DirectCast(parentRow, AKTEST26Row), parentRelation)
        End If
        ' Other parent types are left to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function [NewRow]() As ModelRowBase
        ' InitRow prepares the fresh row before it is returned as a ModelRowBase.
        Return InitRow(New AKTEST26Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST26Row)
        End Get
      End Property

      Public Class AKTEST26Row

        Inherits BaseTypes.P6.AKTE.AKTEST26View.AKTEST26Table.AKTEST26Row

        Public Sub New(ByVal table As AKTEST26Table)
          MyBase.New(table)
        End Sub

      End Class
    End Class
#End Region

#Region "View"
    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class AKTEST26RowView
      Inherits BaseTypes.P6.AKTE.AKTEST26View.AKTEST26RowView


      ''' <summary>
      ''' Each view row keeps its container view and one inner table row.
      ''' </summary>
      Public Sub New(ByVal container As AKTEST26View,
                     ByVal innerRow As AKTEST26Table.AKTEST26Row)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class
End Namespace
