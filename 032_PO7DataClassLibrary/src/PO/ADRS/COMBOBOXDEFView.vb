' Subclasses the COMBOBOXDEF base types from PO7DataClassLibrary.BaseTypes, for a table built
' beneath ADRSST01 that is itself parent to the COMBOBOXDEF_VALUEST00, ST01 and ST02 tables. A
' COMBOBOXDEFView shows the table's rows as COMBOBOXDEFRowView wrappers. It can span the table or
' sit under a parent row through a relation. The table's CreateView matches the parent row's
' runtime type to a view constructor, and its NewRow and RowType must agree on the row class.
Namespace PO.ADRS

Public Class COMBOBOXDEFView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEFView


  Public Sub New(ByVal mt As COMBOBOXDEFTable)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' The parent-row overloads cover an ADRSST01 row view or row, and a COMBOBOXDEF row view or row
  ''' when the table relates to itself. All of them forward to the base.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSST01View.ADRSST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As ADRSST01View.ADRSST01Table.ADRSST01Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property


  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' CType throws InvalidCastException unless innerRow is a COMBOBOXDEFRow; Nothing passes
    ' through to the row view.
    Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
  End Function


  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Must stay the class built in NewRow just above.
      Return GetType(COMBOBOXDEFRowView)
    End Get
  End Property

#Region "COMBOBOXDEFTable"

  Public Class COMBOBOXDEFTable : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEFView.COMBOBOXDEFTable

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' The only public constructor needs an ADRSST01Table, which matches the call in
    ''' ADRSST01Table.CreateChildTables.
    ''' </summary>
    Public Sub New(ByVal parentTable As ADRSST01View.ADRSST01Table)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy comes from the protected constructor without a parent, and InitClone's result is
      ' returned.
      Return InitClone(New COMBOBOXDEFTable)
    End Function

    Protected Overrides Sub CreateChildTables()
      ' Each of the three children is given Me; the COMBOBOXDEF_VALUEST00Table constructor accepts
      ' exactly a COMBOBOXDEFTable.
      Dim dummy0 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
      Dim dummy1 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
      Dim dummy2 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
    End Sub

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' Example: for a COMBOBOXDEFRowView parent the third TypeOf test matches, and the view is
      ' built under that row with parentRelation. For Nothing, the relation is ignored.
      If parentRow Is Nothing Then
        Return New COMBOBOXDEFView(Me)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01RowView Then
        Return New COMBOBOXDEFView(DirectCast(parentRow, ADRSST01View.ADRSST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01Table.ADRSST01Row Then
        Return New COMBOBOXDEFView(DirectCast(parentRow, ADRSST01View.ADRSST01Table.ADRSST01Row), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
        Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
        Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function


    ''' <summary>
    ''' Creates a new row in this table.
    ''' </summary>
    ''' <returns>A new row in memory.</returns>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Each call builds a fresh row tied to this table and returns whatever InitRow returns.
      Return InitRow(New COMBOBOXDEFRow(Me))
    End Function


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOBOXDEFRow)
      End Get
    End Property

#Region "COMBOBOXDEFRow"

    Public Class COMBOBOXDEFRow : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

      Public Sub New(ByVal table As COMBOBOXDEFTable)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

#End Region


#Region "COMBOBOXDEFRowView"

  Public Class COMBOBOXDEFRowView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEFView.COMBOBOXDEFRowView

    ''' <summary>
    ''' Pairs a container view with the inner row it wraps; both go straight to the base.
    ''' </summary>
    Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
