Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST15View
  Inherits Global.ObroFen.Data.Specialized.ModelView

#Region "Public Properties"
  ''' <summary>
  ''' Both type arguments are String, matching the String source column AKTEST15Table.SENIOSTColumn.
  ''' AKTEST15RowView.AKTEST15_SENIOST reads and writes through this column object.
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIOSTColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._AKTEST15_SENIOSTColumn
    End Get
  End Property
  ''' <summary>
  ''' Bound to AKTEST15Table.SENIODTColumn, whose column default is DateTime.MinValue.
  ''' AKTEST15RowView.AKTEST15_SENIODT reads and writes through it.
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIODTColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Get
      Return Me._AKTEST15_SENIODTColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the second of the three date columns. Like the other two, it uses DateTime for both
  ''' type arguments, not Nullable(Of DateTime).
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIOANMDTColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Get
      Return Me._AKTEST15_SENIOANMDTColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the third date column, bound to AKTEST15Table.SENIOPRIDTColumn in CreateColumns.
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIOPRIDTColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Get
      Return Me._AKTEST15_SENIOPRIDTColumn
    End Get
  End Property
  ''' <summary>
  ''' Nullable(Of Boolean) on both sides keeps the three states of the table column SENIOTEIL: True,
  ''' False and Nothing.
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIOTEILColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))
    Get
      Return Me._AKTEST15_SENIOTEILColumn
    End Get
  End Property
  ''' <summary>
  ''' Same three-state type as AKTEST15_SENIOTEILColumn, bound to SENIOAUSWOColumn of the main
  ''' table.
  ''' </summary>
  Public ReadOnly Property AKTEST15_SENIOAUSWOColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))
    Get
      Return Me._AKTEST15_SENIOAUSWOColumn
    End Get
  End Property
  ''' <summary>
  ''' Bound to SENIOANMAZTable.VALUEColumn, which is the column AKTEST15Row.SENIOANMAZ_DESC returns.
  ''' The row view shows it under the display name SENIOANMAZ_DESC.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOANMAZ_VALUEColumn
    End Get
  End Property
  ''' <summary>
  ''' Nothing in this file writes VALUEFIC except the plain setters of SENIOANMAZRow and
  ''' AKTEST15RowView.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOANMAZ_VALUEFICColumn
    End Get
  End Property
  ''' <summary>
  ''' Like VALUEFIC, VALUEQMODE has no logic attached in this file beyond Get and Set.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOANMAZ_VALUEQMODEColumn
    End Get
  End Property
  ''' <summary>
  ''' Nothing in this file writes VALUEINFOCONDPARAM except the plain setters of the row and the row
  ''' view.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOANMAZ_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' Bound to VALUEDB, the stored value that AKTEST15Row.SENIOANMAZ returns and sets. The row view
  ''' shows it under the plain name SENIOANMAZ.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZ_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOANMAZ_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The SENIOAZ group starts here. It has the same five columns as the SENIOANMAZ group, taken
  ''' from the SENIOAZ child table.
  ''' </summary>
  Public ReadOnly Property SENIOAZ_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOAZ_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property SENIOAZ_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOAZ_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property SENIOAZ_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOAZ_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property SENIOAZ_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOAZ_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the SENIOAZ stored value, the column AKTEST15Row.SENIOAZ reads and writes.
  ''' </summary>
  Public ReadOnly Property SENIOAZ_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOAZ_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The SENIOLD group starts here and has seven columns: the usual five plus VALUE1 and VALUE2.
  ''' </summary>
  Public ReadOnly Property SENIOLD_VALUEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property SENIOLD_VALUEFICColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property SENIOLD_VALUEQMODEColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property SENIOLD_VALUEINFOCONDPARAMColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' This is the SENIOLD stored value. When AKTEST15Row.SENIOLD changes it, that setter also sets
  ''' VALUE1 and VALUE2 to Nothing.
  ''' </summary>
  Public ReadOnly Property SENIOLD_VALUEDBColumn() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' The source column SENIOLDTable.VALUE1Column is the one that SENIOLDTable.AddColumns tags with
  ''' ColFunction "GALBETO".
  ''' </summary>
  Public ReadOnly Property SENIOLD_VALUE1Column() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUE1Column
    End Get
  End Property
  ''' <summary>
  ''' The source column SENIOLDTable.VALUE2Column is tagged with ColFunction "BULAANZ" in
  ''' SENIOLDTable.AddColumns.
  ''' </summary>
  Public ReadOnly Property SENIOLD_VALUE2Column() As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Get
      Return Me._SENIOLD_VALUE2Column
    End Get
  End Property
  ''' <summary>
  ''' These backing fields are assigned in CreateColumns. Until that has run, the column properties
  ''' above return Nothing.
  ''' </summary>
  Protected _AKTEST15_SENIOSTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  ''' <summary>
  ''' Each field type repeats the type of the property that returns it, so changing one means
  ''' changing the other as well.
  ''' </summary>
  Protected _AKTEST15_SENIODTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _AKTEST15_SENIOANMDTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _AKTEST15_SENIOPRIDTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _AKTEST15_SENIOTEILColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))
  Protected _AKTEST15_SENIOAUSWOColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))
  ''' <summary>
  ''' There are five fields each for SENIOANMAZ and SENIOAZ, seven for SENIOLD, and six for AKTEST15
  ''' itself. That makes 23 view columns, each exposed by one property above and one in
  ''' AKTEST15RowView.
  ''' </summary>
  Protected _SENIOANMAZ_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOANMAZ_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOANMAZ_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOANMAZ_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOANMAZ_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOAZ_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOAZ_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOAZ_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOAZ_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOAZ_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  ''' <summary>
  ''' Only the SENIOLD value list has VALUE1 and VALUE2; the other two value lists have no such
  ''' columns.
  ''' </summary>
  Protected _SENIOLD_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
  Protected _SENIOLD_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

#End Region

#Region "Constructors"
  ''' <summary>
  ''' Every constructor passes the same view name, "AKTE_AKTEST15". The first covers a whole table,
  ''' and the others restrict the view to a parent row through the given relation.
  ''' </summary>
  Public Sub New(ByVal mt As AKTEST15Table)
    ' AKTEST15Table.CreateView uses this constructor when it gets no parent row, and the view is
    ' built over mt.
    MyBase.New("AKTE_AKTEST15", mt)
  End Sub
  Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' CreateView calls this constructor when the parent is an AKTE row view, and passes on the
    ' relation it received unchanged.
    MyBase.New("AKTE_AKTEST15", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' Same as the constructor above, but for an AKTE table row instead of a row view.
    MyBase.New("AKTE_AKTEST15", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As AKTEST15RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' Takes a row view of this same view as parent; CreateView picks it when parentRow is an
    ' AKTEST15RowView.
    MyBase.New("AKTE_AKTEST15", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As AKTEST15Table.AKTEST15Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
    ' Table-row counterpart of the constructor above. It is the last of the four row types that
    ' CreateView checks.
    MyBase.New("AKTE_AKTEST15", parentRow, relation)
  End Sub
#End Region

#Region "Overrides"
  ''' <summary>
  ''' The four tables are fetched from _tables by name. DirectCast throws InvalidCastException if an
  ''' entry has another type. Each view column is named Table_Column and bound to its source column.
  ''' The order of Columns.Add gives the column order of the view. The key columns PKEY, REFPKEY and
  ''' IDX are not exposed.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' The keys are the same strings each table passes to its base constructor, for example
    ' "AKTEST15" in AKTEST15Table.New. Renaming a table without changing the key here breaks this
    ' lookup.
    Dim aKTEST15Table1 As AKTEST15Table = DirectCast(Me._tables("AKTEST15"), AKTEST15Table)
    Dim sENIOANMAZTable1 As SENIOANMAZTable = DirectCast(Me._tables("SENIOANMAZ"), SENIOANMAZTable)
    Dim sENIOAZTable1 As SENIOAZTable = DirectCast(Me._tables("SENIOAZ"), SENIOAZTable)
    Dim sENIOLDTable1 As SENIOLDTable = DirectCast(Me._tables("SENIOLD"), SENIOLDTable)

    ' The third argument is Nothing for every view column.
    Me._AKTEST15_SENIOSTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("AKTEST15_SENIOST"), aKTEST15Table1.SENIOSTColumn, Nothing)
    ' Each Add comes right after the matching assignment, so Columns and the typed field hold the
    ' same column object.
    Me.Columns.Add(Me._AKTEST15_SENIOSTColumn)
    ' All 23 view columns use the same type for both type arguments, namely the value type of
    ' their source column.
    Me._AKTEST15_SENIODTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)(("AKTEST15_SENIODT"), aKTEST15Table1.SENIODTColumn, Nothing)
    Me.Columns.Add(Me._AKTEST15_SENIODTColumn)
    Me._AKTEST15_SENIOANMDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)(("AKTEST15_SENIOANMDT"), aKTEST15Table1.SENIOANMDTColumn, Nothing)
    Me.Columns.Add(Me._AKTEST15_SENIOANMDTColumn)
    Me._AKTEST15_SENIOPRIDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)(("AKTEST15_SENIOPRIDT"), aKTEST15Table1.SENIOPRIDTColumn, Nothing)
    Me.Columns.Add(Me._AKTEST15_SENIOPRIDTColumn)
    ' SENIOTEIL and SENIOAUSWO keep Nullable(Of Boolean) here to match the table's columns.
    Me._AKTEST15_SENIOTEILColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))(("AKTEST15_SENIOTEIL"), aKTEST15Table1.SENIOTEILColumn, Nothing)
    Me.Columns.Add(Me._AKTEST15_SENIOTEILColumn)
    Me._AKTEST15_SENIOAUSWOColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean), System.Nullable(Of System.Boolean))(("AKTEST15_SENIOAUSWO"), aKTEST15Table1.SENIOAUSWOColumn, Nothing)
    Me.Columns.Add(Me._AKTEST15_SENIOAUSWOColumn)
    ' From here on, the source columns belong to the SENIOANMAZ child table fetched above. They
    ' follow that table's own order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
    Me._SENIOANMAZ_VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOANMAZ_VALUE"), sENIOANMAZTable1.VALUEColumn, Nothing)
    Me.Columns.Add(Me._SENIOANMAZ_VALUEColumn)
    Me._SENIOANMAZ_VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOANMAZ_VALUEFIC"), sENIOANMAZTable1.VALUEFICColumn, Nothing)
    Me.Columns.Add(Me._SENIOANMAZ_VALUEFICColumn)
    Me._SENIOANMAZ_VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOANMAZ_VALUEQMODE"), sENIOANMAZTable1.VALUEQMODEColumn, Nothing)
    Me.Columns.Add(Me._SENIOANMAZ_VALUEQMODEColumn)
    Me._SENIOANMAZ_VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOANMAZ_VALUEINFOCONDPARAM"), sENIOANMAZTable1.VALUEINFOCONDPARAMColumn, Nothing)
    Me.Columns.Add(Me._SENIOANMAZ_VALUEINFOCONDPARAMColumn)
    ' VALUEDB comes last in this group, as it does in the child table, although it is the stored
    ' value that AKTEST15Row.SENIOANMAZ returns.
    Me._SENIOANMAZ_VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOANMAZ_VALUEDB"), sENIOANMAZTable1.VALUEDBColumn, Nothing)
    Me.Columns.Add(Me._SENIOANMAZ_VALUEDBColumn)
    ' The SENIOAZ group repeats the same five columns and the same order, taken from the SENIOAZ
    ' child table.
    Me._SENIOAZ_VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOAZ_VALUE"), sENIOAZTable1.VALUEColumn, Nothing)
    Me.Columns.Add(Me._SENIOAZ_VALUEColumn)
    Me._SENIOAZ_VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOAZ_VALUEFIC"), sENIOAZTable1.VALUEFICColumn, Nothing)
    Me.Columns.Add(Me._SENIOAZ_VALUEFICColumn)
    Me._SENIOAZ_VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOAZ_VALUEQMODE"), sENIOAZTable1.VALUEQMODEColumn, Nothing)
    Me.Columns.Add(Me._SENIOAZ_VALUEQMODEColumn)
    Me._SENIOAZ_VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOAZ_VALUEINFOCONDPARAM"), sENIOAZTable1.VALUEINFOCONDPARAMColumn, Nothing)
    Me.Columns.Add(Me._SENIOAZ_VALUEINFOCONDPARAMColumn)
    Me._SENIOAZ_VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOAZ_VALUEDB"), sENIOAZTable1.VALUEDBColumn, Nothing)
    Me.Columns.Add(Me._SENIOAZ_VALUEDBColumn)
    ' The SENIOLD group takes the same five columns plus VALUE1 and VALUE2 from the SENIOLD child
    ' table, seven in all.
    Me._SENIOLD_VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUE"), sENIOLDTable1.VALUEColumn, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUEColumn)
    Me._SENIOLD_VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUEFIC"), sENIOLDTable1.VALUEFICColumn, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUEFICColumn)
    Me._SENIOLD_VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUEQMODE"), sENIOLDTable1.VALUEQMODEColumn, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUEQMODEColumn)
    Me._SENIOLD_VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUEINFOCONDPARAM"), sENIOLDTable1.VALUEINFOCONDPARAMColumn, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUEINFOCONDPARAMColumn)
    Me._SENIOLD_VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUEDB"), sENIOLDTable1.VALUEDBColumn, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUEDBColumn)
    ' The source is SENIOLDTable.VALUE1Column, the column that carries the ColFunction tag. The
    ' view column is a separate object built here, and nothing shown sets a tag on it.
    Me._SENIOLD_VALUE1Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUE1"), sENIOLDTable1.VALUE1Column, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUE1Column)
    ' This is the last Add, so SENIOLD_VALUE2 is the final column of the view.
    Me._SENIOLD_VALUE2Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)(("SENIOLD_VALUE2"), sENIOLDTable1.VALUE2Column, Nothing)
    Me.Columns.Add(Me._SENIOLD_VALUE2Column)

  End Sub
  ''' <summary>
  ''' innerRow must be an AKTEST15Row; DirectCast throws for any other row type.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
    ' Me becomes the row view's container, and every property of AKTEST15RowView casts that
    ' container back to AKTEST15View.
    Return New AKTEST15RowView(Me, DirectCast(innerRow, AKTEST15Table.AKTEST15Row))
  End Function
  ''' <summary>
  ''' Must stay in step with the type that NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(AKTEST15RowView)
    End Get
  End Property
