' Defines a view whose rows flatten one parent table and three child tables into a single row of
' string columns, plus the typed tables and rows behind that view. The parent table, built from a
' P5AKTE table, creates three child tables (PRIOAZBER, PRIODTBER, PRIOLDBER) and links its PKEY to
' each child's REFPKEY, so each parent row is meant to own one child row per table. On the parent
' row, each child has a getter that finds that row through a REFPKEY index or creates and adds it
' on first access. Each child also has a string property that reads VALUEDB and writes both
' VALUEDB and VALUE. The view's CreateColumns looks the child tables up by name and exposes five
' columns from each, which the row view reads and writes by property. The child tables must
' therefore exist, under those exact names, before the view builds its columns.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Imports PO7DataClassLibrary.BaseTypes.PW.PATDAT
Imports System.ComponentModel

Namespace BaseTypes.PW.AKTEFHG

Partial Public Class BV_PRIOAZBERView
  Inherits ObroFen.Data.Specialized.ModelView

  '[[BEGINUSERCODE(DECLARATIONS)]]
  '[[ENDUSERCODE(DECLARATIONS)]]


  Protected _PRIOAZBER_VALUEColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' These fields, together with the PRIOAZBER_VALUE field above, hold the view's columns in three
  ''' groups of five, one group per child table. They stay Nothing until CreateColumns assigns them,
  ''' so the matching public properties also return Nothing before then.
  ''' </summary>
  Protected _PRIOAZBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _PRIOAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _PRIOAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _PRIOAZBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The second group of five mirrors the PRIOAZBER group, with each column bound to the matching
  ''' column of the PRIODTBER child table.
  ''' </summary>
  Protected _PRIODTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _PRIODTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _PRIODTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _PRIODTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _PRIODTBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The third group of five is bound to the PRIOLDBER child table and follows the same order:
  ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
  ''' </summary>
  Protected _PRIOLDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _PRIOLDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _PRIOLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _PRIOLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _PRIOLDBER_VALUEDBColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view directly over a table, with no parent row. CreateView picks this constructor
  ''' when it receives a Nothing parent row. Every constructor passes the same view name,
  ''' "P5AKTE_BV_PRIOAZBER", to the base.
  ''' </summary>
  Public Sub New(ByVal mt As BV_PRIOAZBERTable)
    MyBase.New("P5AKTE_BV_PRIOAZBER", mt)
  End Sub

  ''' <summary>
  ''' Builds a view scoped to a P5AKTE row view and the relation that leads from it. CreateView
  ''' chooses this overload when the parent is a P5AKTERowView.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
    MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the row-view overload, but takes a plain P5AKTE table row instead of its view wrapper.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
    MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Accepts a row view of this same type as the parent, so that CreateView can nest a view under
  ''' one of its own rows.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERRowView, ByVal relation As ModelRelation)
    MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Takes a raw BV_PRIOAZBERRow as the parent. It is the last specific case that CreateView checks
  ''' before it falls back to the base implementation.
  ''' </summary>
  Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow, ByVal relation As ModelRelation)
    MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Builds the fifteen view columns by binding each one to a column of a child table. The child
  ''' tables are fetched from _tables by name, so those names must match the ones the child table
  ''' constructors pass to their base ("PRIOAZBER", "PRIODTBER", "PRIOLDBER"). The order of the
  ''' Columns.Add calls fixes the order of columns in the view.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' The result of Value is assigned to a typed local. The entry stored under each name must
    ' therefore be the matching nested table class, or the conversion fails.
    Dim TPRIOAZBER As BV_PRIOAZBERView.PRIOAZBERTable = _tables.Value("PRIOAZBER")
    Dim TPRIODTBER As BV_PRIOAZBERView.PRIODTBERTable = _tables.Value("PRIODTBER")
    Dim TPRIOLDBER As BV_PRIOAZBERView.PRIOLDBERTable = _tables.Value("PRIOLDBER")

    ' Each view column is named after its child table and its child column. For example,
    ' "PRIOAZBER_VALUE" reads and writes TPRIOAZBER.VALUEColumn, and the row view's
    ' PRIOAZBER_VALUE property reaches it through the field assigned here.
    _PRIOAZBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUE", TPRIOAZBER.VALUEColumn, Nothing)
    Columns.Add(_PRIOAZBER_VALUEColumn)
    _PRIOAZBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEFIC", TPRIOAZBER.VALUEFICColumn, Nothing)
    Columns.Add(_PRIOAZBER_VALUEFICColumn)
    _PRIOAZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEQMODE", TPRIOAZBER.VALUEQMODEColumn, Nothing)
    Columns.Add(_PRIOAZBER_VALUEQMODEColumn)
    _PRIOAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEINFOCONDPARAM", TPRIOAZBER.VALUEINFOCONDPARAMColumn, Nothing)
    Columns.Add(_PRIOAZBER_VALUEINFOCONDPARAMColumn)
    _PRIOAZBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEDB", TPRIOAZBER.VALUEDBColumn, Nothing)
    Columns.Add(_PRIOAZBER_VALUEDBColumn)
    ' Same pattern as the PRIOAZBER group, now bound to the PRIODTBER child table.
    _PRIODTBER_VALUEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUE", TPRIODTBER.VALUEColumn, Nothing)
    Columns.Add(_PRIODTBER_VALUEColumn)
    _PRIODTBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEFIC", TPRIODTBER.VALUEFICColumn, Nothing)
    Columns.Add(_PRIODTBER_VALUEFICColumn)
    _PRIODTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEQMODE", TPRIODTBER.VALUEQMODEColumn, Nothing)
    Columns.Add(_PRIODTBER_VALUEQMODEColumn)
    _PRIODTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEINFOCONDPARAM", TPRIODTBER.VALUEINFOCONDPARAMColumn, Nothing)
    Columns.Add(_PRIODTBER_VALUEINFOCONDPARAMColumn)
    _PRIODTBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEDB", TPRIODTBER.VALUEDBColumn, Nothing)
    Columns.Add(_PRIODTBER_VALUEDBColumn)
    ' Same pattern again, bound to the PRIOLDBER child table. This completes the fifteen columns.
    _PRIOLDBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUE", TPRIOLDBER.VALUEColumn, Nothing)
    Columns.Add(_PRIOLDBER_VALUEColumn)
    _PRIOLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEFIC", TPRIOLDBER.VALUEFICColumn, Nothing)
    Columns.Add(_PRIOLDBER_VALUEFICColumn)
    _PRIOLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEQMODE", TPRIOLDBER.VALUEQMODEColumn, Nothing)
    Columns.Add(_PRIOLDBER_VALUEQMODEColumn)
    _PRIOLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEINFOCONDPARAM", TPRIOLDBER.VALUEINFOCONDPARAMColumn, Nothing)
    Columns.Add(_PRIOLDBER_VALUEINFOCONDPARAMColumn)
    _PRIOLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEDB", TPRIOLDBER.VALUEDBColumn, Nothing)
    Columns.Add(_PRIOLDBER_VALUEDBColumn)
  End Sub

  ''' <summary>
  ''' Each of these read-only properties returns its field unchanged. BV_PRIOAZBERRowView reads them
  ''' to locate its column, so they must be filled by CreateColumns before a row view gets or sets a
  ''' value.
  ''' </summary>
  Public ReadOnly Property PRIOAZBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOAZBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PRIOAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOAZBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PRIOAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOAZBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PRIOAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOAZBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PRIOAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOAZBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PRIODTBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIODTBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PRIODTBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIODTBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PRIODTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIODTBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PRIODTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIODTBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PRIODTBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIODTBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PRIOLDBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOLDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PRIOLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOLDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PRIOLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOLDBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PRIOLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOLDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PRIOLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _PRIOLDBER_VALUEDBColumn
    End Get
  End Property


  ''' <summary>
  ''' Wraps each inner row in a BV_PRIOAZBERRowView, which gives the typed properties access to the
  ''' view columns. The type created here has to agree with RowType below.
  ''' </summary>
  Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New BV_PRIOAZBERView.BV_PRIOAZBERRowView(Me, innerRow)
  End Function

  ''' <summary>
  ''' Reports the row-view type. It must stay consistent with the type that NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(BV_PRIOAZBERView.BV_PRIOAZBERRowView)
    End Get
  End Property

  Partial Public Class BV_PRIOAZBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    '[[BEGINUSERCODE(DECLARATIONS)]]
    '[[ENDUSERCODE(DECLARATIONS)]]

    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    ''' <summary>
    ''' The parent table has three own columns. PKEY is the only one flagged IsPKey, and the child
    ''' relations join on it. REFPKEY and IDX are plain columns at this level.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

    ''' <summary>
    ''' This protected constructor builds only the three own columns. It creates no child tables and
    ''' no relations, and Clone is the only caller shown.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BV_PRIOAZBER")

      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Main constructor, called with a P5AKTE table as parent. The steps must run in this order:
    ''' columns first, then child tables, then relations, because each CreateRelation call looks up
    ''' a child's REFPKEY column by table name, and that lookup only works once CreateChildTables
    ''' has run. InitClass runs last, after the structure is complete.
    ''' </summary>
    Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
      MyBase.New("BV_PRIOAZBER", parentTable)

      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      AddColumns()

      CreateChildTables()
      ' Each relation joins this table's PKEY to one child's REFPKEY. That link lets one parent
      ' row own rows in all three children, and it is what the row getters rely on when they match
      ' REFPKEY against PKEY.
      CreateRelation("BV_PRIOAZBER_PRIOAZBER", Columns.Column("PKEY"), Column("PRIOAZBER", "REFPKEY"), True)
      CreateRelation("BV_PRIOAZBER_PRIODTBER", Columns.Column("PKEY"), Column("PRIODTBER", "REFPKEY"), True)
      CreateRelation("BV_PRIOAZBER_PRIOLDBER", Columns.Column("PKEY"), Column("PRIOLDBER", "REFPKEY"), True)

      InitClass()
    End Sub

    ''' <summary>
    ''' Returns a new table built by the parameterless constructor. Only Expressions and
    ''' ExtendedProperties are copied to it, so the clone has no child tables, no relations and none
    ''' of the source rows.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BV_PRIOAZBERView.BV_PRIOAZBERTable()
      Expressions.CopyTo(result.Expressions)
      ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Adds the own columns in the order IDX, PKEY, REFPKEY. The child tables add theirs in a
    ''' different order, starting with PKEY.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(IDXColumn)
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
    End Sub

    ''' <summary>
    ''' Each child table gets this table as its parent. The instances are not kept in fields: later
    ''' code reaches them only by name, through Column in the constructor and through
    ''' GetSafeChildTableProperties in the row getters. The method is Overridable, so a subclass can
    ''' replace the set of child tables.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim TPRIOAZBER As New PRIOAZBERTable(Me)
      Dim TPRIODTBER As New PRIODTBERTable(Me)
      Dim TPRIOLDBER As New PRIOLDBERTable(Me)
    End Sub

    ''' <summary>
    ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a table-level
    ''' view. The two P5AKTE row forms and the two forms of this table's own row each get the
    ''' matching overload. Any other parent type is left to the base class.
    ''' </summary>
    Public Overrides Overloads Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If (parentRow Is Nothing) Then
        Return New BV_PRIOAZBERView(Me)
      ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
        Return New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
      ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
        Return New BV_PRIOAZBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
      ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERRowView Then
        Return New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow Then
        Return New BV_PRIOAZBERView(CType(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ''' <summary>
    ''' Writes the row's RowIdentifier into the primary-key column, so every row built through
    ''' NewRow has a key before anyone uses it. In this table PKEY is the column flagged IsPKey.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates and initialises a typed row but does not add it to the table. The child-row getters
    ''' show the expected pattern: they call NewRow and then AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
      End Get
    End Property

    ''' <summary>
    ''' The parent table reports BusinessTable, while all three child tables report
    ''' PresentationBusinessTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.BusinessTable
      End Get
    End Property

    Partial Public Class BV_PRIOAZBERRow
      Inherits ObroFen.Data.ModelRow

      '[[BEGINUSERCODE(DECLARATIONS)]]
      '[[ENDUSERCODE(DECLARATIONS)]]

      Public Sub New(ByVal table As BV_PRIOAZBERView.BV_PRIOAZBERTable)
        ' The row stores its table as _container. Every property below casts _container back to
        ' BV_PRIOAZBERTable, so the row only works inside that table type.
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Typed accessors for the row's own columns. Each one resolves its column object through the
      ''' container's public field and hands it to the base Get or Set.
      ''' </summary>
      Public Property IDX() As System.Int32
        Get
          Return [Get](Of System.Int32)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](Of System.Int32)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property PKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.BV_PRIOAZBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Returns the PRIOAZBER row that belongs to this parent row, creating it if none exists. It
      ''' finds rows through an index on REFPKEY keyed by this row's PKEY. If several rows match,
      ''' only the first is used. If none match, a new row is made, linked by REFPKEY and added to
      ''' the child table. Reading this property can therefore change the child table.
      ''' </summary>
      Public ReadOnly Property PRIOAZBER_Row() As BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow
        Get
          Dim TABLE As PRIOAZBERTable = GetSafeChildTableProperties("PRIOAZBER")
          Dim result As BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow
          Dim rows As ModelRowCollection = TABLE.IndexContainer.GetIndex( _
            New ModelColumn() {TABLE.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
          If rows.Count <> 0 Then
            result = rows(0)
          Else
            result = TABLE.NewRow()
            ' The key set by InitRow is replaced with a new GUID in "N" format, which is 32
            ' hexadecimal digits with no hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' This link is what the index lookup above matches on. If the parent's PKEY changed
            ' later, the next read would find no row and would create a second one.
            result.REFPKEY = Me.PKEY
            TABLE.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Reads the child row's VALUEDB. On set, it writes only when Compare.String reports that the
      ''' old and new values differ, and then it sets VALUEDB and VALUE to the same string. Example:
      ''' if VALUEDB is "A", setting "B" changes both VALUEDB and VALUE to "B", and setting "B"
      ''' again writes nothing. Both the getter and the setter may create the child row through
      ''' PRIOAZBER_Row.
      ''' </summary>
      Public Property PRIOAZ() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow = PRIOAZBER_Row
          Return row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          Dim row As BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow = PRIOAZBER_Row
          If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
            row.VALUEDB = value
            ' VALUE is overwritten together with VALUEDB, so PRIOAZ_DESC returns the newly set
            ' string until something else changes VALUE.
            row.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Returns the child row's VALUE, not VALUEDB. Like PRIOAZ, reading it can create and add the
      ''' child row when none exists yet.
      ''' </summary>
      Public ReadOnly Property PRIOAZ_DESC() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow = PRIOAZBER_Row
          Return row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' Follows the same get-or-create logic as PRIOAZBER_Row, but against the PRIODTBER child
      ''' table. The lookup uses the REFPKEY index, a new row gets a GUID as its PKEY, and that row
      ''' is added when no match exists.
      ''' </summary>
      Public ReadOnly Property PRIODTBER_Row() As BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow
        Get
          Dim TABLE As PRIODTBERTable = GetSafeChildTableProperties("PRIODTBER")
          Dim result As BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow
          Dim rows As ModelRowCollection = TABLE.IndexContainer.GetIndex( _
            New ModelColumn() {TABLE.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
          If rows.Count <> 0 Then
            result = rows(0)
          Else
            result = TABLE.NewRow()
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            TABLE.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Reads and writes the PRIODTBER child row, following the same rules as PRIOAZ. The getter
      ''' returns VALUEDB. The setter writes VALUEDB and VALUE together, and only when
      ''' Compare.String reports a difference.
      ''' </summary>
      Public Property PRIODT() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow = PRIODTBER_Row
          Return row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          Dim row As BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow = PRIODTBER_Row
          If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
            row.VALUEDB = value
            row.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE from the PRIODTBER child row, creating that row first if it is missing.
      ''' </summary>
      Public ReadOnly Property PRIODT_DESC() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow = PRIODTBER_Row
          Return row.VALUE
        End Get
      End Property
      ''' <summary>
      ''' Applies the same get-or-create logic to the PRIOLDBER child table. Only the first row
      ''' matching this row's PKEY is returned.
      ''' </summary>
      Public ReadOnly Property PRIOLDBER_Row() As BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow
        Get
          Dim TABLE As PRIOLDBERTable = GetSafeChildTableProperties("PRIOLDBER")
          Dim result As BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow
          Dim rows As ModelRowCollection = TABLE.IndexContainer.GetIndex( _
            New ModelColumn() {TABLE.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
          If rows.Count <> 0 Then
            result = rows(0)
          Else
            result = TABLE.NewRow()
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            TABLE.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Behaves like PRIOAZ, but on the PRIOLDBER child row. An unchanged value leaves both
      ''' columns untouched.
      ''' </summary>
      Public Property PRIOLD() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow = PRIOLDBER_Row
          Return row.VALUEDB
        End Get
        Set(ByVal value As System.String)
          Dim row As BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow = PRIOLDBER_Row
          If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
            row.VALUEDB = value
            row.VALUE = value
          End If
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE from the PRIOLDBER child row. A read on a parent row that has no child row
      ''' yet adds one.
      ''' </summary>
      Public ReadOnly Property PRIOLD_DESC() As System.String
        Get
          Dim row As BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow = PRIOLDBER_Row
          Return row.VALUE
        End Get
      End Property
    End Class

  End Class

  Partial Public Class PRIOAZBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    '[[BEGINUSERCODE(DECLARATIONS)]]
    '[[ENDUSERCODE(DECLARATIONS)]]

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' The child table's columns. PKEY is the key, REFPKEY points at the parent's PKEY, and the
    ''' five value columns are the ones the view exposes, in the order VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Builds the table with no parent. Clone is the only caller shown.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PRIOAZBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The parent constructor uses the name "PRIOAZBER". CreateColumns and
    ''' GetSafeChildTableProperties look the table up by that string, so renaming it here breaks
    ''' both lookups. This table creates no relations of its own; the parent creates the link to it.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
      MyBase.New("PRIOAZBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Copies only Expressions and ExtendedProperties into a table built by the parameterless
    ''' constructor, so the clone has no parent and no rows.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BV_PRIOAZBERView.PRIOAZBERTable()
      Expressions.CopyTo(result.Expressions)
      ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Adds the columns in the order PKEY, REFPKEY, IDX, followed by the five value columns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Fills the primary-key column from RowIdentifier. PRIOAZBER_Row then overwrites the key with
    ''' a GUID for the rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an initialised row without adding it. PRIOAZBER_Row adds the row once REFPKEY is
    ''' set.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_PRIOAZBERView.PRIOAZBERTable.PRIOAZBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Child tables report PresentationBusinessTable, unlike the parent table's BusinessTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.PresentationBusinessTable
      End Get
    End Property

    Partial Public Class PRIOAZBERRow
      Inherits ObroFen.Data.ModelRow

      '[[BEGINUSERCODE(DECLARATIONS)]]
      '[[ENDUSERCODE(DECLARATIONS)]]

      Public Sub New(ByVal table As BV_PRIOAZBERView.PRIOAZBERTable)
        ' Like the parent row, this row casts _container to PRIOAZBERTable in every accessor, so
        ' it must belong to that table.
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each typed property resolves its column through the container's public field and passes it
      ''' to the base Get or Set.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As System.Int32
        Get
          Return [Get](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE holds the text returned by PRIOAZ_DESC. The parent's PRIOAZ setter overwrites it
      ''' together with VALUEDB.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is the value behind the parent's PRIOAZ property. The parent's setter compares
      ''' against this column to decide whether to write anything.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOAZBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class PRIODTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    '[[BEGINUSERCODE(DECLARATIONS)]]
    '[[ENDUSERCODE(DECLARATIONS)]]

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Same column set as PRIOAZBERTable: a key, a REFPKEY back to the parent, IDX, and the five
    ''' value columns.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' The parameterless build that Clone uses. It has no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PRIODTBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The name "PRIODTBER" must match the lookups in CreateColumns and in PRIODTBER_Row, which
    ''' find this table by that string.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
      MyBase.New("PRIODTBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Only expressions and extended properties carry over to the copy; its rows do not.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BV_PRIOAZBERView.PRIODTBERTable()
      Expressions.CopyTo(result.Expressions)
      ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Adds the columns in the same order as the other child tables.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Assigns RowIdentifier to the primary key. PRIODTBER_Row replaces that value with a GUID for
    ''' the rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Does not add the row. PRIODTBER_Row calls AddRow after it sets REFPKEY.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_PRIOAZBERView.PRIODTBERTable.PRIODTBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marked PresentationBusinessTable, like the other two child tables.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.PresentationBusinessTable
      End Get
    End Property

    Partial Public Class PRIODTBERRow
      Inherits ObroFen.Data.ModelRow

      '[[BEGINUSERCODE(DECLARATIONS)]]
      '[[ENDUSERCODE(DECLARATIONS)]]

      Public Sub New(ByVal table As BV_PRIOAZBERView.PRIODTBERTable)
        ' The accessors below cast _container to PRIODTBERTable, so the row only works inside that
        ' table type.
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Each accessor passes the container's column object to the base Get or Set.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As System.Int32
        Get
          Return [Get](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is returned by PRIODT_DESC and is set together with VALUEDB by the PRIODT setter.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is what PRIODT reads, and it is the value the PRIODT setter compares against
      ''' before writing.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIODTBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class PRIOLDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    '[[BEGINUSERCODE(DECLARATIONS)]]
    '[[ENDUSERCODE(DECLARATIONS)]]

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Same column set as the other two child tables.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' The parameterless build that Clone uses. It has no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("PRIOLDBER")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' The name "PRIOLDBER" has to match the string lookups in CreateColumns and PRIOLDBER_Row.
    ''' </summary>
    Public Sub New(ByVal parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
      MyBase.New("PRIOLDBER", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      AddColumns()

      InitClass()
    End Sub

    ''' <summary>
    ''' Copies expressions and extended properties only; the clone has no rows and no parent table.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Dim result As ObroFen.Data.ModelTable = New BV_PRIOAZBERView.PRIOLDBERTable()
      Expressions.CopyTo(result.Expressions)
      ExtendedProperties.CopyTo(result.ExtendedProperties)
      Return result
    End Function

    ''' <summary>
    ''' Adds PKEY, REFPKEY and IDX, then the five value columns, in the same order as its sibling
    ''' tables.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Keys each new row with RowIdentifier. For the rows that PRIOLDBER_Row creates, that key is
    ''' later replaced by a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an unattached row. The caller has to add it, as PRIOLDBER_Row does.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_PRIOAZBERView.PRIOLDBERTable.PRIOLDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marked PresentationBusinessTable, like its sibling tables.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.PresentationBusinessTable
      End Get
    End Property

    Partial Public Class PRIOLDBERRow
      Inherits ObroFen.Data.ModelRow

      '[[BEGINUSERCODE(DECLARATIONS)]]
      '[[ENDUSERCODE(DECLARATIONS)]]

      Public Sub New(ByVal table As BV_PRIOAZBERView.PRIOLDBERTable)
        ' Every accessor below casts _container to PRIOLDBERTable.
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Typed wrappers that pass the table's column objects to the base Get and Set.
      ''' </summary>
      Public Property PKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As System.Int32
        Get
          Return [Get](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).IDXColumn)
        End Get
        Set(ByVal value As System.Int32)
          [Set](Of System.Int32)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE is returned by PRIOLD_DESC and is written whenever the PRIOLD setter changes
      ''' VALUEDB.
      ''' </summary>
      Public Property VALUE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is what PRIOLD reads, and it is the value the PRIOLD setter compares against.
      ''' </summary>
      Public Property VALUEDB() As System.String
        Get
          Return [Get](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          [Set](Of System.String)(CType(_container, BV_PRIOAZBERView.PRIOLDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class BV_PRIOAZBERRowView
    Inherits ModelRowView

    '[[BEGINUSERCODE(DECLARATIONS)]]
    '[[ENDUSERCODE(DECLARATIONS)]]

    <DisplayName("PRIOAZBER_DESC")> _
    Public Property PRIOAZBER_VALUE() As String
      Get
        ' Each row-view property casts _container to BV_PRIOAZBERView and reads the matching
        ' column property from it. That column must already be set by CreateColumns, or the base
        ' Get receives Nothing. The DisplayName for the VALUE column ends in "_DESC", which
        ' matches the *_DESC properties of the table row that also return VALUE.
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column names as display names.
    ''' </summary>
    <DisplayName("PRIOAZBER_VALUEFIC")> _
    Public Property PRIOAZBER_VALUEFIC() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("PRIOAZBER_VALUEQMODE")> _
    Public Property PRIOAZBER_VALUEQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn, value)
      End Set
    End Property
    <DisplayName("PRIOAZBER_VALUEINFOCONDPARAM")> _
    Public Property PRIOAZBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The VALUEDB column is displayed under the bare table name. That fits the table row, where
    ''' PRIOAZ reads and writes VALUEDB.
    ''' </summary>
    <DisplayName("PRIOAZBER")> _
    Public Property PRIOAZBER_VALUEDB() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The PRIODTBER group uses the same display-name scheme: "_DESC" for VALUE and the bare table
    ''' name for VALUEDB.
    ''' </summary>
    <DisplayName("PRIODTBER_DESC")> _
    Public Property PRIODTBER_VALUE() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn, value)
      End Set
    End Property
    <DisplayName("PRIODTBER_VALUEFIC")> _
    Public Property PRIODTBER_VALUEFIC() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("PRIODTBER_VALUEQMODE")> _
    Public Property PRIODTBER_VALUEQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn, value)
      End Set
    End Property
    <DisplayName("PRIODTBER_VALUEINFOCONDPARAM")> _
    Public Property PRIODTBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' Like PRIOAZBER_VALUEDB, this column is shown under the plain table name.
    ''' </summary>
    <DisplayName("PRIODTBER")> _
    Public Property PRIODTBER_VALUEDB() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The PRIOLDBER group repeats the same mapping, this time through the view's PRIOLDBER column
    ''' properties.
    ''' </summary>
    <DisplayName("PRIOLDBER_DESC")> _
    Public Property PRIOLDBER_VALUE() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn, value)
      End Set
    End Property
    <DisplayName("PRIOLDBER_VALUEFIC")> _
    Public Property PRIOLDBER_VALUEFIC() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn, value)
      End Set
    End Property
    <DisplayName("PRIOLDBER_VALUEQMODE")> _
    Public Property PRIOLDBER_VALUEQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn, value)
      End Set
    End Property
    <DisplayName("PRIOLDBER_VALUEINFOCONDPARAM")> _
    Public Property PRIOLDBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    ''' <summary>
    ''' The VALUEDB column for PRIOLDBER, displayed as "PRIOLDBER". It is the last of the fifteen
    ''' columns that CreateColumns adds.
    ''' </summary>
    <DisplayName("PRIOLDBER")> _
    Public Property PRIOLDBER_VALUEDB() As String
      Get
        Return [Get](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        [Set](Of String)(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn, value)
      End Set
    End Property

  End Class

End Class

End Namespace
