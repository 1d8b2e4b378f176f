' Defines concrete view, table, row and row-view classes for ASSEST03 on top of the BaseTypes
' classes, and every constructor passes its arguments straight to the base. An ASSEST03Table is
' built under an ASSEView.ASSETable and creates its own COMBOBOXDEF and COMBOVARFIELD child
' tables. CreateView picks a view constructor from the run-time type of the parent row. The view
' then wraps each ASSEST03Row in an ASSEST03RowView.
Imports ObroFen.Data


Namespace PO.ASSE


  Public Class ASSEST03View
    Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST03View


    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As ASSEST03Table)
      MyBase.New(mt)
    End Sub


    ''' <summary>
    ''' Takes an ASSE parent, given either as a row view or as a raw table row, together with the
    ''' relation that links that parent to this view.
    ''' </summary>
    Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overloads Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property


    ''' <summary>
    ''' These overloads accept a parent that is itself an ASSEST03 row, so a view can be nested
    ''' under a row of its own table.
    ''' </summary>
    Public Sub New(ByVal parentRow As ASSEST03RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ASSEST03View.ASSEST03Table.ASSEST03Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' The DirectCast throws InvalidCastException unless innerRow is an ASSEST03Row, so only rows
    ''' from an ASSEST03Table can be wrapped.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New ASSEST03View.ASSEST03RowView(Me, DirectCast(innerRow, ASSEST03View.ASSEST03Table.ASSEST03Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ASSEST03RowView)
      End Get
    End Property
    Public Class ASSEST03Table
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST03View.ASSEST03Table
      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As ASSEView.ASSETable)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' Builds the copy with the protected parameterless constructor, which has no parent table,
      ''' and leaves the copying of state to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New ASSEST03Table())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' Each child gets Me as its parent, but the reference is thrown away here, so any link
        ' between child and parent has to be made by the child's constructor.
        Dim dump As Object
        dump = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        dump = New PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST03View.COMBOVARFIELDTable(Me)
      End Sub

      ''' <summary>
      ''' A parentRow that is an ASSEView.ASSERowView takes the second branch and gives a view bound
      ''' to that row and parentRelation; any parent row of an unlisted type goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New ASSEST03View(Me)
        ElseIf TypeOf parentRow Is ASSEView.ASSERowView Then
          Return New ASSEST03View(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEView.ASSETable.ASSERow Then
          Return New ASSEST03View(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03RowView Then
          Return New ASSEST03View(DirectCast(parentRow, ASSEST03View.ASSEST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03Table.ASSEST03Row Then
          Return New ASSEST03View(DirectCast(parentRow, ASSEST03View.ASSEST03Table.ASSEST03Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ASSEST03Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ASSEST03Row)
        End Get
      End Property

      Public Class ASSEST03Row
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST03View.ASSEST03Table.ASSEST03Row
        Public Sub New(ByVal table As ASSEST03Table)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class ASSEST03RowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST03View.ASSEST03RowView
      Public Sub New(ByVal container As ASSEST03View, ByVal innerRow As ASSEST03Table.ASSEST03Row)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class


End Namespace