#End Region

  ''' <summary>
  ''' Main table of the entry: key and reference columns, IDX, status, three dates and two nullable
  ''' flags. The three value lists are child tables linked through REFPKEY.
  ''' </summary>
  Public Class AKTEST15Table
    Inherits Global.ObroFen.Data.Specialized.ModelTable
#Region "Public Fields"
    ''' <summary>
    ''' PKEYColumn is the only column created with IsPKey = True. The relations of the parent-table
    ''' constructor and the lookups in the *_Row properties use its value.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' REFPKEYMAIN is not part of any relation or of AKTEST15View. In this file only the row's own
    ''' REFPKEYMAIN setter writes it.
    ''' </summary>
    Public ReadOnly REFPKEYMAINColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly SENIOSTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly SENIODTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly SENIOANMDTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly SENIOPRIDTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly SENIOTEILColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))
    Public ReadOnly SENIOAUSWOColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))
#End Region

#Region "Constructors"
    ''' <summary>
    ''' This constructor is used by Clone. It builds only the columns: no child tables and no
    ''' relations, unlike the constructor that takes a parent table.
    ''' </summary>
    Protected Sub New()
      ' This constructor passes only the table name, while the other constructor also hands over
      ' the AKTE parent table.
      MyBase.New("AKTEST15")
      ' PKEY is the only column marked IsPKey. REFPKEY and REFPKEYMAIN are plain string columns.
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.REFPKEYMAINColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEYMAIN"), Nothing)
      ' IDX defaults to 0.
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.SENIOSTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("SENIOST"), Nothing)
      ' Dates cannot be Nothing, so all three date columns default to DateTime.MinValue. Code that
      ' tests for an unset date must compare against MinValue.
      Me.SENIODTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIODT"), System.DateTime.MinValue)
      Me.SENIOANMDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIOANMDT"), System.DateTime.MinValue)
      Me.SENIOPRIDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIOPRIDT"), System.DateTime.MinValue)
      ' Both flags are Nullable(Of Boolean) with a default of Nothing. They have three states, and
      ' Nothing means not set.
      Me.SENIOTEILColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))(("SENIOTEIL"), Nothing)
      Me.SENIOAUSWOColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))(("SENIOAUSWO"), Nothing)
      ' The column fields are ReadOnly and assigned above, so AddColumns must run after them.
      ' Called earlier, it would add Nothing for every column.
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' The order of steps matters. Columns are added first because the relations look up "PKEY" in
    ''' Columns. Child tables come next because Me.Column("SENIOANMAZ", "REFPKEY") resolves a column
    ''' of a child table by name. InitClass runs last, as in the other constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)
      ' The parent table is handed to the base constructor together with the table name.
      MyBase.New("AKTEST15", parentTable)
      ' The ten column fields are built exactly as in the parameterless constructor. A change to a
      ' name, a default or IsPKey has to be made in both places.
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.REFPKEYMAINColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEYMAIN"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.SENIOSTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("SENIOST"), Nothing)
      Me.SENIODTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIODT"), System.DateTime.MinValue)
      Me.SENIOANMDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIOANMDT"), System.DateTime.MinValue)
      Me.SENIOPRIDTColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.DateTime)(("SENIOPRIDT"), System.DateTime.MinValue)
      Me.SENIOTEILColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))(("SENIOTEIL"), Nothing)
      Me.SENIOAUSWOColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Nullable(Of System.Boolean))(("SENIOAUSWO"), Nothing)
      AddColumns()
      ' CreateChildTables is Overridable and called from this constructor. A derived override
      ' therefore runs before the derived class's own field initializers and constructor body.
      CreateChildTables()
      ' Each relation joins this table's PKEY to the child's REFPKEY. That is the same pair the
      ' *_Row properties search by, so both must change together.
      Me.CreateRelation("AKTEST15_SENIOANMAZ", Columns.Column("PKEY"), Me.Column("SENIOANMAZ", "REFPKEY"), True)
      Me.CreateRelation("AKTEST15_SENIOAZ", Columns.Column("PKEY"), Me.Column("SENIOAZ", "REFPKEY"), True)
      Me.CreateRelation("AKTEST15_SENIOLD", Columns.Column("PKEY"), Me.Column("SENIOLD", "REFPKEY"), True)
      ' InitClass runs only after all three relations exist.
      InitClass()
    End Sub
#End Region

#Region "Overrides"
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' New AKTEST15Table() always creates this exact type, so a derived table that does not
      ' override Clone gets an AKTEST15Table back.
      Return InitClone(New AKTEST15Table())
    End Function
#End Region

    ''' <summary>
    ''' AddColumns is Protected and not Overridable. Each constructor calls it once, after all ten
    ''' column fields are set, and the add order from PKEY to SENIOAUSWO is the table's column
    ''' order.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.REFPKEYMAINColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.SENIOSTColumn)
      Me.Columns.Add(Me.SENIODTColumn)
      Me.Columns.Add(Me.SENIOANMDTColumn)
      Me.Columns.Add(Me.SENIOPRIDTColumn)
      Me.Columns.Add(Me.SENIOTEILColumn)
      Me.Columns.Add(Me.SENIOAUSWOColumn)

    End Sub

    ''' <summary>
    ''' Each child table gets Me as its parent, which hands this table to the ModelTable base
    ''' constructor. The locals are not used afterwards; the child tables are later reached by name
    ''' through Column(...) and GetSafeChildTableProperties. An override must keep the names
    ''' SENIOANMAZ, SENIOAZ and SENIOLD, because the constructor's relations use them.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

      Dim sENIOANMAZTable1 As New SENIOANMAZTable(Me)
      Dim sENIOAZTable1 As New SENIOAZTable(Me)
      Dim sENIOLDTable1 As New SENIOLDTable(Me)

    End Sub

    ''' <summary>
    ''' With no parent row, the view covers the whole table. Known parent row types get the matching
    ''' view constructor together with parentRelation. Any other row type falls through to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
      ' parentRelation is not used in this branch, because a view over the whole table ignores it.
      If parentRow Is Nothing Then
        Return New AKTEST15View(Me)
      Else
        ' The type checks run in order and the first match wins: first the AKTE row view and AKTE
        ' table row, then this table's own row view and row.
        If TypeOf parentRow Is AKTEView.AKTERowView Then
          Return New AKTEST15View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST15View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15RowView Then
          ' A row view of AKTEST15 as parent gives an AKTEST15View placed under that row.
          Return New AKTEST15View(DirectCast(parentRow, AKTEST15View.AKTEST15RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST15View.AKTEST15Table.AKTEST15Row Then
          Return New AKTEST15View(DirectCast(parentRow, AKTEST15View.AKTEST15Table.AKTEST15Row), parentRelation)
        Else
          ' Any other parent row type, for example a SENIOANMAZRow, is handed to the base
          ' implementation unchanged.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End If
    End Function

    ''' <summary>
    ''' PrimaryKeyColumn comes from the base class; in this table, PKEYColumn is the only column
    ''' marked IsPKey.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      ' Every new row gets its RowIdentifier as primary key, so it has a key before it is added to
      ' a table.
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' InitRow runs on the new row before it is returned. The row is not added to the table here;
    ''' adding it is left to the caller.
    ''' </summary>
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New AKTEST15Row(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Must name the same type that NewRow creates.
        Return (GetType(AKTEST15Row))
      End Get
    End Property

    ''' <summary>
    ''' This is the main table of the entry. The three value-list tables report CHILD instead.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.STANDARD
      End Get
    End Property

#Region "AKTEST15Row"
    ''' <summary>
    ''' Typed row of AKTEST15. Each property casts _container to AKTEST15Table, so the row only
    ''' works inside that table or a table derived from it.
    ''' </summary>
    Public Class AKTEST15Row
      Inherits Global.ObroFen.Data.ModelRow
      ''' <summary>
      ''' The cast widens to ModelTable and cannot fail, so any AKTEST15Table or derived table is
      ''' accepted.
      ''' </summary>
      Public Sub New(ByVal table As AKTEST15Table)
        MyBase.New(DirectCast(table, Global.ObroFen.Data.ModelTable))
      End Sub
#Region "Public Properties"
      ''' <summary>
      ''' If PKEY changes after child rows exist, those rows still carry the old key. The next read
      ''' of SENIOANMAZ_Row, SENIOAZ_Row or SENIOLD_Row finds nothing under the new key and creates
      ''' a fresh child row.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, AKTEST15Table).PKEYColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' The REFPKEY of this row is not used by any lookup in this file; only the child tables'
      ''' REFPKEY column is searched.
      ''' </summary>
      Public Property REFPKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, AKTEST15Table).REFPKEYColumn, value)
        End Set
    End Property
      Public Property REFPKEYMAIN() As System.String
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).REFPKEYMAINColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, AKTEST15Table).REFPKEYMAINColumn, value)
        End Set
    End Property
      Public Property IDX() As System.Int32
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, AKTEST15Table).IDXColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' SENIOST is a plain string column of the main table, with no logic beyond Get and Set.
      ''' </summary>
      Public Property SENIOST() As System.String
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIOSTColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, AKTEST15Table).SENIOSTColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' Example: on a row whose SENIODT was never set, this returns DateTime.MinValue (0001-01-01
      ''' 00:00:00), not Nothing.
      ''' </summary>
      Public Property SENIODT() As System.DateTime
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIODTColumn)
        End Get
        Set(ByVal value As System.DateTime)
            Me.Set(DirectCast(_container, AKTEST15Table).SENIODTColumn, value)
        End Set
    End Property
      Public Property SENIOANMDT() As System.DateTime
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIOANMDTColumn)
        End Get
        Set(ByVal value As System.DateTime)
            Me.Set(DirectCast(_container, AKTEST15Table).SENIOANMDTColumn, value)
        End Set
    End Property
      Public Property SENIOPRIDT() As System.DateTime
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIOPRIDTColumn)
        End Get
        Set(ByVal value As System.DateTime)
            Me.Set(DirectCast(_container, AKTEST15Table).SENIOPRIDTColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' In VB, If row.SENIOTEIL Then treats Nothing like False. Code that must tell "not set"
      ''' apart from False has to check HasValue first.
      ''' </summary>
      Public Property SENIOTEIL() As System.Nullable(Of System.Boolean)
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIOTEILColumn)
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            Me.Set(DirectCast(_container, AKTEST15Table).SENIOTEILColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' SENIOAUSWO has the same three states as SENIOTEIL and the same pitfall in If conditions.
      ''' </summary>
      Public Property SENIOAUSWO() As System.Nullable(Of System.Boolean)
        Get
            Return Me.Get(DirectCast(_container, AKTEST15Table).SENIOAUSWOColumn)
        End Get
        Set(ByVal value As System.Nullable(Of System.Boolean))
            Me.Set(DirectCast(_container, AKTEST15Table).SENIOAUSWOColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' The DirectCast throws InvalidCastException if the table returned for "SENIOANMAZ" is not a
    ''' SENIOANMAZTable. The name must match the one SENIOANMAZTable passes to its base.
    ''' </summary>
    Public ReadOnly Property SENIOANMAZ_Row() As SENIOANMAZTable.SENIOANMAZRow
      Get
        ' Reading this property changes data. When no SENIOANMAZ row refers to this entry, a new
        ' one is created and added to the child table. So the SENIOANMAZ and SENIOANMAZ_DESC
        ' getters can add rows too.
        Dim childTable As SENIOANMAZTable = DirectCast(Me.GetSafeChildTableProperties("SENIOANMAZ"), SENIOANMAZTable)
        ' Example: with PKEY "K1", only child rows whose REFPKEY is "K1" come back; rows of other
        ' entries in the same child table are not returned.
        Dim foundRows As Global.ObroFen.Data.Collections.ModelRowCollection =
              childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
        ' The lookup goes through the REFPKEY index, keyed by this row's PKEY. A nonzero Count
        ' converts to True. If several child rows share the key, only the first is used and the
        ' others are left as they are.
        If foundRows.Count Then
          Return DirectCast(foundRows(0), SENIOANMAZTable.SENIOANMAZRow)
        Else
          ' SENIOANMAZTable.NewRow creates a SENIOANMAZRow, so this cast matches the type it
          ' returns.
          Dim childRow As SENIOANMAZTable.SENIOANMAZRow = DirectCast(childTable.NewRow(), SENIOANMAZTable.SENIOANMAZRow)
          ' NewRow has already set the key to the RowIdentifier in InitRow. Here it is overwritten
          ' with a new Guid in "N" format, which is 32 hex digits with no hyphens.
          childRow.PKEY = System.Guid.NewGuid().ToString("N")
          ' REFPKEY must equal this row's PKEY. Otherwise the next read would not find the row
          ' through the REFPKEY index and would create another one.
          childRow.REFPKEY = Me.PKEY
          ' The row enters the child table only after both PKEY and REFPKEY are set.
          childTable.AddRow(childRow)
          Return childRow
        End If
      End Get
    End Property


    ''' <summary>
    ''' The stored value lives in VALUEDB and the description in VALUE. Reading goes through
    ''' SENIOANMAZ_Row, so it creates the child row if it is missing.
    ''' </summary>
    Public Property SENIOANMAZ() As String
      Get
        ' Example: on a new entry with no SENIOANMAZ row, this creates one, adds it and returns
        ' its VALUEDB, which is the column default Nothing.
        Return SENIOANMAZ_Row.VALUEDB

      End Get
      Set(ByVal value As String)
        ' With evaluates SENIOANMAZ_Row once, so the comparison and both writes go to the same
        ' child row after a single lookup.
        With SENIOANMAZ_Row
          ' Both columns are written only when CommonFunctions.Compare.String reports a
          ' difference. Assigning the same value again leaves a description that was set in VALUE
          ' by other means.
          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
            ' Example: with VALUEDB "A" and value "B", both VALUEDB and VALUE become "B".
            ' Assigning "B" again then writes nothing.
            .VALUEDB = value
            ' VALUE receives the same string as VALUEDB, so SENIOANMAZ_DESC returns the stored
            ' value until VALUE is changed elsewhere.
            .VALUE = value
          End If
        End With
      End Set
    End Property
    '''<summary>
    ''' SENIOANMAZ Beschreibung
    '''</summary>
    Public ReadOnly Property SENIOANMAZ_DESC() As String
      Get
        Return SENIOANMAZ_Row.VALUE
      End Get
    End Property

    ''' <summary>
    ''' Looks up the table named "SENIOAZ", the name SENIOAZTable gives its base. A table of any
    ''' other type under that name makes the DirectCast throw.
    ''' </summary>
    Public ReadOnly Property SENIOAZ_Row() As SENIOAZTable.SENIOAZRow
      Get
        ' Same lazy creation as SENIOANMAZ_Row: a missing SENIOAZ row is created, given a Guid key
        ' and linked through REFPKEY. Reading this property can therefore add a row.
        Dim childTable As SENIOAZTable = DirectCast(Me.GetSafeChildTableProperties("SENIOAZ"), SENIOAZTable)
        ' The REFPKEY index of SENIOAZ is searched with this row's PKEY, the same pair of columns
        ' the AKTEST15_SENIOAZ relation joins.
        Dim foundRows As Global.ObroFen.Data.Collections.ModelRowCollection =
              childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
        ' A nonzero Count converts to True. With several matching rows, only the first is
        ' returned.
        If foundRows.Count Then
          Return DirectCast(foundRows(0), SENIOAZTable.SENIOAZRow)
        Else
          ' SENIOAZTable.NewRow runs InitRow, which sets the key to the RowIdentifier; the next
          ' step replaces that key.
          Dim childRow As SENIOAZTable.SENIOAZRow = DirectCast(childTable.NewRow(), SENIOAZTable.SENIOAZRow)
          ' The Guid string becomes the child row's own key and is independent of this row's PKEY.
          childRow.PKEY = System.Guid.NewGuid().ToString("N")
          childRow.REFPKEY = Me.PKEY
          ' AddRow comes after both keys are set, in the same order as in SENIOANMAZ_Row.
          childTable.AddRow(childRow)
          Return childRow
        End If
      End Get
    End Property

    ''' <summary>
    ''' Same pairing as SENIOANMAZ: the getter returns VALUEDB, and the setter writes VALUEDB and
    ''' VALUE together, only on a change.
    ''' </summary>
    Public Property SENIOAZ() As String
      Get
        ' Returns VALUEDB of the first SENIOAZ row found for this entry. If there is none, an
        ' empty row is created first and the result is Nothing.
        Return SENIOAZ_Row.VALUEDB

      End Get
      Set(ByVal value As String)
        ' SENIOAZ_Row is read once for the whole With block.
        With SENIOAZ_Row
          ' Compare.String decides whether the strings are equal, and when it reports equality the
          ' setter writes nothing.
          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
            .VALUEDB = value
            ' VALUE gets the same string, so SENIOAZ and SENIOAZ_DESC return the same value right
            ' after a change.
            .VALUE = value
          End If
        End With
      End Set
    End Property

    '''<summary>
    ''' SENIOAZ Beschreibung
    '''</summary>
    Public ReadOnly Property SENIOAZ_DESC() As String
      Get
        ' Reads VALUE of the same child row that SENIOAZ uses, and likewise creates that row if it
        ' is missing.
        Return SENIOAZ_Row.VALUE
      End Get
    End Property
    ''' <summary>
    ''' The table name "SENIOLD" must match the name SENIOLDTable passes to its base, both for this
    ''' lookup and for the AKTEST15_SENIOLD relation.
    ''' </summary>
    Public ReadOnly Property SENIOLD_Row() As SENIOLDTable.SENIOLDRow
      Get
        ' Same lazy creation as SENIOANMAZ_Row. A missing SENIOLD row is created and linked, so
        ' reading SENIOLD or SENIOLD_DESC can add a row.
        Dim childTable As SENIOLDTable = DirectCast(Me.GetSafeChildTableProperties("SENIOLD"), SENIOLDTable)
        ' This is an index lookup on REFPKEY with this row's PKEY, as in the other two *_Row
        ' properties.
        Dim foundRows As Global.ObroFen.Data.Collections.ModelRowCollection =
              childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
        ' A nonzero Count converts to True. With several matching rows, only the first is
        ' returned.
        If foundRows.Count Then
          Return DirectCast(foundRows(0), SENIOLDTable.SENIOLDRow)
        Else
          Dim childRow As SENIOLDTable.SENIOLDRow = DirectCast(childTable.NewRow(), SENIOLDTable.SENIOLDRow)
          ' The Guid string replaces the RowIdentifier key that InitRow wrote.
          childRow.PKEY = System.Guid.NewGuid().ToString("N")
          ' REFPKEY ties the new row to this entry; without it, the index lookup above would not
          ' find the row next time.
          childRow.REFPKEY = Me.PKEY
          ' The row is added to SENIOLD only after both keys are set.
          childTable.AddRow(childRow)
          Return childRow
        End If
      End Get
    End Property

    ''' <summary>
    ''' Unlike the other two value lists, a changed SENIOLD value also resets VALUE1 and VALUE2.
    ''' Those values belong to the previous stored value. Assigning an equal value keeps them.
    ''' </summary>
    Public Property SENIOLD() As String
      Get
        ' Example: for a new entry, this adds one SENIOLD row and returns Nothing, the VALUEDB
        ' default.
        Return SENIOLD_Row.VALUEDB

      End Get
      Set(ByVal value As String)
        ' The With block reads SENIOLD_Row once, and all four writes below go to that row.
        With SENIOLD_Row
          ' The reset of VALUE1 and VALUE2 sits inside this check, so it happens only when
          ' Compare.String reports a difference.
          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
            ' Example: with VALUEDB "A", VALUE1 "x" and VALUE2 "y", assigning "B" leaves VALUEDB
            ' "B", VALUE "B", VALUE1 Nothing and VALUE2 Nothing.
            .VALUEDB = value
            .VALUE = value
            'GALBETO
            .VALUE1 = Nothing
            'BULAANZ
            .VALUE2 = Nothing
          End If
        End With
      End Set
    End Property

    '''<summary>
    ''' SENIOLD Beschreibung
    '''</summary>
    Public ReadOnly Property SENIOLD_DESC() As String
      Get
        ' VALUE holds the description. VALUE1 and VALUE2 have no typed property on AKTEST15Row and
        ' are reached through SENIOLDRow.
        Return SENIOLD_Row.VALUE
      End Get
    End Property

#End Region
    End Class
#End Region
  End Class

  ''' <summary>
  ''' Value list for SENIOANMAZ. It holds one stored value (VALUEDB) and its description (VALUE),
  ''' and refers to the AKTEST15 row through REFPKEY.
  ''' </summary>
  Public Class SENIOANMAZTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable
#Region "Public Fields"
    ''' <summary>
    ''' AKTEST15Row.SENIOANMAZ_Row fills PKEY with a Guid string when it creates the row.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' REFPKEY holds the PKEY of the owning AKTEST15 row, and the lookup in SENIOANMAZ_Row goes
    ''' through an index on this column.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' IDX is an Int32 with default 0. In this file only SENIOANMAZRow.IDX writes it.
    ''' </summary>
    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    ''' <summary>
    ''' VALUE holds the description; the SENIOANMAZ setter on AKTEST15Row copies the stored value
    ''' into it.
    ''' </summary>
    Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' VALUEDB holds the stored value that AKTEST15Row.SENIOANMAZ reads and compares.
    ''' </summary>
    Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' This constructor is used by Clone and takes no parent table.
    ''' </summary>
    Protected Sub New()
      ' The string "SENIOANMAZ" also appears in the AKTEST15_SENIOANMAZ relation, in
      ' AKTEST15Row.SENIOANMAZ_Row and in AKTEST15View.CreateColumns, so a rename must change all
      ' of them.
      MyBase.New("SENIOANMAZ")
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      ' The columns are added after all eight ReadOnly fields are assigned; the parent-table
      ' constructor uses the same order.
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Builds the same eight columns as the parameterless constructor and passes the AKTEST15 table
    ''' to the base. Unlike AKTEST15Table, this table creates no child tables or relations of its
    ''' own.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST15View.AKTEST15Table)
      MyBase.New("SENIOANMAZ", parentTable)
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      AddColumns()
      InitClass()
    End Sub
#End Region

#Region "Overrides"
    ''' <summary>
    ''' The clone uses the protected parameterless constructor, so no parent table is passed to its
    ''' base.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New SENIOANMAZTable())
    End Function
