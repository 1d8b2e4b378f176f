' Defines a view over PJEV records that widens each PJEV row with columns taken from the EAMSID,
' ADRSID and PRJID tables. It also defines the table classes that hold the PJEV rows and three of
' their detail tables. A PJEVTable built from a document creates its six child tables and links
' each one through a relation from its PKEY to the child's REFPKEY. The view later finds the
' joined tables by name in _tables when CreateColumns runs. PJEVRow reaches its children through
' an index on REFPKEY keyed by its own PKEY, and PJEVRowView exposes the view columns as typed,
' captioned properties.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.PJEV

Partial Public Class PJEVView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Column fields of the view are assigned only in CreateColumns, so they stay Nothing until it
  ''' has run. Each one wraps the same-named column of the PJEV, EAMSID, ADRSID or PRJID table under
  ''' a name prefixed with that table's name, which keeps the five identically named value columns
  ''' of the three joined tables apart in one view.
  ''' </summary>
  Protected _PJEV_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  Protected _PJEV_ESTENDDATEColumn As ModelColumn(Of DateTime, DateTime)
  Protected _PJEV_PKEYColumn As ModelColumn(Of String, String)
  Protected _PJEV_STARTDATEColumn As ModelColumn(Of DateTime, DateTime)
  ''' <summary>
  ''' The EAMSID and ADRSID fields wrap columns of table classes nested in PJEVST01View and
  ''' PJEVST03View, while the PRJID fields below use the PRJIDTable class nested in this class.
  ''' </summary>
  Protected _EAMSID_VALUEColumn As ModelColumn(Of String, String)
  Protected _EAMSID_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _EAMSID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _EAMSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _EAMSID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _PRJID_VALUEColumn As ModelColumn(Of String, String)
  Protected _PRJID_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _PRJID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _PRJID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _PRJID_VALUEQMODEColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a fresh PJEVTable for the document, which also creates its six child tables and their
  ''' relations, and then hands that table to the table-based constructor. The view and its table
  ''' are therefore created together here.
  ''' </summary>
  Public Sub New(document As PJEVDocument)
    Me.New(New PJEVTable(document))
  End Sub

  ''' <summary>
  ''' Views an existing PJEVTable under the name PJEV. This constructor creates no tables or
  ''' relations itself; it only passes the table on to the base view.
  ''' </summary>
  Public Sub New(mt As PJEVTable)
    MyBase.New("PJEV", mt)
  End Sub

  ''' <summary>
  ''' Builds the view as a child of a row view. It passes the parent row and the relation that links
  ''' it to the base class, under the same name PJEV that the other constructors use.
  ''' </summary>
  Public Sub New(parentRow As PJEVRowView, relation As ModelRelation)
    MyBase.New("PJEV", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the row-view constructor above, but starts from a raw PJEVTable.PJEVRow instead of its
  ''' row view.
  ''' </summary>
  Public Sub New(parentRow As PJEVTable.PJEVRow, relation As ModelRelation)
    MyBase.New("PJEV", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Builds all 19 view columns from tables found by key in _tables: four from PJEV and five each
  ''' from EAMSID, ADRSID and PRJID. Each DirectCast throws InvalidCastException if the object
  ''' stored under its key is not of the expected table class. The keys PJEV, EAMSID, ADRSID and
  ''' PRJID must therefore hold exactly these types before this runs.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim tableObj As PJEVTable = DirectCast(_tables.Value("PJEV"), PJEVTable)
    Dim EAMSIDTable As PJEVST01View.EAMSIDTable = DirectCast(_tables.Value("EAMSID"), PJEVST01View.EAMSIDTable)
    Dim ADRSIDTable As PJEVST03View.ADRSIDTable = DirectCast(_tables.Value("ADRSID"), PJEVST03View.ADRSIDTable)
    ' PRJID resolves to the PRJIDTable nested in this class. EAMSID and ADRSID resolve to tables
    ' nested in PJEVST01View and PJEVST03View.
    Dim PRJIDTable As PJEVView.PRJIDTable = DirectCast(_tables.Value("PRJID"), PJEVView.PRJIDTable)
    ' Every column is added to Columns right after it is created. The PJEV columns come first,
    ' followed by the EAMSID, ADRSID and PRJID groups in that order.
    _PJEV_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("PJEV_BEZEICHNUNG", tableObj.BEZEICHNUNGColumn, Nothing, Nothing)
    Me.Columns.Add(_PJEV_BEZEICHNUNGColumn)
    ' Only the two date columns pass DateTime.MinValue as the last constructor argument. Every
    ' string column passes Nothing in both trailing positions.
    _PJEV_ESTENDDATEColumn = New ModelColumn(Of DateTime, DateTime)("PJEV_ESTENDDATE", tableObj.ESTENDDATEColumn, Nothing, DateTime.MinValue)
    Me.Columns.Add(_PJEV_ESTENDDATEColumn)
    _PJEV_PKEYColumn = New ModelColumn(Of String, String)("PJEV_PKEY", tableObj.PKEYColumn, Nothing, Nothing)
    Me.Columns.Add(_PJEV_PKEYColumn)
    _PJEV_STARTDATEColumn = New ModelColumn(Of DateTime, DateTime)("PJEV_STARTDATE", tableObj.STARTDATEColumn, Nothing, DateTime.MinValue)
    Me.Columns.Add(_PJEV_STARTDATEColumn)
    ' From here each joined table contributes the same five columns: VALUE, VALUEDB, VALUEFIC,
    ' VALUEINFOCONDPARAM and VALUEQMODE. Each is renamed with its table name as prefix, for
    ' example VALUE of EAMSID becomes EAMSID_VALUE.
    _EAMSID_VALUEColumn = New ModelColumn(Of String, String)("EAMSID_VALUE", EAMSIDTable.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(_EAMSID_VALUEColumn)
    _EAMSID_VALUEDBColumn = New ModelColumn(Of String, String)("EAMSID_VALUEDB", EAMSIDTable.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(_EAMSID_VALUEDBColumn)
    _EAMSID_VALUEFICColumn = New ModelColumn(Of String, String)("EAMSID_VALUEFIC", EAMSIDTable.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(_EAMSID_VALUEFICColumn)
    _EAMSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("EAMSID_VALUEINFOCONDPARAM", EAMSIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(_EAMSID_VALUEINFOCONDPARAMColumn)
    _EAMSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("EAMSID_VALUEQMODE", EAMSIDTable.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(_EAMSID_VALUEQMODEColumn)
    ' The ADRSID group follows the EAMSID pattern, column for column and in the same order.
    _ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", ADRSIDTable.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(_ADRSID_VALUEColumn)
    _ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", ADRSIDTable.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(_ADRSID_VALUEDBColumn)
    _ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", ADRSIDTable.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(_ADRSID_VALUEFICColumn)
    _ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", ADRSIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)
    _ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", ADRSIDTable.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(_ADRSID_VALUEQMODEColumn)
    ' The PRJID group uses the five VALUE columns of PRJIDTable. That table has no ID columns,
    ' unlike the two user-data tables in this class.
    _PRJID_VALUEColumn = New ModelColumn(Of String, String)("PRJID_VALUE", PRJIDTable.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(_PRJID_VALUEColumn)
    _PRJID_VALUEDBColumn = New ModelColumn(Of String, String)("PRJID_VALUEDB", PRJIDTable.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(_PRJID_VALUEDBColumn)
    _PRJID_VALUEFICColumn = New ModelColumn(Of String, String)("PRJID_VALUEFIC", PRJIDTable.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(_PRJID_VALUEFICColumn)
    _PRJID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRJID_VALUEINFOCONDPARAM", PRJIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(_PRJID_VALUEINFOCONDPARAMColumn)
    _PRJID_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRJID_VALUEQMODE", PRJIDTable.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(_PRJID_VALUEQMODEColumn)
  End Sub

  ''' <summary>
  ''' Read-only accessors return the column objects assigned in CreateColumns. PJEVRowView reads and
  ''' writes every value through these, so they must be filled before any row view property is used.
  ''' </summary>
  Public ReadOnly Property PJEV_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Get
      Return _PJEV_BEZEICHNUNGColumn
    End Get
  End Property

  Public ReadOnly Property PJEV_ESTENDDATEColumn As ModelColumn(Of DateTime, DateTime)
    Get
      Return _PJEV_ESTENDDATEColumn
    End Get
  End Property

  Public ReadOnly Property PJEV_PKEYColumn As ModelColumn(Of String, String)
    Get
      Return _PJEV_PKEYColumn
    End Get
  End Property

  Public ReadOnly Property PJEV_STARTDATEColumn As ModelColumn(Of DateTime, DateTime)
    Get
      Return _PJEV_STARTDATEColumn
    End Get
  End Property

  ''' <summary>
  ''' In the EAMSID accessors, VALUE is the column PJEVRowView captions EAMSID_DESC, and VALUEDB is
  ''' the one it captions plain EAMSID.
  ''' </summary>
  Public ReadOnly Property EAMSID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _EAMSID_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property EAMSID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _EAMSID_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property EAMSID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _EAMSID_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property EAMSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _EAMSID_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property EAMSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _EAMSID_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' The ADRSID accessors mirror the EAMSID ones. VALUE carries the ADRSID_DESC caption in
  ''' PJEVRowView and VALUEDB the ADRSID caption.
  ''' </summary>
  Public ReadOnly Property ADRSID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _ADRSID_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' The PRJID accessors expose the view's copy of the PRJID child data. PJEVRow also reaches that
  ''' data directly through its PRJID_Row accessor.
  ''' </summary>
  Public ReadOnly Property PRJID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PRJID_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PRJID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PRJID_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PRJID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PRJID_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PRJID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PRJID_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PRJID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PRJID_VALUEQMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Runs the base registration for the loadable first. It then registers this view with the EAMSID
  ''' and ADRSID tables through the shared ModelView.AddLoadedHandler, so both joined tables are
  ''' handled in addition to the loadable passed in.
  ''' </summary>
  Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
    MyBase.AddLoadedHandler(loadable)
    ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("EAMSID"))
    ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("ADRSID"))
  End Sub

  ''' <summary>
  ''' Wraps each inner row in a PJEVRowView bound to this view. The DirectCast throws if the inner
  ''' row is not a PJEVTable.PJEVRow, so the rows reaching this method must come from a PJEVTable.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New PJEVRowView(Me, DirectCast(innerRow, PJEVTable.PJEVRow))
  End Function

  ''' <summary>
  ''' Reports PJEVRowView, the type NewRow creates, so callers that inspect RowType get the row view
  ''' class rather than the raw table row.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(PJEVRowView)
    End Get
  End Property

  ''' <summary>
  ''' Table of PJEV records with four columns, of which PKEY is the primary key. With a document it
  ''' becomes the parent of six child tables, each linked to a PJEV row by REFPKEY.
  ''' </summary>
  Public Class PJEVTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The column objects are created per instance in the constructors. They are exposed as
    ''' ReadOnly fields so that PJEVRow and the view's CreateColumns can reach them directly.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
    Public ReadOnly STARTDATEColumn As ModelColumn(Of DateTime)
    Public ReadOnly ESTENDDATEColumn As ModelColumn(Of DateTime)

    ''' <summary>
    ''' Used only by Clone. It builds the same four columns but, having no document, this
    ''' constructor itself creates no child tables and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PJEV")
      ' Only PKEY is flagged as key. The other three columns are created with Nothing as their
      ' second argument, just as PKEY is.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      STARTDATEColumn = New ModelColumn(Of DateTime)("STARTDATE", Nothing)
      ESTENDDATEColumn = New ModelColumn(Of DateTime)("ESTENDDATE", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Main constructor, and its order matters. AddColumns must run before Columns.Column("PKEY")
    ''' can find the key, and CreateChildTables must run before the Column(child, "REFPKEY")
    ''' lookups, since each relation joins a column of this table to one of a child table. InitClass
    ''' runs last, after all six relations exist.
    ''' </summary>
    Public Sub New(document As PJEVDocument)
      MyBase.New("PJEV", document)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      STARTDATEColumn = New ModelColumn(Of DateTime)("STARTDATE", Nothing)
      ESTENDDATEColumn = New ModelColumn(Of DateTime)("ESTENDDATE", Nothing)
      AddColumns()
      ' Creates the six child tables before any relation refers to them by name.
      CreateChildTables()
      ' Six relations follow, one per child table. Each runs from this table's PKEY to the child's
      ' REFPKEY, passes True as its last argument and is named PJEV_ followed by the child table
      ' name.
      CreateRelation("PJEV_PJEVST02", Columns.Column("PKEY"), Column("PJEVST02", "REFPKEY"), True)
      CreateRelation("PJEV_PJEVST03", Columns.Column("PKEY"), Column("PJEVST03", "REFPKEY"), True)
      CreateRelation("PJEV_PJEVST01", Columns.Column("PKEY"), Column("PJEVST01", "REFPKEY"), True)
      CreateRelation("PJEV_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
      CreateRelation("PJEV_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
      CreateRelation("PJEV_PRJID", Columns.Column("PKEY"), Column("PRJID", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone goes through the protected parameterless constructor and lets the base InitClone fill
    ''' the new instance. Because the type is named explicitly, a derived class that does not
    ''' override Clone still gets a plain PJEVTable.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New PJEVTable())
    End Function

    ''' <summary>
    ''' Adds the four columns in a fixed order shared by both constructors, so a clone and a
    ''' document-built table have the same column layout.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(BEZEICHNUNGColumn)
      Me.Columns.Add(STARTDATEColumn)
      Me.Columns.Add(ESTENDDATEColumn)
    End Sub

    ''' <summary>
    ''' Each child table gets this table as its parent in its constructor. The local variables are
    ''' never read afterwards, so the later by-name lookups in CreateRelation and in PJEVRow depend
    ''' only on that parent link. The method is Overridable, but the constructor's six
    ''' CreateRelation calls still expect tables named PJEVST02, PJEVST03, PJEVST01, USERDATZUIDBER,
    ''' USERDATAENIDBER and PRJID.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim PJEVST02Table = New PJEVST02View.PJEVST02Table(Me)
      Dim PJEVST03Table = New PJEVST03View.PJEVST03Table(Me)
      Dim PJEVST01Table = New PJEVST01View.PJEVST01Table(Me)
      Dim USERDATZUIDBERTable = New PJEVView.USERDATZUIDBERTable(Me)
      Dim USERDATAENIDBERTable = New PJEVView.USERDATAENIDBERTable(Me)
      Dim PRJIDTable = New PJEVView.PRJIDTable(Me)
    End Sub

    ''' <summary>
    ''' Both arguments are ignored; the view is always built with the table-only constructor over
    ''' this table.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      Return New PJEVView(Me)
    End Function

    ''' <summary>
    ''' New PJEV rows get the inherited initialPrimaryKeyValue in the primary key column. The three
    ''' detail tables below use each row's own RowIdentifier instead.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Creates a typed PJEVRow, so that the accessors below can cast the container, and runs
    ''' InitRow on it to set its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New PJEVRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PJEVRow)
      End Get
    End Property

    ''' <summary>
    ''' Returns BaseTable, as opposed to the Detail kind returned by the three child tables defined
    ''' in this class.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.BaseTable
      End Get
    End Property

    ''' <summary>
    ''' Typed row of PJEVTable. Its scalar properties read and write through the table's column
    ''' fields. Its child accessors look up an index on the child table's REFPKEY using this row's
    ''' current PKEY, so a row whose PKEY is Nothing or empty finds the children stored under that
    ''' key.
    ''' </summary>
    Public Class PJEVRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As PJEVTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Casts _container to PJEVTable on every access to reach the column field. The same pattern
      ''' repeats for all four scalar properties.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, PJEVTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PJEVTable).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(_container, PJEVTable).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PJEVTable).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property STARTDATE As DateTime
        Get
          Return Me.Get(DirectCast(_container, PJEVTable).STARTDATEColumn)
        End Get
        Set(value As DateTime)
          Me.Set(DirectCast(_container, PJEVTable).STARTDATEColumn, value)
        End Set
      End Property

      Public Property ESTENDDATE As DateTime
        Get
          Return Me.Get(DirectCast(_container, PJEVTable).ESTENDDATEColumn)
        End Get
        Set(value As DateTime)
          Me.Set(DirectCast(_container, PJEVTable).ESTENDDATEColumn, value)
        End Set
      End Property

      'PJEVST02
      Default Public ReadOnly Property PJEVST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PJEVST02View.PJEVST02Table.PJEVST02Row
        Get
          ' Default property, so row(i) reaches it. It returns the PJEVST02 child at position
          ' rowIndex among children whose REFPKEY equals this row's PKEY, or Nothing when there
          ' are not that many and ensureRow is False. With ensureRow True it appends rows until
          ' that position exists. Example: with one child and rowIndex 3, the loop adds rows with
          ' IDX 1, 2 and 3 and returns the one with IDX 3.
          Dim _returnValue As PJEVST02View.PJEVST02Table.PJEVST02Row
          Dim ChildTable As PJEVST02View.PJEVST02Table = DirectCast(GetSafeChildTableProperties("PJEVST02"), PJEVST02View.PJEVST02Table)
          ' GetIndex over the REFPKEY column groups child rows by parent key, and Rows(PKEY) picks
          ' this row's group. The loop exit below rereads rowCol.Count after each AddRow, so it
          ' depends on this collection growing as matching rows are added.
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > rowIndex Then
            _returnValue = DirectCast(rowCol(rowIndex), PJEVST02View.PJEVST02Table.PJEVST02Row)
          ElseIf ensureRow Then
            Do
              _returnValue = DirectCast(ChildTable.NewRow(), PJEVST02View.PJEVST02Table.PJEVST02Row)
              ' Each new child gets a fresh key and is linked to this row. The key is the GUID as
              ' 32 hexadecimal digits without hyphens (format N), replacing any key the child
              ' table's NewRow set. IDX is the row's position, equal to the count before it is
              ' added.
              _returnValue.PKEY = Guid.NewGuid.ToString("N")
              _returnValue.REFPKEY = PKEY
              _returnValue.IDX = rowCol.Count
              ' The loop body runs at least once. That matches the branch, which is entered only
              ' when Count is not above rowIndex, and the row returned is the last one added.
              ChildTable.AddRow(_returnValue)
            Loop Until rowCol.Count > rowIndex
          Else
            ' An out-of-range read without ensureRow yields Nothing instead of throwing, so
            ' callers must check the result before using it.
            _returnValue = Nothing
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' Returns all PJEVST02 children of this row, in the order the REFPKEY index keeps them. The
      ''' result is empty when there are none, and unlike PJEVST02_Row it never creates rows.
      ''' </summary>
      Public ReadOnly Property PJEVST02_Rows() As IEnumerable(Of PJEVST02View.PJEVST02Table.PJEVST02Row)
        Get
          Dim ChildTable As PJEVST02View.PJEVST02Table = DirectCast(GetSafeChildTableProperties("PJEVST02"), PJEVST02View.PJEVST02Table)
          Return ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PJEVST02View.PJEVST02Table.PJEVST02Row)()
        End Get
      End Property

      'PJEVST03
      Public ReadOnly Property PJEVST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PJEVST03View.PJEVST03Table.PJEVST03Row
        Get
          ' Same lookup, creation and IDX rules as the PJEVST02 accessor, applied to PJEVST03
          ' children. It is not the Default property, so it must be called by name.
          Dim _returnValue As PJEVST03View.PJEVST03Table.PJEVST03Row
          Dim ChildTable As PJEVST03View.PJEVST03Table = DirectCast(GetSafeChildTableProperties("PJEVST03"), PJEVST03View.PJEVST03Table)
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > rowIndex Then
            _returnValue = DirectCast(rowCol(rowIndex), PJEVST03View.PJEVST03Table.PJEVST03Row)
          ElseIf ensureRow Then
            Do
              _returnValue = DirectCast(ChildTable.NewRow(), PJEVST03View.PJEVST03Table.PJEVST03Row)
              _returnValue.PKEY = Guid.NewGuid.ToString("N")
              _returnValue.REFPKEY = PKEY
              _returnValue.IDX = rowCol.Count
              ChildTable.AddRow(_returnValue)
            Loop Until rowCol.Count > rowIndex
          Else
            _returnValue = Nothing
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' Enumerates PJEVST03 children through the same REFPKEY index, without creating any.
      ''' </summary>
      Public ReadOnly Property PJEVST03_Rows() As IEnumerable(Of PJEVST03View.PJEVST03Table.PJEVST03Row)
        Get
          Dim ChildTable As PJEVST03View.PJEVST03Table = DirectCast(GetSafeChildTableProperties("PJEVST03"), PJEVST03View.PJEVST03Table)
          Return ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PJEVST03View.PJEVST03Table.PJEVST03Row)()
        End Get
      End Property

      'PJEVST01
      Public ReadOnly Property PJEVST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As PJEVST01View.PJEVST01Table.PJEVST01Row
        Get
          ' Same rules again for PJEVST01 children, also reached by name rather than as the
          ' default property.
          Dim _returnValue As PJEVST01View.PJEVST01Table.PJEVST01Row
          Dim ChildTable As PJEVST01View.PJEVST01Table = DirectCast(GetSafeChildTableProperties("PJEVST01"), PJEVST01View.PJEVST01Table)
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > rowIndex Then
            _returnValue = DirectCast(rowCol(rowIndex), PJEVST01View.PJEVST01Table.PJEVST01Row)
          ElseIf ensureRow Then
            Do
              _returnValue = DirectCast(ChildTable.NewRow(), PJEVST01View.PJEVST01Table.PJEVST01Row)
              _returnValue.PKEY = Guid.NewGuid.ToString("N")
              _returnValue.REFPKEY = PKEY
              _returnValue.IDX = rowCol.Count
              ChildTable.AddRow(_returnValue)
            Loop Until rowCol.Count > rowIndex
          Else
            _returnValue = Nothing
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' Enumerates PJEVST01 children without creating any; the order is the one the REFPKEY index
      ''' keeps.
      ''' </summary>
      Public ReadOnly Property PJEVST01_Rows() As IEnumerable(Of PJEVST01View.PJEVST01Table.PJEVST01Row)
        Get
          Dim ChildTable As PJEVST01View.PJEVST01Table = DirectCast(GetSafeChildTableProperties("PJEVST01"), PJEVST01View.PJEVST01Table)
          Return ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of PJEVST01View.PJEVST01Table.PJEVST01Row)()
        End Get
      End Property

      'USERDATZUIDBER
      Public ReadOnly Property USERDATZUIDBER_Row As PJEVView.USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          ' Single-valued child accessor. It returns the first USERDATZUIDBER row whose REFPKEY is
          ' this row's PKEY, creating and adding one if none exists, so even a first read of
          ' Author adds a row. IDX is not set on the created row, and any further matching rows
          ' are ignored.
          Dim _returnValue As PJEVView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Dim ChildTable As PJEVView.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), PJEVView.USERDATZUIDBERTable)
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > 0 Then
            _returnValue = DirectCast(rowCol(0), PJEVView.USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else
            _returnValue = DirectCast(ChildTable.NewRow(), PJEVView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' The fresh GUID key in format N and REFPKEY set to this row's PKEY make the new row
            ' findable through the same index on the next call.
            _returnValue.PKEY = Guid.NewGuid.ToString("N")
            _returnValue.REFPKEY = PKEY
            ChildTable.AddRow(_returnValue)
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' Author is stored in VALUEDB of the USERDATZUIDBER child. Both the getter and the setter go
      ''' through USERDATZUIDBER_Row, so either one creates the child if it is missing.
      ''' </summary>
      Public Property Author As String
        Get
          Return USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          ' Fetches the child once, so that the compare and both writes hit the same row. It
          ' writes only when CommonFunctions.Compare.String reports old and new as different, and
          ' then sets VALUE to the same text. Example: with VALUEDB "a" and VALUE "Alpha", setting
          ' "b" leaves both columns "b".
          Dim UserdatZuIdbegruendungenRow As PJEVView.USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
          If Not CommonFunctions.Compare.String(UserdatZuIdbegruendungenRow.VALUEDB, value) Then
            UserdatZuIdbegruendungenRow.VALUEDB = value
            UserdatZuIdbegruendungenRow.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE, which the setter of Author keeps equal to VALUEDB. The two differ only when
      ''' VALUE has been written some other way, such as through the view's columns.
      ''' </summary>
      Public ReadOnly Property Author_DESC As String
        Get
          Return USERDATZUIDBER_Row.VALUE
        End Get
      End Property

      'USERDATAENIDBER
      Public ReadOnly Property USERDATAENIDBER_Row As PJEVView.USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          ' Same first-or-create rule for the USERDATAENIDBER child, which backs LastModifiedBy.
          ' Here too, reading the property adds the child row on first use.
          Dim _returnValue As PJEVView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Dim ChildTable As PJEVView.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), PJEVView.USERDATAENIDBERTable)
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > 0 Then
            _returnValue = DirectCast(rowCol(0), PJEVView.USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else
            _returnValue = DirectCast(ChildTable.NewRow(), PJEVView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            _returnValue.PKEY = Guid.NewGuid.ToString("N")
            _returnValue.REFPKEY = PKEY
            ChildTable.AddRow(_returnValue)
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' Follows the Author pattern on the USERDATAENIDBER child. It reads VALUEDB, and on set
      ''' writes the new text to both VALUEDB and VALUE only when the comparison reports a change.
      ''' </summary>
      Public Property LastModifiedBy As String
        Get
          Return USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim UserdatEnIdbegruendungenRow As PJEVView.USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
          If Not CommonFunctions.Compare.String(UserdatEnIdbegruendungenRow.VALUEDB, value) Then
            UserdatEnIdbegruendungenRow.VALUEDB = value
            UserdatEnIdbegruendungenRow.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE of the USERDATAENIDBER child; it matches LastModifiedBy right after a set
      ''' through that property.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC As String
        Get
          Return USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      'PRJID
      Public ReadOnly Property PRJID_Row As PJEVView.PRJIDTable.PRJIDRow
        Get
          ' Returns the first PRJID child of this row, created on demand like the two user-data
          ' children. The PRJID view columns of PJEVView wrap this same table.
          Dim _returnValue As PJEVView.PRJIDTable.PRJIDRow
          Dim ChildTable As PJEVView.PRJIDTable = DirectCast(GetSafeChildTableProperties("PRJID"), PJEVView.PRJIDTable)
          Dim rowCol As ModelRowCollection = ChildTable.IndexContainer.GetIndex(New ModelColumn() {ChildTable.REFPKEYColumn}).Rows(PKEY)
          If rowCol.Count > 0 Then
            _returnValue = DirectCast(rowCol(0), PJEVView.PRJIDTable.PRJIDRow)
          Else
            _returnValue = DirectCast(ChildTable.NewRow(), PJEVView.PRJIDTable.PRJIDRow)
            _returnValue.PKEY = Guid.NewGuid.ToString("N")
            _returnValue.REFPKEY = PKEY
            ChildTable.AddRow(_returnValue)
          End If
          Return _returnValue
        End Get
      End Property

      ''' <summary>
      ''' PRJID uses the same VALUEDB/VALUE pairing as Author. The getter returns VALUEDB, and the
      ''' setter changes both columns only when the comparison reports a difference.
      ''' </summary>
      Public Property PRJID As String
        Get
          Return PRJID_Row.VALUEDB
        End Get
        Set(value As String)
          Dim PRJIDRow As PJEVView.PRJIDTable.PRJIDRow = PRJID_Row
          If Not CommonFunctions.Compare.String(PRJIDRow.VALUEDB, value) Then
            PRJIDRow.VALUEDB = value
            PRJIDRow.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE of the PRJID child, which the PRJID setter keeps equal to VALUEDB.
      ''' </summary>
      Public ReadOnly Property PRJID_DESC As String
        Get
          Return PRJID_Row.VALUE
        End Get
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Detail table under PJEVTable for USERDATZUIDBER rows, each linked to a PJEV row by REFPKEY.
  ''' Besides the VALUE group it has a parallel ID group with the same FIC, QMODE, INFOCONDPARAM and
  ''' DB suffixes, 13 columns in all.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used only by Clone. It creates the columns without any parent
    ''' table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Passes the name USERDATZUIDBER and its parent PJEVTable to the base.
    ''' PJEVTable.CreateRelation and PJEVRow.GetSafeChildTableProperties both look the table up by
    ''' that name.
    ''' </summary>
    Public Sub New(parentTable As PJEVTable)
      MyBase.New("USERDATZUIDBER", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clones through the parameterless constructor, so the copy has no parent table of its own and
    ''' relies on the base InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable())
    End Function

    ''' <summary>
    ''' Adds the 13 columns in one fixed order shared by both constructors.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(IDColumn)
      Me.Columns.Add(IDFICColumn)
      Me.Columns.Add(IDQMODEColumn)
      Me.Columns.Add(IDINFOCONDPARAMColumn)
      Me.Columns.Add(IDDBColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' New rows take their RowIdentifier as key. PJEVRow.USERDATZUIDBER_Row then overwrites PKEY
    ''' with a GUID, so rows created there end up keyed by the GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a typed row so that its properties can cast the container, then runs InitRow to set
    ''' its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Detail kind, unlike the BaseTable kind of PJEVTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Detail
      End Get
    End Property

    ''' <summary>
    ''' Typed row of USERDATZUIDBERTable. Every property casts _container to that table to reach the
    ''' column field it reads or writes.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE and VALUEDB are the pair that PJEVRow.Author writes together. VALUEDB is returned as
      ''' Author and VALUE as Author_DESC.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Same 13-column layout and behaviour as USERDATZUIDBERTable, registered under the name
  ''' USERDATAENIDBER. PJEVRow uses it for LastModifiedBy.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly IDColumn As ModelColumn(Of String)
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used only by Clone, creating the columns without a parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATAENIDBER")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Registers under USERDATAENIDBER with its parent PJEVTable, the name used by the relation
    ''' PJEV_USERDATAENIDBER and by PJEVRow's lookup.
    ''' </summary>
    Public Sub New(parentTable As PJEVTable)
      MyBase.New("USERDATAENIDBER", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clones through the parameterless constructor, so the copy has no parent of its own.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable())
    End Function

    ''' <summary>
    ''' Adds the columns in the same order as USERDATZUIDBERTable.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(IDColumn)
      Me.Columns.Add(IDFICColumn)
      Me.Columns.Add(IDQMODEColumn)
      Me.Columns.Add(IDINFOCONDPARAMColumn)
      Me.Columns.Add(IDDBColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Keys new rows with their RowIdentifier. A row created by PJEVRow.USERDATAENIDBER_Row has
    ''' that key replaced by a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a typed row and then runs InitRow on it to set its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Detail kind, the same as the other child tables defined in this class.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Detail
      End Get
    End Property

    ''' <summary>
    ''' Typed row of USERDATAENIDBERTable; each property casts _container to reach its column.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE and VALUEDB are written together by PJEVRow.LastModifiedBy. VALUEDB is returned as
      ''' the value and VALUE as LastModifiedBy_DESC.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Detail table for PRJID values with 8 columns: key, parent link, IDX and the VALUE group only,
  ''' with no ID group. PJEVView.CreateColumns wraps its five VALUE columns, and PJEVRow.PRJID reads
  ''' and writes VALUEDB and VALUE.
  ''' </summary>
  Public Class PRJIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used only by Clone, creating the eight columns without a parent
    ''' table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PRJID")
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Registers under PRJID with its parent PJEVTable, the name used by the relation PJEV_PRJID,
    ''' by PJEVRow.PRJID_Row and by the view's table lookup.
    ''' </summary>
    Public Sub New(parentTable As PJEVTable)
      MyBase.New("PRJID", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clones through the parameterless constructor, so the copy has no parent of its own.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New PRJIDTable())
    End Function

    ''' <summary>
    ''' Adds the eight columns in a fixed order shared by both constructors.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Keys new rows with their RowIdentifier. PJEVRow.PRJID_Row replaces that key with a GUID when
    ''' it creates the row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates a typed PRJIDRow and then runs InitRow on it to set its key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New PRJIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PRJIDRow)
      End Get
    End Property

    ''' <summary>
    ''' Detail kind, like the two user-data tables.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Detail
      End Get
    End Property

    ''' <summary>
    ''' Typed row of PRJIDTable; each property casts _container to reach its column field.
    ''' </summary>
    Public Class PRJIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As PRJIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, PRJIDTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is the description side of the pair; PJEVRow.PRJID_DESC returns it.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is the stored side of the pair; PJEVRow.PRJID returns it, and its setter writes it
      ''' together with VALUE.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(DirectCast(_container, PRJIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, PRJIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class PJEVRowView
    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName sets the caption that System.ComponentModel consumers such as data binding show;
    ''' the PJEV columns drop their PJEV_ prefix. Each property casts _container to PJEVView and
    ''' goes through the matching view column, so CreateColumns must have run first.
    ''' </summary>
    <System.ComponentModel.DisplayName("BEZEICHNUNG")>
    Public Property PJEV_BEZEICHNUNG As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PJEV_BEZEICHNUNGColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PJEV_BEZEICHNUNGColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Date properties read and write through view columns that were built with DateTime.MinValue
    ''' as their last argument.
    ''' </summary>
    <System.ComponentModel.DisplayName("ESTENDDATE")>
    Public Property PJEV_ESTENDDATE As DateTime
      Get
        Return Me.Get(Of DateTime)(DirectCast(_container, PJEVView).PJEV_ESTENDDATEColumn)
      End Get
      Set(value As DateTime)
        Me.Set(Of DateTime)(DirectCast(_container, PJEVView).PJEV_ESTENDDATEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PKEY")>
    Public Property PJEV_PKEY As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PJEV_PKEYColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PJEV_PKEYColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("STARTDATE")>
    Public Property PJEV_STARTDATE As DateTime
      Get
        Return Me.Get(Of DateTime)(DirectCast(_container, PJEVView).PJEV_STARTDATEColumn)
      End Get
      Set(value As DateTime)
        Me.Set(Of DateTime)(DirectCast(_container, PJEVView).PJEV_STARTDATEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The joined-table captions swap roles. VALUE is shown as EAMSID_DESC and VALUEDB as plain
    ''' EAMSID, the same pairing PJEVRow uses, where VALUEDB is the value and VALUE its description.
    ''' </summary>
    <System.ComponentModel.DisplayName("EAMSID_DESC")>
    Public Property EAMSID_VALUE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("EAMSID")>
    Public Property EAMSID_VALUEDB As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The remaining EAMSID columns keep their own column names as captions.
    ''' </summary>
    <System.ComponentModel.DisplayName("EAMSID_VALUEFIC")>
    Public Property EAMSID_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("EAMSID_VALUEINFOCONDPARAM")>
    Public Property EAMSID_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("EAMSID_VALUEQMODE")>
    Public Property EAMSID_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).EAMSID_VALUEQMODEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' ADRSID uses the same caption scheme: VALUE is shown as ADRSID_DESC and VALUEDB as plain
    ''' ADRSID.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSID_DESC")>
    Public Property ADRSID_VALUE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ADRSID")>
    Public Property ADRSID_VALUEDB As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The remaining ADRSID columns keep their own names as captions.
    ''' </summary>
    <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")>
    Public Property ADRSID_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")>
    Public Property ADRSID_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")>
    Public Property ADRSID_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).ADRSID_VALUEQMODEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' PRJID uses the same caption scheme. These properties go through the view columns, while
    ''' PJEVRow.PRJID and PRJID_DESC reach the same PRJID table through its REFPKEY index.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRJID_DESC")>
    Public Property PRJID_VALUE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRJID")>
    Public Property PRJID_VALUEDB As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The remaining PRJID columns keep their own names as captions, closing the 19 properties that
    ''' match the 19 view columns.
    ''' </summary>
    <System.ComponentModel.DisplayName("PRJID_VALUEFIC")>
    Public Property PRJID_VALUEFIC As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRJID_VALUEINFOCONDPARAM")>
    Public Property PRJID_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("PRJID_VALUEQMODE")>
    Public Property PRJID_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(DirectCast(_container, PJEVView).PRJID_VALUEQMODEColumn, value)
      End Set
    End Property

  End Class

End Class

End Namespace
