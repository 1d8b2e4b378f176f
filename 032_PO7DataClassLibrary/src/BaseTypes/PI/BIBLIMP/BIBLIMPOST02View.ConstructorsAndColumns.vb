Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBLIMP
  Partial Public Class BIBLIMPOST02View

    ''' <summary>
    ''' These fields are assigned only in CreateColumns. Until then, the matching column properties
    ''' return Nothing.
    ''' </summary>
    Protected _GROUPID_VALUEColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The fields form two groups of five, one group per child table, and both groups use the same
    ''' suffixes VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Adding another column
    ''' therefore takes a new field here, a new pair of lines in CreateColumns and a new property
    ''' below.
    ''' </summary>
    Protected _GROUPID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The GROUPVAL fields match the GROUPID fields one for one, but CreateColumns fills them from
    ''' GROUPVALTable instead of GROUPIDTable.
    ''' </summary>
    Protected _GROUPVAL_VALUEColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPVAL_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPVAL_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPVAL_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Protected _GROUPVAL_VALUEDBColumn As ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' Every constructor uses the same view name, whether the view covers the whole table or only
    ''' one parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLIMPOST02Table)
      ' This constructor passes the table itself, so the view is built over the whole
      ' BIBLIMPOST02Table rather than over the rows under one parent.
      MyBase.New("BIBLIMPO_BIBLIMPOST02", mt)
    End Sub

    ''' <summary>
    ''' The parent is a BIBLIMPO row view, and the relation is passed to the base constructor
    ''' unchanged together with that parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ModelRelation)
      MyBase.New("BIBLIMPO_BIBLIMPOST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This matches the previous constructor, but it takes the BIBLIMPO table row directly instead
    ''' of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
      MyBase.New("BIBLIMPO_BIBLIMPOST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent here is a row of this same view type, so a BIBLIMPOST02 view can be opened under
    ''' one of its own rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST02View.BIBLIMPOST02RowView, ByVal relation As ModelRelation)
      MyBase.New("BIBLIMPO_BIBLIMPOST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the table-row counterpart of the previous constructor, for a raw BIBLIMPOST02Row
    ''' parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row, ByVal relation As ModelRelation)
      MyBase.New("BIBLIMPO_BIBLIMPOST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Columns are added in a fixed order: all GROUPID columns first, then all GROUPVAL columns,
    ''' each group in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Moving
    ''' these lines around changes the order of the entries in Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The child tables are found by the same names their constructors registered. The cast fails
      ' if a table under that name has a different type.
      Dim _GROUPIDTable As GROUPIDTable = DirectCast(Me._tables.Value("GROUPID"), GROUPIDTable)
      Dim _GROUPVALTable As GROUPVALTable = DirectCast(Me._tables.Value("GROUPVAL"), GROUPVALTable)

      ' Each view column wraps one child column, and its name is the child table name plus an
      ' underscore plus the child column name, for example GROUPID_VALUE for
      ' GROUPIDTable.VALUEColumn.
      Me._GROUPID_VALUEColumn = New ModelColumn(Of System.String, System.String)("GROUPID_VALUE", _GROUPIDTable.VALUEColumn)
      ' The field is assigned before Add, so GROUPID_VALUEColumn returns the same object that
      ' Columns holds. Each later pair follows this pattern.
      Me.Columns.Add(Me._GROUPID_VALUEColumn)

      Me._GROUPID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("GROUPID_VALUEFIC", _GROUPIDTable.VALUEFICColumn)
      Me.Columns.Add(Me._GROUPID_VALUEFICColumn)

      Me._GROUPID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("GROUPID_VALUEQMODE", _GROUPIDTable.VALUEQMODEColumn)
      Me.Columns.Add(Me._GROUPID_VALUEQMODEColumn)

      Me._GROUPID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("GROUPID_VALUEINFOCONDPARAM", _GROUPIDTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._GROUPID_VALUEINFOCONDPARAMColumn)

      Me._GROUPID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("GROUPID_VALUEDB", _GROUPIDTable.VALUEDBColumn)
      Me.Columns.Add(Me._GROUPID_VALUEDBColumn)

      ' From here the same five columns are built again over GROUPVALTable. GROUPID_VALUE and
      ' GROUPVAL_VALUE differ only by their prefix and wrap columns of different child tables.
      Me._GROUPVAL_VALUEColumn = New ModelColumn(Of System.String, System.String)("GROUPVAL_VALUE", _GROUPVALTable.VALUEColumn)
      Me.Columns.Add(Me._GROUPVAL_VALUEColumn)

      Me._GROUPVAL_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("GROUPVAL_VALUEFIC", _GROUPVALTable.VALUEFICColumn)
      Me.Columns.Add(Me._GROUPVAL_VALUEFICColumn)

      Me._GROUPVAL_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("GROUPVAL_VALUEQMODE", _GROUPVALTable.VALUEQMODEColumn)
      Me.Columns.Add(Me._GROUPVAL_VALUEQMODEColumn)

      Me._GROUPVAL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("GROUPVAL_VALUEINFOCONDPARAM", _GROUPVALTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._GROUPVAL_VALUEINFOCONDPARAMColumn)

      Me._GROUPVAL_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("GROUPVAL_VALUEDB", _GROUPVALTable.VALUEDBColumn)
      Me.Columns.Add(Me._GROUPVAL_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Each property just returns its field. This gives typed access to a column without a lookup
    ''' by name in Columns.
    ''' </summary>
    Public ReadOnly Property GROUPID_VALUEColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GROUPID_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GROUPID_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GROUPID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GROUPID_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The GROUPVAL properties follow the same pattern and have the same timing rule as their
    ''' fields.
    ''' </summary>
    Public ReadOnly Property GROUPVAL_VALUEColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPVAL_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GROUPVAL_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPVAL_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GROUPVAL_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPVAL_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GROUPVAL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPVAL_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GROUPVAL_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
      Get
        Return Me._GROUPVAL_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The inner row must be a BIBLIMPOST02Row. Any other row type makes DirectCast throw an
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' The new row view receives Me along with the cast inner row, so it is built against the
      ' view that produced it.
      Return New BIBLIMPOST02RowView(Me, DirectCast(innerRow, BIBLIMPOST02Table.BIBLIMPOST02Row))
    End Function

    ''' <summary>
    ''' Must match the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' GetType yields the row type without building a row, so the type is available before any
        ' row exists.
        Return GetType(BIBLIMPOST02RowView)
      End Get
    End Property

  End Class
End Namespace