#End Region

    ''' <summary>
    ''' The keys come first, then VALUE through VALUEDB. AKTEST15View.CreateColumns takes the last
    ''' five columns in this same order.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' A new row gets its RowIdentifier as key. AKTEST15Row.SENIOANMAZ_Row then replaces it with a
    ''' Guid.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      ' The row is created and initialized but not added. SENIOANMAZ_Row calls AddRow once both
      ' keys are set.
      Return InitRow(New SENIOANMAZRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Matches the type that NewRow creates.
        Return (GetType(SENIOANMAZRow))
      End Get
    End Property

    ''' <summary>
    ''' Reported as CHILD, unlike AKTEST15, which is STANDARD.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "SENIOANMAZRow"
    ''' <summary>
    ''' Typed row of SENIOANMAZ. Each property casts _container to SENIOANMAZTable, so the row works
    ''' only inside that table or a table derived from it.
    ''' </summary>
    Public Class SENIOANMAZRow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As SENIOANMAZTable)
        ' The cast widens to ModelTable and cannot fail.
        MyBase.New(DirectCast(table, Global.ObroFen.Data.ModelTable))
      End Sub
#Region "Public Properties"
      ''' <summary>
      ''' Set to a Guid string when AKTEST15Row.SENIOANMAZ_Row creates the row.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).PKEYColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' Must equal the PKEY of the owning AKTEST15Row. Changing it takes the row out of that
      ''' entry's index lookup.
      ''' </summary>
      Public Property REFPKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).REFPKEYColumn, value)
        End Set
    End Property
      Public Property IDX() As System.Int32
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, SENIOANMAZTable).IDXColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' AKTEST15Row.SENIOANMAZ sets VALUE together with VALUEDB when the stored value changes.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).VALUEColumn, value)
        End Set
    End Property
      Public Property VALUEFIC() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).VALUEFICColumn, value)
        End Set
    End Property
      Public Property VALUEQMODE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).VALUEQMODEColumn, value)
        End Set
    End Property
      Public Property VALUEINFOCONDPARAM() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' AKTEST15Row.SENIOANMAZ compares VALUEDB with Compare.String before anything is written.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOANMAZTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOANMAZTable).VALUEDBColumn, value)
        End Set
    End Property

