' Supplies the concrete COMBOBOXDEF view, table, row and row-view classes, each of which only
' forwards its constructor arguments to the matching BaseTypes class. A COMBOBOXDEFTable sits
' under an ASSEST03Table and creates the VALUEST00, VALUEST01 and VALUEST02 tables beneath itself.
' When a view is requested, CreateView inspects the parent row's run-time type to choose a
' constructor. Every table row the view exposes comes back wrapped as a COMBOBOXDEFRowView.
Imports ObroFen.Data


Namespace PO.ASSE


  Public Class COMBOBOXDEFView
    Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEFView


    ''' <summary>
    ''' Unparented view over every row of the given table, returned by CreateView when no parent row
    ''' is supplied.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
      MyBase.New(mt)
    End Sub


    ''' <summary>
    ''' Ties the view to one ASSEST03 row, given as a row view or as a raw table row, through the
    ''' given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As ASSEST03View.ASSEST03RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ASSEST03View.ASSEST03Table.ASSEST03Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Overloads Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property


    ''' <summary>
    ''' Parent rows of COMBOBOXDEF's own types are accepted as well, giving a view nested under
    ''' another COMBOBOXDEF row.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Only a COMBOBOXDEFRow passes the DirectCast; a row of any other table raises
    ''' InvalidCastException instead of producing a row view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Reports the row-view class the view creates, while the table's RowType reports the raw row
    ''' class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property
    Public Class COMBOBOXDEFTable
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEFView.COMBOBOXDEFTable
      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As ASSEST03View.ASSEST03Table)
        MyBase.New(parentTable)
      End Sub
      ''' <summary>
      ''' The copy starts from the parentless protected constructor, and InitClone then fills it in
      ''' from this table.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New COMBOBOXDEFTable())
      End Function

      Protected Overrides Sub CreateChildTables()
        ' All three value tables are built with Me as parent and are not stored, so their
        ' constructors alone must register them with this table.
        Dim dump As Object
        dump = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        dump = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        dump = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      ''' <summary>
      ''' For example, passing an ASSEST03View.ASSEST03Table.ASSEST03Row matches the third test and
      ''' yields a view filtered through parentRelation; Nothing gives the unparented view and other
      ''' row types fall through to the base.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03RowView Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, ASSEST03View.ASSEST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is ASSEST03View.ASSEST03Table.ASSEST03Row Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, ASSEST03View.ASSEST03Table.ASSEST03Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function
      ''' <summary>
      ''' The new row is built for this table and passed through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      Public Class COMBOBOXDEFRow
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
        Public Sub New(ByVal table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class
    Public Class COMBOBOXDEFRowView
      Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.COMBOBOXDEFView.COMBOBOXDEFRowView
      Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class
  End Class


End Namespace
