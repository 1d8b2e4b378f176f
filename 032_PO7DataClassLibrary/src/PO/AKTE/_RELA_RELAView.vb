' Adapts a generic table, row and row-view framework to one relation data set that sits under an
' AKTE row and can also nest under its own rows. _RELA_RELATable holds the rows and builds seven
' child tables beneath itself. Its CreateView picks the view constructor by the runtime type of
' the parent row. The view wraps each stored _RELA_RELARow in a _RELA_RELARowView through NewRow,
' and RowType reports that wrapper. Clone and NewRow both pass new objects through inherited Init
' helpers, so the returned objects keep these subclasses.
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Imports PO7DataClassLibrary.BaseTypes.PO

Namespace PO.AKTE
  Public Partial Class _RELA_RELAView
    Inherits BaseTypes.PO.AKTE._RELA_RELAView

    '#$CONDITIONAL_HOOKS

    Public Sub New(ByVal mt As _RELA_RELATable)
      MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Binds the view to the rows that the given relation links to one AKTE row, reached here
    ''' through its row view; the next constructor does the same for the bare AKTE row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' These two constructors allow nesting under a row of this same table, for relations that
    ''' point back into _RELA_RELA.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELARowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As _RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Reports True unconditionally, so the view is always offered for GUI binding.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    '#$BEGIN SUBCLASS
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' The cast throws InvalidCastException for any inner row that is not a _RELA_RELARow, so
      ' only rows from _RELA_RELATable may be wrapped.
      Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow: both name _RELA_RELARowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(_RELA_RELARowView)
      End Get
    End Property

    Partial Public Class _RELA_RELATable
      Inherits BaseTypes.PO.AKTE._RELA_RELAView._RELA_RELATable

      '#$BEGIN SHARED

      Protected Sub New()
        ' Parentless constructor reserved for Clone, which fills the instance through InitClone.
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' A fresh instance of this concrete class is passed to InitClone so the copy is still a
        ' _RELA_RELATable.
        Return Me.InitClone(New _RELA_RELATable)
      End Function

      Protected Overrides Sub CreateChildTables()
        ' Each child table receives this table as its parent through its constructor, and the
        ' local variables are never read again. The seven constructions run in the order written.
        Dim _rela_userdatzuidberTable As New _RELA_USERDATZUIDBERTable(Me)
        Dim _rela_userdataenidberTable As New _RELA_USERDATAENIDBERTable(Me)
        Dim _rela_leftcontextTable As New _RELA_LEFTCONTEXTTable(Me)
        Dim _rela_leftpkeyTable As New _RELA_LEFTPKEYTable(Me)
        Dim _rela_rightcontextTable As New _RELA_RIGHTCONTEXTTable(Me)
        Dim _rela_rightpkeyTable As New _RELA_RIGHTPKEYTable(Me)
        Dim _rela_relationTable As New _RELA_RELATIONTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        ' The first matching branch wins. Nothing yields an unparented view, while AKTE rows and
        ' same-table rows, each as row or row view, select the matching constructor. Unknown
        ' parent types are left to the base class.
        If parentRow Is Nothing Then
          Return New _RELA_RELAView(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New _RELA_RELAView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New _RELA_RELAView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELARowView Then
          Return New _RELA_RELAView(CType(parentRow, _RELA_RELARowView), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELATable._RELA_RELARow Then
          Return New _RELA_RELAView(CType(parentRow, _RELA_RELATable._RELA_RELARow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' InitRow prepares the row before it is returned, so callers get a ready _RELA_RELARow.
        Return Me.InitRow(New _RELA_RELARow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELARow)
        End Get
      End Property

      Partial Public Class _RELA_RELARow
        Inherits BaseTypes.PO.AKTE._RELA_RELAView._RELA_RELATable._RELA_RELARow

        '#$BEGIN COMMON

        Public Sub New(ByVal table As _RELA_RELATable)
          MyBase.New(table)
        End Sub
        '#$END COMMON

      End Class

    End Class

    '#$BEGIN SUBCLASS
    Partial Public Class _RELA_RELARowView
      Inherits BaseTypes.PO.AKTE._RELA_RELAView._RELA_RELARowView

      '#$BEGIN COMMON

      Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELATable._RELA_RELARow)
        MyBase.New(container, innerRow)
      End Sub

      '#$END COMMON

    End Class
  End Class
End Namespace