#End Region
    End Class
#End Region
  End Class

  ''' <summary>
  ''' Value list for SENIOAZ. It has the same layout as SENIOANMAZ and refers to the AKTEST15 row
  ''' through REFPKEY.
  ''' </summary>
  Public Class SENIOAZTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable
#Region "Public Fields"
    ''' <summary>
    ''' AKTEST15Row.SENIOAZ_Row fills PKEY with a Guid string when it creates the row.
    ''' </summary>
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' REFPKEY matches the owning AKTEST15 row's PKEY and is the indexed column that SENIOAZ_Row
    ''' searches.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' This constructor is used by Clone and takes no parent table.
    ''' </summary>
    Protected Sub New()
      ' The string "SENIOAZ" also appears in the AKTEST15_SENIOAZ relation, in SENIOAZ_Row and in
      ' the view's table lookup.
      MyBase.New("SENIOAZ")
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' AKTEST15Table.CreateChildTables calls this constructor and passes itself as the parent
    ''' table.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST15View.AKTEST15Table)
      MyBase.New("SENIOAZ", parentTable)
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      AddColumns()
      InitClass()
    End Sub
#End Region

#Region "Overrides"
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' The clone is built through the protected parameterless constructor, without a parent
      ' table.
      Return InitClone(New SENIOAZTable())
    End Function
