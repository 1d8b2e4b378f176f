' Provides strongly typed classes over a table nested under AKTE: a table, a row, a view and a
' view row, all derived from generated base types. BV_CMERKIDBERTable is the source of both rows
' and views. NewRow routes new rows through InitRow, and CreateView selects a BV_CMERKIDBERView
' constructor from the parent row's runtime type, or uses the master-table constructor when the
' parent is Nothing. The view wraps inner rows as BV_CMERKIDBERRowView instances. Unlike the
' AKTEST tables, this table does not override CreateChildTables. Clone copies by way of a
' protected parameterless instance and InitClone.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports PO7DataClassLibrary.P6.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERTable
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
  Public Class BV_CMERKIDBERView
    Inherits BaseTypes.P6.AKTE.BV_CMERKIDBERView


#Region "Constructors"

    '''<summary>Construction from MasterTable</summary>
    Public Sub New(ByVal mt As BV_CMERKIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The parent overloads mirror the type branches in CreateView, each forwarding the parent and
    ''' the relation to the base view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_CMERKIDBERRowView,
                   ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow,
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
      ' The DirectCast requires a BV_CMERKIDBERRow and throws otherwise; rows made by
      ' BV_CMERKIDBERTable.NewRow meet this.
      Return New BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function

    ''' <summary>Gets the type of the view-row, as <see cref="Type"/></summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Must stay equal to the type NewRow builds.
        Return GetType(BV_CMERKIDBERRowView)
      End Get
    End Property

#End Region

#Region "Subtable"

    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class BV_CMERKIDBERTable

      Inherits BaseTypes.P6.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERTable

      ''' <summary>
      ''' Clone calls this constructor to get an empty table for InitClone to fill.
      ''' </summary>
      Protected Sub New()
        ' prevent creation without owner
      End Sub

      ''' <summary>Construction from parent table</summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.new(parentTable)
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone has no parent table of its own; everything copied comes through InitClone.
        Return InitClone(New BV_CMERKIDBERTable())
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                            ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' The first true condition picks the constructor; for example, an
        ' AKTEView.AKTETable.AKTERow parent fails the Nothing check and the AKTERowView test, then
        ' matches the third branch.
        If parentRow Is Nothing Then
          Return New BV_CMERKIDBERView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New BV_CMERKIDBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New BV_CMERKIDBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_CMERKIDBERRowView Then
          Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_CMERKIDBERRow Then
          Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERRow), parentRelation)
        End If
        ' Any parent type not tested above is handled by the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function [NewRow]() As ModelRowBase
        ' Each new row is tied to this table and passed through InitRow before it is returned.
        Return InitRow(New BV_CMERKIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BV_CMERKIDBERRow)
        End Get
      End Property

      Public Class BV_CMERKIDBERRow

        Inherits BaseTypes.P6.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow

        Public Sub New(ByVal table As BV_CMERKIDBERTable)
          MyBase.New(table)
        End Sub

      End Class
    End Class
#End Region

#Region "View"
    ''' <summary>
    ''' Type define to strongly typed access to Master-Table
    ''' </summary>
    Public Class BV_CMERKIDBERRowView
      Inherits BaseTypes.P6.AKTE.BV_CMERKIDBERView.BV_CMERKIDBERRowView


      ''' <summary>
      ''' Links one inner BV_CMERKIDBERRow with the view that contains it.
      ''' </summary>
      Public Sub New(ByVal container As BV_CMERKIDBERView,
                     ByVal innerRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class
End Namespace
