' Subclasses the COMBOBOXDEF_VALUEST00 base types from PO7DataClassLibrary.BaseTypes, for one of
' the three tables that COMBOBOXDEFTable creates beneath itself. Its table does not override
' CreateChildTables, so whatever the base type does there applies. The view wraps each table row
' as a COMBOBOXDEF_VALUEST00RowView. The table's CreateView maps a parent row, whether a
' COMBOBOXDEF row or one of its own rows, to the matching view constructor.
Namespace PO.ADRS

Public Class COMBOBOXDEF_VALUEST00View : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST00View


  ''' <summary>
  ''' View built from the table alone; CreateView picks it when parentRow is Nothing.
  ''' </summary>
  Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' Takes a COMBOBOXDEF row view as parent. The next overload takes the raw COMBOBOXDEFRow, and
  ''' the two after it take rows of this table itself.
  ''' </summary>
  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property


  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' innerRow has to be a COMBOBOXDEF_VALUEST00Row or Nothing; otherwise CType raises
    ' InvalidCastException.
    Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
  End Function


  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      ' Agrees with the row view class that NewRow builds.
      Return GetType(COMBOBOXDEF_VALUEST00RowView)
    End Get
  End Property

#Region "COMBOBOXDEF_VALUEST00Table"

  Public Class COMBOBOXDEF_VALUEST00Table : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table

    ''' <summary>
    ''' Protected and parameterless, and Clone uses it to get an instance with no parent.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
      ' Requires a COMBOBOXDEFTable parent, which matches the call with Me in
      ' COMBOBOXDEFTable.CreateChildTables.
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy starts parentless; InitClone gets it, and its result becomes the clone.
      Return InitClone(New COMBOBOXDEF_VALUEST00Table)
    End Function

    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' The branches run in this order: Nothing, COMBOBOXDEFRowView, COMBOBOXDEFRow, its own row
      ' view, its own row, then MyBase. A COMBOBOXDEFRow parent, for example, fails the first two
      ' tests and matches the third. It is then cast so that the raw-row overload is chosen.
      If parentRow Is Nothing Then
        Return New COMBOBOXDEF_VALUEST00View(Me)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
      ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function


    ''' <summary>
    ''' Creates a new row in this table.
    ''' </summary>
    ''' <returns>A new row in memory.</returns>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' A new row owned by this table goes through InitRow before it is returned.
      Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
    End Function


    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' Must name the same class that NewRow constructs.
        Return GetType(COMBOBOXDEF_VALUEST00Row)
      End Get
    End Property

#Region "COMBOBOXDEF_VALUEST00Row"

    Public Class COMBOBOXDEF_VALUEST00Row : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

      ''' <summary>
      ''' Only a COMBOBOXDEF_VALUEST00Table can be passed as owner, so this row class is tied to
      ''' that table type.
      ''' </summary>
      Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
        MyBase.New(table)
      End Sub

    End Class

#End Region

  End Class

#End Region


#Region "COMBOBOXDEF_VALUEST00RowView"

  Public Class COMBOBOXDEF_VALUEST00RowView : Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

    Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
      ' Links the row view to its container view and inner row through the base constructor only.
      MyBase.New(container, innerRow)
    End Sub

  End Class

#End Region

End Class

End Namespace