#End Region

    ''' <summary>
    ''' Same column order as SENIOANMAZ: the keys first, then VALUE through VALUEDB.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' A new row gets its RowIdentifier as key. AKTEST15Row.SENIOAZ_Row then replaces it with a
    ''' Guid.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      ' The row is not added here; SENIOAZ_Row adds it after setting PKEY and REFPKEY.
      Return InitRow(New SENIOAZRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return (GetType(SENIOAZRow))
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' Reported as CHILD, the same as SENIOANMAZ and SENIOLD.
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "SENIOAZRow"
    ''' <summary>
    ''' Typed row of SENIOAZ. Each property casts _container to SENIOAZTable.
    ''' </summary>
    Public Class SENIOAZRow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As SENIOAZTable)
        MyBase.New(DirectCast(table, Global.ObroFen.Data.ModelTable))
      End Sub
#Region "Public Properties"
      Public Property PKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).PKEYColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' Must equal the PKEY of the owning AKTEST15Row for SENIOAZ_Row to find this row.
      ''' </summary>
      Public Property REFPKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).REFPKEYColumn, value)
        End Set
    End Property
      Public Property IDX() As System.Int32
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, SENIOAZTable).IDXColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' VALUE is the description that AKTEST15Row.SENIOAZ_DESC returns.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).VALUEColumn, value)
        End Set
    End Property
      Public Property VALUEFIC() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).VALUEFICColumn, value)
        End Set
    End Property
      Public Property VALUEQMODE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).VALUEQMODEColumn, value)
        End Set
    End Property
      Public Property VALUEINFOCONDPARAM() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' AKTEST15Row.SENIOAZ reads this value and writes it when the value changes.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOAZTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOAZTable).VALUEDBColumn, value)
        End Set
    End Property

#End Region
    End Class
#End Region
  End Class

  ''' <summary>
  ''' Value list for SENIOLD. It has the SENIOANMAZ layout plus VALUE1 and VALUE2, which are tagged
  ''' through ColFunction and cleared when the stored value changes.
  ''' </summary>
  Public Class SENIOLDTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable
#Region "Public Fields"
    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly REFPKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly IDXColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' VALUE1 gets ColFunction "GALBETO" in AddColumns. AKTEST15Row.SENIOLD sets it to Nothing when
    ''' the stored value changes.
    ''' </summary>
    Public ReadOnly VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
    ''' <summary>
    ''' VALUE2 gets ColFunction "BULAANZ" in AddColumns and is cleared together with VALUE1.
    ''' </summary>
    Public ReadOnly VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of System.String)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' This constructor is used by Clone. It still calls AddColumns, so the ColFunction tags are
    ''' set on clones too.
    ''' </summary>
    Protected Sub New()
      ' The string "SENIOLD" also appears in the AKTEST15_SENIOLD relation, in SENIOLD_Row and in
      ' the view's table lookup.
      MyBase.New("SENIOLD")
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      ' VALUE1 and VALUE2 default to Nothing, the same value the SENIOLD setter writes when it
      ' clears them.
      Me.VALUE1Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE1"), Nothing)
      Me.VALUE2Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE2"), Nothing)
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' AKTEST15Table.CreateChildTables calls this constructor with itself as the parent table.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST15View.AKTEST15Table)
      MyBase.New("SENIOLD", parentTable)
      Me.PKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("PKEY"), Nothing) With {.IsPKey = True}
      Me.REFPKEYColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("REFPKEY"), Nothing)
      Me.IDXColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.Int32)(("IDX"), 0)
      Me.VALUEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE"), Nothing)
      Me.VALUEFICColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEFIC"), Nothing)
      Me.VALUEQMODEColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEQMODE"), Nothing)
      Me.VALUEINFOCONDPARAMColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEINFOCONDPARAM"), Nothing)
      Me.VALUEDBColumn = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUEDB"), Nothing)
      Me.VALUE1Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE1"), Nothing)
      Me.VALUE2Column = New global.ObroFen.Data.Generic.ModelColumn(Of System.String)(("VALUE2"), Nothing)
      ' AddColumns runs after all ten fields are set, because it writes ExtendedProperties on
      ' VALUE1Column and VALUE2Column.
      AddColumns()
      InitClass()
    End Sub
#End Region

#Region "Overrides"
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' Clones go through the parameterless constructor and still get both ColFunction tags.
      Return InitClone(New SENIOLDTable())
    End Function
#End Region

    ''' <summary>
    ''' The order matches SENIOANMAZ up to VALUEDB, then VALUE1 and VALUE2 follow, each tagged right
    ''' after it is added.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
      Me.Columns.Add(Me.VALUE1Column)
      ' The ColFunction tag is set after the column is added to Columns. GALBETO and BULAANZ are the
      ' same names the SENIOLD setter gives VALUE1 and VALUE2 when it clears them.
      Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Me.Columns.Add(Me.VALUE2Column)
      ' Same pattern for VALUE2: it is added first and tagged afterwards.
      Me.VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"

    End Sub

    ''' <summary>
    ''' A new row gets its RowIdentifier as key. AKTEST15Row.SENIOLD_Row then replaces it with a
    ''' Guid.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      ' The row is not added here; SENIOLD_Row adds it once PKEY and REFPKEY are set.
      Return InitRow(New SENIOLDRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return (GetType(SENIOLDRow))
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.CHILD
      End Get
    End Property

#Region "SENIOLDRow"
    ''' <summary>
    ''' Typed row of SENIOLD. Each property casts _container to SENIOLDTable.
    ''' </summary>
    Public Class SENIOLDRow
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(ByVal table As SENIOLDTable)
        MyBase.New(DirectCast(table, Global.ObroFen.Data.ModelTable))
      End Sub
#Region "Public Properties"
      Public Property PKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).PKEYColumn, value)
        End Set
    End Property
      Public Property REFPKEY() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).REFPKEYColumn, value)
        End Set
    End Property
      Public Property IDX() As System.Int32
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
            Me.Set(DirectCast(_container, SENIOLDTable).IDXColumn, value)
        End Set
    End Property
      Public Property VALUE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUEColumn, value)
        End Set
    End Property
      Public Property VALUEFIC() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUEFICColumn, value)
        End Set
    End Property
      Public Property VALUEQMODE() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUEQMODEColumn, value)
        End Set
    End Property
      Public Property VALUEINFOCONDPARAM() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' AKTEST15Row.SENIOLD compares VALUEDB before writing, and a change here through that setter
      ''' clears VALUE1 and VALUE2.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUEDBColumn, value)
        End Set
    End Property
      ''' <summary>
      ''' Writing VALUE1 directly does not touch VALUEDB, but the next change of the stored value
      ''' through AKTEST15Row.SENIOLD sets it to Nothing again.
      ''' </summary>
      Public Property VALUE1() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUE1Column)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUE1Column, value)
        End Set
    End Property
      ''' <summary>
      ''' Writing VALUE2 directly behaves like VALUE1: a later change of the stored value through
      ''' AKTEST15Row.SENIOLD clears it.
      ''' </summary>
      Public Property VALUE2() As System.String
        Get
            Return Me.Get(DirectCast(_container, SENIOLDTable).VALUE2Column)
        End Get
        Set(ByVal value As System.String)
            Me.Set(DirectCast(_container, SENIOLDTable).VALUE2Column, value)
        End Set
    End Property

#End Region
    End Class
#End Region
  End Class

  Partial Public Class AKTEST15RowView
    Inherits Global.ObroFen.Data.ModelRowView

#Region "Public Properties"
    ''' <summary>
    ''' Each property casts _container to AKTEST15View, so this row view only works inside that
    ''' view.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOST")> _
    Public Property AKTEST15_SENIOST() As String
    Get
      ' Reads through the view column rather than through AKTEST15Row, so none of the *_Row lookup
      ' logic runs here.
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIOSTColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIOSTColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' The DisplayName drops the AKTEST15_ prefix, so this property shows under the table's column
    ''' name SENIODT.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIODT")> _
    Public Property AKTEST15_SENIODT() As DateTime
    Get
      ' The property type is DateTime, a value type. In VB, comparing it with Nothing compares it
      ' with DateTime.MinValue.
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIODTColumn)
    End Get
    Set(ByVal value As DateTime)
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIODTColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOANMDT")> _
    Public Property AKTEST15_SENIOANMDT() As DateTime
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIOANMDTColumn)
    End Get
    Set(ByVal value As DateTime)
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIOANMDTColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOPRIDT")> _
    Public Property AKTEST15_SENIOPRIDT() As DateTime
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIOPRIDTColumn)
    End Get
    Set(ByVal value As DateTime)
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIOPRIDTColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOTEIL")> _
    Public Property AKTEST15_SENIOTEIL() As Nullable(Of Boolean)
    Get
      ' The property type is Nullable(Of Boolean), so Nothing reaches the caller as a third state.
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIOTEILColumn)
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIOTEILColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOAUSWO")> _
    Public Property AKTEST15_SENIOAUSWO() As Nullable(Of Boolean)
    Get
      ' Same type and handling as AKTEST15_SENIOTEIL.
      Return Me.Get(DirectCast(_container, AKTEST15View).AKTEST15_SENIOAUSWOColumn)
    End Get
    Set(ByVal value As Nullable(Of Boolean))
      Me.Set(DirectCast(_container, AKTEST15View).AKTEST15_SENIOAUSWOColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' The display names are swapped against the column names. The VALUE column is shown as
    ''' SENIOANMAZ_DESC and VALUEDB as SENIOANMAZ. This matches AKTEST15Row, where SENIOANMAZ
    ''' returns VALUEDB and SENIOANMAZ_DESC returns VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOANMAZ_DESC")> _
    Public Property SENIOANMAZ_VALUE() As String
    Get
      ' This setter passes only the VALUE view column to Me.Set. It does not go through
      ' AKTEST15Row.SENIOANMAZ, and the VALUEDB column is not passed with it.
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOANMAZ_VALUEFIC")> _
    Public Property SENIOANMAZ_VALUEFIC() As String
    Get
      ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep display names equal to their property
      ' names; only VALUE and VALUEDB are renamed.
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEFICColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEFICColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOANMAZ_VALUEQMODE")> _
    Public Property SENIOANMAZ_VALUEQMODE() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEQMODEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEQMODEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOANMAZ_VALUEINFOCONDPARAM")> _
    Public Property SENIOANMAZ_VALUEINFOCONDPARAM() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEINFOCONDPARAMColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' Shown as SENIOANMAZ. The setter here passes only the VALUEDB view column, with no
    ''' Compare.String check and no copy to VALUE as in AKTEST15Row.SENIOANMAZ.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOANMAZ")> _
    Public Property SENIOANMAZ_VALUEDB() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEDBColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOANMAZ_VALUEDBColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' Same swap as for SENIOANMAZ: VALUE is shown as SENIOAZ_DESC, and VALUEDB is shown as SENIOAZ
    ''' further down.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOAZ_DESC")> _
    Public Property SENIOAZ_VALUE() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOAZ_VALUEFIC")> _
    Public Property SENIOAZ_VALUEFIC() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEFICColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEFICColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOAZ_VALUEQMODE")> _
    Public Property SENIOAZ_VALUEQMODE() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEQMODEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEQMODEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOAZ_VALUEINFOCONDPARAM")> _
    Public Property SENIOAZ_VALUEINFOCONDPARAM() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEINFOCONDPARAMColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' Shown as SENIOAZ. As with SENIOANMAZ_VALUEDB, the setter passes only this one view column.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOAZ")> _
    Public Property SENIOAZ_VALUEDB() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEDBColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOAZ_VALUEDBColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' Same swap: VALUE is shown as SENIOLD_DESC and VALUEDB as SENIOLD. VALUE1 and VALUE2 keep
    ''' their column names.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOLD_DESC")> _
    Public Property SENIOLD_VALUE() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOLD_VALUEFIC")> _
    Public Property SENIOLD_VALUEFIC() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUEFICColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUEFICColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOLD_VALUEQMODE")> _
    Public Property SENIOLD_VALUEQMODE() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUEQMODEColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUEQMODEColumn, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOLD_VALUEINFOCONDPARAM")> _
    Public Property SENIOLD_VALUEINFOCONDPARAM() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUEINFOCONDPARAMColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' Shown as SENIOLD. The setter passes only the VALUEDB view column. The clearing of VALUE1 and
    ''' VALUE2 lives in AKTEST15Row.SENIOLD, which this property does not call.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOLD")> _
    Public Property SENIOLD_VALUEDB() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUEDBColumn)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUEDBColumn, value)
    End Set
  End Property
    ''' <summary>
    ''' VALUE1 and VALUE2 keep display names equal to their property names, unlike the VALUE and
    ''' VALUEDB pair.
    ''' </summary>
    <System.ComponentModel.DisplayName("SENIOLD_VALUE1")> _
    Public Property SENIOLD_VALUE1() As String
    Get
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUE1Column)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUE1Column, value)
    End Set
  End Property
    <System.ComponentModel.DisplayName("SENIOLD_VALUE2")> _
    Public Property SENIOLD_VALUE2() As String
    Get
      ' Its view column is the last one that CreateColumns adds.
      Return Me.Get(DirectCast(_container, AKTEST15View).SENIOLD_VALUE2Column)
    End Get
    Set(ByVal value As String)
      Me.Set(DirectCast(_container, AKTEST15View).SENIOLD_VALUE2Column, value)
    End Set
  End Property

#End Region

  End Class

End Class
End Namespace
