' Defines the typed DOKU data model: DOKUTable holds the master rows, eight child tables hold
' per-record values keyed by REFPKEY to the master PKEY, and DOKUView flattens DOKU, SACHGEB and
' UIDBEA columns into one view of DOKURowView rows. A DOKUTable built for a document creates its
' columns first, then its child tables, then one relation per child, and calls InitClass last.
' DOKURow finds its children by looking up the child table's REFPKEY index with its own PKEY.
' Positional children grow on demand when written, while SACHGEB, UIDBEA and the two user tables
' get their single row created on first access, reads included.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.DOKU

   ''' <summary>
   ''' Flattened view over one DOKU table: it exposes the twelve DOKU columns plus the SACHGEB and
   ''' UIDBEA value columns as DOKURowView rows, each view column named as source table, underscore,
   ''' source column. The positional child tables and the two user tables are not mapped into it, so
   ''' code that needs them must go through DOKUTable.DOKURow rather than the view.
   ''' </summary>
   Public Class DOKUView
      Inherits ObroFen.Data.Specialized.ModelView

      ' Fields for allocating Columns
      Protected _DOKU_ABSKENNColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      ''' <summary>
      ''' These view-column fields stay Nothing until CreateColumns assigns them, and the public
      ''' Column properties below only hand them out, so reading those properties before
      ''' CreateColumns has run yields Nothing.
      ''' </summary>
      Protected _DOKU_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      ''' <summary>
      ''' Date columns are typed DateTime on both sides, matching the DateTime columns of DOKUTable,
      ''' so a row view reads them as DateTime values rather than strings.
      ''' </summary>
      Protected _DOKU_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)

      Protected _DOKU_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)

      Protected _DOKU_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)

      Protected _DOKU_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)

      Protected _DOKU_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _DOKU_STIWOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _DOKU_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _DOKU_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _DOKU_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _DOKU_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      ''' <summary>
      ''' SACHGEB_ fields are backed by columns of the SACHGEB detail table, not of DOKU itself;
      ''' DOKURowView shows SACHGEB_VALUE under the display name SACHGEB_DESC and SACHGEB_VALUEDB
      ''' under SACHGEB, mirroring DOKURow.SACHGEB_DESC and DOKURow.SACHGEB.
      ''' </summary>
      Protected _SACHGEB_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _SACHGEB_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _SACHGEB_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _SACHGEB_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _SACHGEB_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      ''' <summary>
      ''' UIDBEA_ fields mirror the SACHGEB set plus VALUE1, a column that only the UIDBEA table has
      ''' and that DOKURow.UIDBEA clears whenever it stores a changed value.
      ''' </summary>
      Protected _UIDBEA_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _UIDBEA_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _UIDBEA_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _UIDBEA_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _UIDBEA_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      Protected _UIDBEA_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

      ' Main constructors
      Public Sub New(ByVal document As DOKUDocument)

         ' Builds a brand-new DOKUTable for the document and views it, so each view made this way
         ' owns a separate table with its own child tables and relations; to put several views
         ' over the same rows, pass one existing DOKUTable to the constructor below.
         Me.New(New DOKUTable(document))

      End Sub

      ''' <summary>
      ''' Views an existing table under the name DOKU, the same name the DOKUTable constructors pass
      ''' to their base and that CreateColumns later uses as a key into _tables.
      ''' </summary>
      Public Sub New(ByVal mt As DOKUTable)

         MyBase.New("DOKU", mt)

      End Sub

      ''' <summary>
      ''' Passes a parent row view and a relation to the base instead of a table, for a DOKU view
      ''' opened beneath another row; the overload below takes the plain table row instead of its
      ''' view wrapper.
      ''' </summary>
      Public Sub New(ByVal parentRow As DOKURowView, ByVal relation As ObroFen.Data.ModelRelation)

         MyBase.New("DOKU", parentRow, relation)

      End Sub

      ''' <summary>
      ''' Same as the overload above but starting from the underlying DOKURow; both forward the
      ''' fixed name DOKU to the base.
      ''' </summary>
      Public Sub New(ByVal parentRow As DOKUTable.DOKURow, ByVal relation As ObroFen.Data.ModelRelation)

         MyBase.New("DOKU", parentRow, relation)

      End Sub

      ''' <summary>
      ''' Creates the view's columns, each a two-type ModelColumn wrapping one source column of the
      ''' DOKU, SACHGEB or UIDBEA table, and adds them to Columns in the order of the Add calls:
      ''' DOKU columns alphabetically, then SACHGEB, then UIDBEA.
      ''' </summary>
      Protected Overrides Sub CreateColumns()

         ' The three tables are fetched by name from _tables and cast with CType, which throws
         ' InvalidCastException if an entry has another type; the keys are the same names the
         ' table constructors pass to their base, DOKU, SACHGEB and UIDBEA.
         Dim dokuTable As DOKUTable = CType(_tables.Value("DOKU"), DOKUTable)
         Dim sachgebTable As SACHGEBTable = CType(_tables.Value("SACHGEB"), SACHGEBTable)
         Dim uidbeaTable As UIDBEATable = CType(_tables.Value("UIDBEA"), UIDBEATable)

         ' Each view column gets a public name of the form TABLE_COLUMN, the source column it
         ' reads, and two further arguments passed as Nothing; the field is assigned before
         ' Columns.Add so the typed accessor and the collection hold the same instance.
         _DOKU_ABSKENNColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_ABSKENN", dokuTable.ABSKENNColumn, Nothing, Nothing)
         Columns.Add(_DOKU_ABSKENNColumn)

         _DOKU_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_BEZEICHNUNG", dokuTable.BEZEICHNUNGColumn, Nothing, Nothing)
         Columns.Add(_DOKU_BEZEICHNUNGColumn)

         ' DateTime view columns use ModelColumn(Of DateTime, DateTime) so their types line up
         ' with the DateTime source columns declared in DOKUTable.
         _DOKU_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("DOKU_DATUMÄN1", dokuTable.DATUMÄN1Column, Nothing, Nothing)
         Columns.Add(_DOKU_DATUMÄN1Column)

         _DOKU_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("DOKU_DATUMÄN2", dokuTable.DATUMÄN2Column, Nothing, Nothing)
         Columns.Add(_DOKU_DATUMÄN2Column)

         _DOKU_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("DOKU_DATUMÄN3", dokuTable.DATUMÄN3Column, Nothing, Nothing)
         Columns.Add(_DOKU_DATUMÄN3Column)

         _DOKU_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("DOKU_DATUMZU", dokuTable.DATUMZUColumn, Nothing, Nothing)
         Columns.Add(_DOKU_DATUMZUColumn)

         ' DOKU_PKEY is not flagged as a key in the view; the IsPKey flag is set on
         ' DOKUTable.PKEYColumn, which this column reads.
         _DOKU_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_PKEY", dokuTable.PKEYColumn, Nothing, Nothing)
         Columns.Add(_DOKU_PKEYColumn)

         _DOKU_STIWOColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_STIWO", dokuTable.STIWOColumn, Nothing, Nothing)
         Columns.Add(_DOKU_STIWOColumn)

         _DOKU_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_USERÄN1", dokuTable.USERÄN1Column, Nothing, Nothing)
         Columns.Add(_DOKU_USERÄN1Column)

         _DOKU_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_USERÄN2", dokuTable.USERÄN2Column, Nothing, Nothing)
         Columns.Add(_DOKU_USERÄN2Column)

         _DOKU_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_USERÄN3", dokuTable.USERÄN3Column, Nothing, Nothing)
         Columns.Add(_DOKU_USERÄN3Column)

         _DOKU_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DOKU_USERZU", dokuTable.USERZUColumn, Nothing, Nothing)
         Columns.Add(_DOKU_USERZUColumn)

         ' From here the sources are detail-table columns: SACHGEB rows hang off DOKU through the
         ' DOKU_SACHGEB relation on REFPKEY, and DOKURow works with the first such row per record
         ' only.
         _SACHGEB_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SACHGEB_VALUE", sachgebTable.VALUEColumn, Nothing, Nothing)
         Columns.Add(_SACHGEB_VALUEColumn)

         _SACHGEB_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SACHGEB_VALUEDB", sachgebTable.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_SACHGEB_VALUEDBColumn)

         _SACHGEB_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SACHGEB_VALUEFIC", sachgebTable.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_SACHGEB_VALUEFICColumn)

         _SACHGEB_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SACHGEB_VALUEINFOCONDPARAM", sachgebTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_SACHGEB_VALUEINFOCONDPARAMColumn)

         _SACHGEB_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SACHGEB_VALUEQMODE", sachgebTable.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_SACHGEB_VALUEQMODEColumn)

         ' UIDBEA columns are mapped in the same shape as SACHGEB; the two detail tables differ
         ' only by the extra VALUE1 column of UIDBEA.
         _UIDBEA_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUE", uidbeaTable.VALUEColumn, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUEColumn)

         ' VALUE1 has no SACHGEB counterpart; DOKURow.UIDBEA resets it to Nothing each time it
         ' writes a changed value.
         _UIDBEA_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUE1", uidbeaTable.VALUE1Column, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUE1Column)

         _UIDBEA_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUEDB", uidbeaTable.VALUEDBColumn, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUEDBColumn)

         _UIDBEA_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUEFIC", uidbeaTable.VALUEFICColumn, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUEFICColumn)

         _UIDBEA_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUEINFOCONDPARAM", uidbeaTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUEINFOCONDPARAMColumn)

         _UIDBEA_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UIDBEA_VALUEQMODE", uidbeaTable.VALUEQMODEColumn, Nothing, Nothing)
         Columns.Add(_UIDBEA_VALUEQMODEColumn)

      End Sub

      ''' <summary>
      ''' Typed read-only accessors follow, one per view column, returning the field set in
      ''' CreateColumns; renaming a column therefore means changing the field, its accessor, the
      ''' string name in CreateColumns and the DOKURowView property together.
      ''' </summary>
      Public ReadOnly Property DOKU_ABSKENNColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_ABSKENNColumn
         End Get
      End Property

      Public ReadOnly Property DOKU_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_BEZEICHNUNGColumn
         End Get
      End Property

      Public ReadOnly Property DOKU_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
         Get
            Return _DOKU_DATUMÄN1Column
         End Get
      End Property

      Public ReadOnly Property DOKU_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
         Get
            Return _DOKU_DATUMÄN2Column
         End Get
      End Property

      Public ReadOnly Property DOKU_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
         Get
            Return _DOKU_DATUMÄN3Column
         End Get
      End Property

      Public ReadOnly Property DOKU_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
         Get
            Return _DOKU_DATUMZUColumn
         End Get
      End Property

      Public ReadOnly Property DOKU_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_PKEYColumn
         End Get
      End Property

      Public ReadOnly Property DOKU_STIWOColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_STIWOColumn
         End Get
      End Property

      Public ReadOnly Property DOKU_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_USERÄN1Column
         End Get
      End Property

      Public ReadOnly Property DOKU_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_USERÄN2Column
         End Get
      End Property

      Public ReadOnly Property DOKU_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_USERÄN3Column
         End Get
      End Property

      Public ReadOnly Property DOKU_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _DOKU_USERZUColumn
         End Get
      End Property

      ''' <summary>
      ''' Returns the view column over SACHGEB.VALUE, which DOKURowView exposes under the display
      ''' name SACHGEB_DESC.
      ''' </summary>
      Public ReadOnly Property SACHGEB_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _SACHGEB_VALUEColumn
         End Get
      End Property

      ''' <summary>
      ''' View column over SACHGEB.VALUEDB, shown as plain SACHGEB by DOKURowView.
      ''' </summary>
      Public ReadOnly Property SACHGEB_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _SACHGEB_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property SACHGEB_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _SACHGEB_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property SACHGEB_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _SACHGEB_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property SACHGEB_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _SACHGEB_VALUEQMODEColumn
         End Get
      End Property

      ''' <summary>
      ''' View column over UIDBEA.VALUE, shown as UIDBEA_DESC by DOKURowView.
      ''' </summary>
      Public ReadOnly Property UIDBEA_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUEColumn
         End Get
      End Property

      Public ReadOnly Property UIDBEA_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUE1Column
         End Get
      End Property

      ''' <summary>
      ''' View column over UIDBEA.VALUEDB, shown as plain UIDBEA by DOKURowView.
      ''' </summary>
      Public ReadOnly Property UIDBEA_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUEDBColumn
         End Get
      End Property

      Public ReadOnly Property UIDBEA_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUEFICColumn
         End Get
      End Property

      Public ReadOnly Property UIDBEA_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUEINFOCONDPARAMColumn
         End Get
      End Property

      Public ReadOnly Property UIDBEA_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
         Get
            Return _UIDBEA_VALUEQMODEColumn
         End Get
      End Property

      ''' <summary>
      ''' Wraps the inner table row in a DOKURowView bound to this view; the CType expects a
      ''' DOKUTable.DOKURow, so an inner row of another type raises InvalidCastException.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

         Return New DOKURowView(Me, CType(innerRow, DOKUTable.DOKURow))

      End Function

      ''' <summary>
      ''' Reports DOKURowView as the row type, matching the type NewRow returns.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type

         Get
            Return GetType(DOKURowView)
         End Get
      End Property

      ''' <summary>
      ''' Master table for DOKU records: it owns the twelve typed columns, creates its child tables
      ''' and PKEY-to-REFPKEY relations when built for a document, and produces DOKURow instances.
      ''' There are two construction paths, one taking a document and a bare protected one that
      ''' Clone uses.
      ''' </summary>
      Public Class DOKUTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Non-partial constants and fields
         Public ReadOnly ABSKENNColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' Column fields are ReadOnly and assigned in both constructors, so a table instance keeps
         ''' the same column objects for its lifetime and DOKURow accessors can reach them by
         ''' casting _container.
         ''' </summary>
         Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)

         Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)

         Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)

         Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)

         ''' <summary>
         ''' PKEYColumn is the only column here flagged IsPKey; the child accessors of DOKURow use
         ''' its value as the REFPKEY to search for, so after a row's PKEY changes those lookups no
         ''' longer find children stored under the old value.
         ''' </summary>
         Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly STIWOColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ' protected constructor needed by Clone()
         Protected Sub New()

            ' The Clone path passes only a table name, no document, and this constructor itself
            ' creates no child tables or relations, only the DOKU columns.
            MyBase.New("DOKU")

            ' The key column is created first and flagged as primary key before AddColumns, which
            ' also adds it first to Columns.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            ' The order of these assignments does not set column order; AddColumns does, and it
            ' follows the same sequence.
            DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", Nothing)

            USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)

            DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", Nothing)

            USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)

            DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", Nothing)

            USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)

            DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMZU", Nothing)

            USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)

            BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            ABSKENNColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ABSKENN", Nothing)

            STIWOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STIWO", Nothing)

            ' AddColumns must run after every column field is assigned, because it passes the
            ' fields to Columns.Add and an unassigned field would still be Nothing.
            AddColumns()

            ' InitClass is called last, after the columns are in place; the document constructor
            ' keeps the same rule and calls it only after the child tables and relations exist.
            InitClass()

         End Sub

         ''' <summary>
         ''' Normal constructor: builds the columns, creates the eight child tables, links each to
         ''' this table by a relation, then runs InitClass.
         ''' </summary>
         Public Sub New(ByVal document As DOKUDocument)

            MyBase.New("DOKU", document)

            ' Column setup duplicates the Clone constructor line for line; if the two drift apart,
            ' clones and document-built tables end up with different columns.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", Nothing)

            USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)

            DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", Nothing)

            USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)

            DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", Nothing)

            USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)

            DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMZU", Nothing)

            USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)

            BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            ABSKENNColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ABSKENN", Nothing)

            STIWOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STIWO", Nothing)

            AddColumns()

            ' Child tables are created before the relations because each CreateRelation call below
            ' refers to the child's REFPKEY column by table name through Column(table, column).
            CreateChildTables()

            ' One relation per child table, each from this table's PKEY to the child's REFPKEY and
            ' named DOKU_ plus the child name; the True argument is passed identically for all
            ' eight. DOKURow does its child lookups through the REFPKEY index rather than through
            ' these relation objects.
            CreateRelation("DOKU_BEMERLIDBER", Columns.Column("PKEY"), _
                           Column("BEMERLIDBER", "REFPKEY"), True)

            CreateRelation("DOKU_DATUMERLIDBER", Columns.Column("PKEY"), _
                           Column("DATUMERLIDBER", "REFPKEY"), True)

            CreateRelation("DOKU_DOKERLIDBER", Columns.Column("PKEY"), _
                           Column("DOKERLIDBER", "REFPKEY"), True)

            CreateRelation("DOKU_UIDERLIDBER", Columns.Column("PKEY"), _
                           Column("UIDERLIDBER", "REFPKEY"), True)

            ' SACHGEB and UIDBEA use the same relation shape as the positional children even
            ' though DOKURow handles them as one row per record.
            CreateRelation("DOKU_SACHGEB", Columns.Column("PKEY"), _
                           Column("SACHGEB", "REFPKEY"), True)

            CreateRelation("DOKU_UIDBEA", Columns.Column("PKEY"), _
                           Column("UIDBEA", "REFPKEY"), True)

            ' The two user tables back DOKURow.LastModifiedBy and DOKURow.Author respectively.
            CreateRelation("DOKU_USERDATAENIDBER", Columns.Column("PKEY"), _
                           Column("USERDATAENIDBER", "REFPKEY"), True)

            CreateRelation("DOKU_USERDATZUIDBER", Columns.Column("PKEY"), _
                           Column("USERDATZUIDBER", "REFPKEY"), True)

            ' InitClass runs only once columns, child tables and relations are all in place.
            InitClass()

         End Sub

         ''' <summary>
         ''' Clone creates an empty DOKUTable through the protected constructor, hands it to
         ''' InitClone and returns InitClone's result.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New DOKUTable())

         End Function

         ''' <summary>
         ''' Adds the column fields in a fixed order: PKEY first, then DATUMÄN1/USERÄN1 through
         ''' DATUMÄN3/USERÄN3, then DATUMZU/USERZU, and finally BEZEICHNUNG, ABSKENN and STIWO. Both
         ''' constructors call it, so a new column field must also be added here to appear in
         ''' Columns.
         ''' </summary>
         Protected Sub AddColumns()

            Columns.Add(PKEYColumn)
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            Columns.Add(DATUMÄN2Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN3Column)
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(ABSKENNColumn)
            Columns.Add(STIWOColumn)

         End Sub

         ''' <summary>
         ''' Creates the eight child tables, passing this table as parent; the locals are not read
         ''' afterwards, so the children reach this table only through what their constructors do
         ''' with Me. Being Overridable, a subclass may replace it, but the constructor's relations
         ''' still refer to the eight child table names used here.
         ''' </summary>
         Protected Overridable Sub CreateChildTables()

            ' The four positional children come from the nested table classes of their own views;
            ' SACHGEB, UIDBEA and the two user tables are declared in DOKUView.
            Dim bemerlidberTable As New BEMERLIDBERView.BEMERLIDBERTable(Me)
            Dim datumerlidberTable As New DATUMERLIDBERView.DATUMERLIDBERTable(Me)
            Dim dokerlidberTable As New DOKERLIDBERView.DOKERLIDBERTable(Me)
            Dim uiderlidberTable As New UIDERLIDBERView.UIDERLIDBERTable(Me)
            Dim sachgebTable As New SACHGEBTable(Me)
            Dim uidbeaTable As New UIDBEATable(Me)

            ' The two user tables are qualified with DOKUView, where their classes are declared;
            ' SACHGEBTable and UIDBEATable are declared there too and resolve without the prefix
            ' from inside DOKUView.
            Dim userdataenidberTable As New DOKUView.USERDATAENIDBERTable(Me)
            Dim userdatzuidberTable As New DOKUView.USERDATZUIDBERTable(Me)

         End Sub

         ''' <summary>
         ''' Returns a view over this whole table; parentRelation and parentRow are not passed on,
         ''' so the result is the same as New DOKUView(table) whatever arguments are given.
         ''' </summary>
         Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                                              ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            Return New DOKUView(Me)

         End Function

         ' Creates a new DataRow with default values
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' A fresh master row gets initialPrimaryKeyValue as its key, whereas the detail tables
            ' in DOKUView key new rows by RowIdentifier.
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result

         End Function

         ''' <summary>
         ''' NewRow only builds and initialises the row; adding it to the table is a separate call,
         ''' as the child accessors of DOKURow show with AddRow.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New DOKURow(Me))

         End Function

         ''' <summary>
         ''' Reports DOKURow as the row type, matching the type NewRow builds.
         ''' </summary>
         Public Overrides ReadOnly Property RowType() As Type

            Get
               Return GetType(DOKURow)
            End Get
         End Property

         ''' <summary>
         ''' Marks DOKU as the master table; the four detail tables declared in DOKUView return
         ''' ctDetailTable instead.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

            Get
               Return PatConstants.enumTableKind.ctMasterTable

            End Get
         End Property

         ''' <summary>
         ''' Typed row of DOKUTable: plain properties read and write the twelve columns, while the
         ''' child accessors find related rows through the child table's REFPKEY index keyed by this
         ''' row's PKEY. BEMERL, DATUMERL, DOKERL and UIDERL children may have many rows addressed
         ''' by position; SACHGEB, UIDBEA and the two user tables are handled as one row per record.
         ''' </summary>
         Public Class DOKURow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As DOKUTable)

               MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Each property resolves its column by casting _container to DOKUTable on every call,
            ''' so a row works only while it belongs to a DOKUTable; PKEY doubles as the REFPKEY
            ''' value searched for in every child lookup below.
            ''' </summary>
            Public Property PKEY() As String
               Get
                  Return [Get](CType(_container, DOKUTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).PKEYColumn, value)
               End Set
            End Property

            Public Property DATUMÄN1() As DateTime
               Get
                  Return [Get](CType(_container, DOKUTable).DATUMÄN1Column)
               End Get
               Set(ByVal value As DateTime)
                  [Set](CType(_container, DOKUTable).DATUMÄN1Column, value)
               End Set
            End Property

            Public Property USERÄN1() As String
               Get
                  Return [Get](CType(_container, DOKUTable).USERÄN1Column)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).USERÄN1Column, value)
               End Set
            End Property

            Public Property DATUMÄN2() As DateTime
               Get
                  Return [Get](CType(_container, DOKUTable).DATUMÄN2Column)
               End Get
               Set(ByVal value As DateTime)
                  [Set](CType(_container, DOKUTable).DATUMÄN2Column, value)
               End Set
            End Property

            Public Property USERÄN2() As String
               Get
                  Return [Get](CType(_container, DOKUTable).USERÄN2Column)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).USERÄN2Column, value)
               End Set
            End Property

            Public Property DATUMÄN3() As DateTime
               Get
                  Return [Get](CType(_container, DOKUTable).DATUMÄN3Column)
               End Get
               Set(ByVal value As DateTime)
                  [Set](CType(_container, DOKUTable).DATUMÄN3Column, value)
               End Set
            End Property

            Public Property USERÄN3() As String
               Get
                  Return [Get](CType(_container, DOKUTable).USERÄN3Column)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).USERÄN3Column, value)
               End Set
            End Property

            Public Property DATUMZU() As DateTime
               Get
                  Return [Get](CType(_container, DOKUTable).DATUMZUColumn)
               End Get
               Set(ByVal value As DateTime)
                  [Set](CType(_container, DOKUTable).DATUMZUColumn, value)
               End Set
            End Property

            Public Property USERZU() As String
               Get
                  Return [Get](CType(_container, DOKUTable).USERZUColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).USERZUColumn, value)
               End Set
            End Property

            Public Property BEZEICHNUNG() As String
               Get
                  Return [Get](CType(_container, DOKUTable).BEZEICHNUNGColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).BEZEICHNUNGColumn, value)
               End Set
            End Property

            Public Property ABSKENN() As String
               Get
                  Return [Get](CType(_container, DOKUTable).ABSKENNColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).ABSKENNColumn, value)
               End Set
            End Property

            Public Property STIWO() As String
               Get
                  Return [Get](CType(_container, DOKUTable).STIWOColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, DOKUTable).STIWOColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' Default property, so for a DOKURow r the expressions r(i) and r(i, True) mean
            ''' BEMERLIDBER_Row. It returns the row at position rowIndex among BEMERLIDBER rows
            ''' whose REFPKEY equals this PKEY, or Nothing when there are too few rows and ensureRow
            ''' is False; with ensureRow True it appends rows until that position exists.
            ''' </summary>
            Default Public ReadOnly Property BEMERLIDBER_Row(ByVal rowIndex As Integer, _
                                                             Optional ByVal ensureRow As Boolean = False) _
                                                             As BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As BEMERLIDBERView.BEMERLIDBERTable = CType(GetSafeChildTableProperties("BEMERLIDBER"), BEMERLIDBERView.BEMERLIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)

                  ' rowIndex counts from zero, so a hit needs Count greater than rowIndex: with
                  ' two child rows, indexes 0 and 1 are returned directly and index 2 falls
                  ' through to the branches below.
                  If idxRows.Count > rowIndex Then
                     ' return current row
                     Return CType(idxRows(rowIndex), BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)
                  ElseIf ensureRow Then
                     ' nRow ends up as the last row appended, the one at position rowIndex; the
                     ' loop condition depends on idxRows.Count rising as cTable.AddRow adds rows
                     ' carrying this REFPKEY.
                     Dim nRow As BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow
                     ' add new rows until index is reached
                     Do
                        ' Worked case: no child rows yet and rowIndex 2. The loop appends three
                        ' rows with IDX 0, 1 and 2, stops once Count is 3, and returns the IDX 2
                        ' row; rows 0 and 1 get nothing here beyond keys and IDX.
                        nRow = CType(cTable.NewRow(), BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)
                        ' set PKey value
                        nRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY of child rows is PKey of parent
                        nRow.REFPKEY = PKEY
                        ' set value of the other columns
                        nRow.IDX = idxRows.Count

                        ' REFPKEY is set before AddRow, so the row enters the table already
                        ' carrying the parent key that the REFPKEY index is searched by.
                        cTable.AddRow(nRow)
                     Loop While Not idxRows.Count > rowIndex

                     Return nRow
                  Else
                     ' A read with ensureRow False and too few rows leaves the child table
                     ' untouched.
                     Return Nothing
                  End If
               End Get
            End Property

            ''' <summary>
            ''' Enumerates every BEMERLIDBER row keyed to this PKEY, cast to the typed row class by
            ''' AsEnumerable; unlike BEMERLIDBER_Row it creates nothing, so an empty sequence means
            ''' no such rows exist.
            ''' </summary>
            Public ReadOnly Property BEMERLIDBER_Rows As IEnumerable(Of BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)
               Get
                  ' get local table property for easier access
                  Dim cTable As BEMERLIDBERView.BEMERLIDBERTable = CType(GetSafeChildTableProperties("BEMERLIDBER"), BEMERLIDBERView.BEMERLIDBERTable)
                  ' find data rows in the child table corresponding to this row
                  Return cTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow)()
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' with base index 0 of the DOKU-Field 'BEMERL'.
            ''' <note>Because of BEMERL can be set more than once, you must always work with an index</note>
            ''' </summary>
            ''' <param name="index">Index of fields</param>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can´t use this property in simple data binding</remarks>
            Public Property BEMERLEl(ByVal index As Integer) As String
               Get
                  ' Reading goes through BEMERLIDBER_Row with ensureRow False, so a position past
                  ' the last row returns Nothing and adds no row.
                  Dim dRow As BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow = BEMERLIDBER_Row(index, False)

                  If dRow IsNot Nothing Then
                     Return dRow.VALUEDB
                  Else
                     Return Nothing
                  End If
               End Get
               Set(ByVal value As String)
                  ' Writing uses ensureRow True, so assigning to index 3 when one row exists first
                  ' appends rows with IDX 1, 2 and 3 and then sets VALUEDB on the IDX 3 row; rows
                  ' 1 and 2 keep VALUEDB unset, and VALUE is not written at all.
                  BEMERLIDBER_Row(index, True).VALUEDB = value
               End Set
            End Property

            ''' <summary>
            ''' Same lookup-or-append logic as BEMERLIDBER_Row for the DATUMERLIDBER child, but it
            ''' is not the Default property, so it must be called by name.
            ''' </summary>
            Public ReadOnly Property DATUMERLIDBER_Row(ByVal rowIndex As Integer, _
                                                       Optional ByVal ensureRow As Boolean = False) _
                                                       As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As DATUMERLIDBERView.DATUMERLIDBERTable = CType(GetSafeChildTableProperties("DATUMERLIDBER"), DATUMERLIDBERView.DATUMERLIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)

                  ' Count greater than rowIndex means the requested position already exists under
                  ' this PKEY, and that row is returned as stored without checking its IDX value.
                  If idxRows.Count > rowIndex Then
                     ' return current row
                     Return CType(idxRows(rowIndex), DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
                  ElseIf ensureRow Then
                     Dim nRow As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow
                     ' add new rows until index is reached
                     Do
                        nRow = CType(cTable.NewRow(), DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
                        ' set PKey value
                        nRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY of child rows is PKey of parent
                        nRow.REFPKEY = PKEY
                        ' set value of the other columns
                        nRow.IDX = idxRows.Count

                        ' IDX of each appended row is the Count before it was added, so after
                        ' appending to an empty set the positions and IDX values agree.
                        cTable.AddRow(nRow)
                     Loop While Not idxRows.Count > rowIndex

                     Return nRow
                  Else
                     Return Nothing
                  End If
               End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of DATUMERLIDBER rows for this PKEY that creates nothing;
            ''' DATUMERLIDBER_Row with ensureRow True is the way to add rows.
            ''' </summary>
            Public ReadOnly Property DATUMERLIDBER_Rows As IEnumerable(Of DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
               Get
                  ' get local table property for easier access
                  Dim cTable As DATUMERLIDBERView.DATUMERLIDBERTable = CType(GetSafeChildTableProperties("DATUMERLIDBER"), DATUMERLIDBERView.DATUMERLIDBERTable)
                  ' find data rows in the child table corresponding to this row
                  Return cTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)()
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' with base index 0 of the DOKU-Field 'DATUMERL'.
            ''' <note>Because of DATUMERL can be set more than once, you must always work with an index</note>
            ''' </summary>
            ''' <param name="index">Index of fields</param>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can´t use this property in simple data binding</remarks>
            Public Property DATUMERLEl(ByVal index As Integer) As String
               Get
                  ' A missing position yields Nothing rather than a new row, so reading DATUMERLEl
                  ' has no effect on the child table.
                  Dim dRow As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow = DATUMERLIDBER_Row(index, False)

                  If dRow IsNot Nothing Then
                     Return dRow.VALUEDB
                  Else
                     Return Nothing
                  End If
               End Get
               Set(ByVal value As String)
                  ' Appends missing rows up to index, then writes VALUEDB alone; index 0 on an
                  ' empty set creates exactly one row with IDX 0.
                  DATUMERLIDBER_Row(index, True).VALUEDB = value
               End Set
            End Property

            ''' <summary>
            ''' DOKERLIDBER counterpart of the positional child accessor: returns the row at
            ''' rowIndex among children with REFPKEY equal to PKEY, appends up to it when ensureRow
            ''' is True, otherwise returns Nothing.
            ''' </summary>
            Public ReadOnly Property DOKERLIDBER_Row(ByVal rowIndex As Integer, _
                                                     Optional ByVal ensureRow As Boolean = False) _
                                                     As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As DOKERLIDBERView.DOKERLIDBERTable = CType(GetSafeChildTableProperties("DOKERLIDBER"), DOKERLIDBERView.DOKERLIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)

                  ' Positions follow the order of the index's row collection for this key; the
                  ' code does not sort by IDX.
                  If idxRows.Count > rowIndex Then
                     ' return current row
                     Return CType(idxRows(rowIndex), DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
                  ElseIf ensureRow Then
                     Dim nRow As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow
                     ' add new rows until index is reached
                     Do
                        nRow = CType(cTable.NewRow(), DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
                        ' set PKey value
                        nRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY of child rows is PKey of parent
                        nRow.REFPKEY = PKEY
                        ' set value of the other columns
                        nRow.IDX = idxRows.Count

                        ' Each appended row gets a new GUID in N format, 32 hex digits without
                        ' hyphens, as its PKEY before it is added.
                        cTable.AddRow(nRow)
                     Loop While Not idxRows.Count > rowIndex

                     Return nRow
                  Else
                     Return Nothing
                  End If
               End Get
            End Property

            ''' <summary>
            ''' Enumerates DOKERLIDBER rows of this record, building the sequence from the index
            ''' lookup each time the property is read.
            ''' </summary>
            Public ReadOnly Property DOKERLIDBER_Rows As IEnumerable(Of DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)
               Get
                  ' get local table property for easier access
                  Dim cTable As DOKERLIDBERView.DOKERLIDBERTable = CType(GetSafeChildTableProperties("DOKERLIDBER"), DOKERLIDBERView.DOKERLIDBERTable)
                  ' find data rows in the child table corresponding to this row
                  Return cTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow)()
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' with base index 0 of the DOKU-Field 'DOKERL'.
            ''' <note>Because of DOKERL can be set more than once, you must always work with an index</note>
            ''' </summary>
            ''' <param name="index">Index of fields</param>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can´t use this property in simple data binding</remarks>
            Public Property DOKERLEl(ByVal index As Integer) As String
               Get
                  ' Returns Nothing for a missing position without creating a row; DOKERLIDBER_Row
                  ' tells a missing row apart from a row whose VALUEDB is Nothing.
                  Dim dRow As DOKERLIDBERView.DOKERLIDBERTable.DOKERLIDBERRow = DOKERLIDBER_Row(index, False)

                  If dRow IsNot Nothing Then
                     Return dRow.VALUEDB
                  Else
                     Return Nothing
                  End If
               End Get
               Set(ByVal value As String)
                  ' Setting index 5 on a record with no DOKERLIDBER rows creates six rows, IDX 0
                  ' to 5, and writes VALUEDB on the last one.
                  DOKERLIDBER_Row(index, True).VALUEDB = value
               End Set
            End Property

            ''' <summary>
            ''' UIDERLIDBER accessor with the same contract as the other three positional children:
            ''' lookup by REFPKEY index, return by position, optional append.
            ''' </summary>
            Public ReadOnly Property UIDERLIDBER_Row(ByVal rowIndex As Integer, _
                                                     Optional ByVal ensureRow As Boolean = False) _
                                                     As UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As UIDERLIDBERView.UIDERLIDBERTable = CType(GetSafeChildTableProperties("UIDERLIDBER"), UIDERLIDBERView.UIDERLIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)

                  ' With ensureRow False and too few rows the property returns Nothing, so callers
                  ' reading without ensureRow must handle Nothing before touching the row.
                  If idxRows.Count > rowIndex Then
                     ' return current row
                     Return CType(idxRows(rowIndex), UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow)
                  ElseIf ensureRow Then
                     Dim nRow As UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow
                     ' add new rows until index is reached
                     Do
                        nRow = CType(cTable.NewRow(), UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow)
                        ' set PKey value
                        nRow.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY of child rows is PKey of parent
                        nRow.REFPKEY = PKEY
                        ' set value of the other columns
                        nRow.IDX = idxRows.Count

                        ' AddRow inserts the row into cTable, after which the next Count check
                        ' decides whether another row is needed.
                        cTable.AddRow(nRow)
                     Loop While Not idxRows.Count > rowIndex

                     Return nRow
                  Else
                     Return Nothing
                  End If
               End Get
            End Property

            ''' <summary>
            ''' Lists all UIDERLIDBER rows keyed to this record without adding any.
            ''' </summary>
            Public ReadOnly Property UIDERLIDBER_Rows As IEnumerable(Of UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow)
               Get
                  ' get local table property for easier access
                  Dim cTable As UIDERLIDBERView.UIDERLIDBERTable = CType(GetSafeChildTableProperties("UIDERLIDBER"), UIDERLIDBERView.UIDERLIDBERTable)
                  ' find data rows in the child table corresponding to this row
                  Return cTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow)()
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' with base index 0 of the DOKU-Field 'UIDERL'.
            ''' <note>Because of UIDERL can be set more than once, you must always work with an index</note>
            ''' </summary>
            ''' <param name="index">Index of fields</param>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can´t use this property in simple data binding</remarks>
            Public Property UIDERLEl(ByVal index As Integer) As String
               Get
                  ' Reads UIDERLEl at index without creating rows.
                  Dim dRow As UIDERLIDBERView.UIDERLIDBERTable.UIDERLIDBERRow = UIDERLIDBER_Row(index, False)

                  If dRow IsNot Nothing Then
                     Return dRow.VALUEDB
                  Else
                     Return Nothing
                  End If
               End Get
               Set(ByVal value As String)
                  ' Writes UIDERLEl at index, appending rows up to it first, then sets VALUEDB
                  ' only.
                  UIDERLIDBER_Row(index, True).VALUEDB = value
               End Set
            End Property

            ''' <summary>
            ''' Returns the single SACHGEB row of this record, creating and adding one when none
            ''' exists, so even a plain read adds a child row to a record that had none. When
            ''' several SACHGEB rows share this PKEY, the first in index order is used and the rest
            ''' are ignored.
            ''' </summary>
            Public ReadOnly Property SACHGEB_Row As SACHGEBTable.SACHGEBRow
               Get
                  ' get local table property for easier access
                  Dim cTable As SACHGEBTable = CType(GetSafeChildTableProperties("SACHGEB"), SACHGEBTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)


                  ' Count is compared with zero rather than with an index, since SACHGEB is
                  ' handled as one row per record.
                  If idxRows.Count <> 0 Then
                     Return CType(idxRows(0), SACHGEBTable.SACHGEBRow)
                  Else
                     ' The new row gets a GUID key and this PKEY as REFPKEY; IDX is not set here
                     ' and stays as NewRow left it.
                     Dim nRow As SACHGEBTable.SACHGEBRow = CType(cTable.NewRow(), SACHGEBTable.SACHGEBRow)
                     ' set PKey value
                     nRow.PKEY = Guid.NewGuid.ToString("N")
                     ' REFPKEY of child rows is PKey of parent
                     nRow.REFPKEY = PKEY

                     ' Adding the row before returning lets the next call find it through the
                     ' index instead of creating a second one.
                     cTable.AddRow(nRow)

                     Return nRow
                  End If
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' of the DOKU-Field 'SACHGEB'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public Property SACHGEB() As String
               Get
                  ' Because SACHGEB_Row creates the row when missing, the first read on a record
                  ' without SACHGEB adds a child row and returns its unset VALUEDB.
                  Return SACHGEB_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  ' Fetching the row creates it if missing, so the first assignment on a record
                  ' without SACHGEB adds the row before the comparison runs.
                  Dim childRow As SACHGEBTable.SACHGEBRow = SACHGEB_Row

                  ' Both columns are written only when Compare.String reports a difference from
                  ' the stored VALUEDB, so assigning the current value leaves VALUE untouched even
                  ' if it had diverged from VALUEDB.
                  If Not Compare.String(childRow.VALUEDB, value) Then
                     childRow.VALUEDB = value
                     ' VALUE is set to the same raw value, so right after this setter SACHGEB_DESC
                     ' returns the same string as SACHGEB until something else rewrites VALUE.
                     childRow.VALUE = value ' value
                  End If
                  ' Clearing the local only drops this reference; the row stays in the child
                  ' table.
                  childRow = Nothing
               End Set
            End Property
            ''' <summary>Get or set the distinct formatted value (VALUE) of the default Sub-Table-Value (VALUE)
            ''' of the DOKU-Field 'SACHGEB'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent VALUE or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public ReadOnly Property SACHGEB_DESC() As String
               Get
                  ' Returns VALUE of the SACHGEB row, with the same create-on-read behaviour as
                  ' SACHGEB through SACHGEB_Row.
                  Return SACHGEB_Row.VALUE
               End Get

            End Property

            ''' <summary>
            ''' Single-row accessor for UIDBEA, built the same way as SACHGEB_Row: the first
            ''' matching row, or a new keyed row added to the table.
            ''' </summary>
            Public ReadOnly Property UIDBEA_Row As UIDBEATable.UIDBEARow
               Get
                  ' get local table property for easier access
                  Dim cTable As UIDBEATable = CType(GetSafeChildTableProperties("UIDBEA"), UIDBEATable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)


                  ' UIDBEA rows after the first for this PKEY are not reachable through this
                  ' property.
                  If idxRows.Count <> 0 Then
                     Return CType(idxRows(0), UIDBEATable.UIDBEARow)
                  Else
                     ' New UIDBEA row: GUID key, REFPKEY linked to this record, value columns left
                     ' as NewRow produced them.
                     Dim nRow As UIDBEATable.UIDBEARow = CType(cTable.NewRow(), UIDBEATable.UIDBEARow)
                     ' set PKey value
                     nRow.PKEY = Guid.NewGuid.ToString("N")
                     ' REFPKEY of child rows is PKey of parent
                     nRow.REFPKEY = PKEY

                     cTable.AddRow(nRow)

                     Return nRow
                  End If
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' of the DOKU-Field 'UIDBEA'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public Property UIDBEA() As String
               Get
                  ' Returns UIDBEA's VALUEDB, creating the UIDBEA row on first access.
                  Return UIDBEA_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  Dim childRow As UIDBEATable.UIDBEARow = UIDBEA_Row

                  ' The change test looks at the stored VALUEDB only; VALUE and VALUE1 are not
                  ' compared.
                  If Not Compare.String(childRow.VALUEDB, value) Then
                     childRow.VALUEDB = value
                     childRow.VALUE = value ' value
                     ' Unlike the SACHGEB setter, a changed UIDBEA value also clears VALUE1, so
                     ' VALUE1 never survives a change of VALUEDB made through this property.
                     childRow.VALUE1 = Nothing ' no value
                  End If
                  childRow = Nothing
               End Set
            End Property
            ''' <summary>Get or set the distinct formatted value (VALUE) of the default Sub-Table-Value (VALUE)
            ''' of the DOKU-Field 'UIDBEA'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent VALUE or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public ReadOnly Property UIDBEA_DESC() As String
               Get
                  ' Returns UIDBEA's VALUE; right after a change through UIDBEA it equals the new
                  ' VALUEDB.
                  Return UIDBEA_Row.VALUE
               End Get

            End Property

            ''' <summary>
            ''' Single-row accessor for USERDATAENIDBER, feeding LastModifiedBy and
            ''' LastModifiedBy_DESC; it creates the row on first access like SACHGEB_Row.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)


                  ' The first row under this PKEY is used; the table's ID columns play no part in
                  ' the choice.
                  If idxRows.Count <> 0 Then
                     Return CType(idxRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                  Else
                     Dim nRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(cTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                     ' set PKey value
                     nRow.PKEY = Guid.NewGuid.ToString("N")
                     ' REFPKEY of child rows is PKey of parent
                     nRow.REFPKEY = PKEY

                     ' The new row is added before returning so later reads reuse it.
                     cTable.AddRow(nRow)

                     Return nRow
                  End If
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' of the DOKU-Field 'USERDATAENID'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public Property LastModifiedBy() As String
               Get
                  ' LastModifiedBy reads VALUEDB of the USERDATAENIDBER row; the ID, IDDB and
                  ' other ID-group columns of that table are neither read nor written by this
                  ' property.
                  Return USERDATAENIDBER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row

                  ' Only a changed value is written, and then to VALUEDB and VALUE together; the
                  ' ID columns stay as they were.
                  If Not Compare.String(childRow.VALUEDB, value) Then
                     childRow.VALUEDB = value
                     childRow.VALUE = value ' value
                  End If
                  childRow = Nothing
               End Set
            End Property
            ''' <summary>Get or set the distinct formatted value (VALUE) of the default Sub-Table-Value (VALUE)
            ''' of the DOKU-Field 'USERDATAENIDBER'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent VALUE or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public ReadOnly Property LastModifiedBy_DESC() As String
               Get
                  ' Returns VALUE of the USERDATAENIDBER row, which LastModifiedBy sets equal to
                  ' VALUEDB on each change it makes.
                  Return USERDATAENIDBER_Row.VALUE
               End Get

            End Property

            ''' <summary>
            ''' Single-row accessor for USERDATZUIDBER, which backs Author and Author_DESC the same
            ''' way USERDATAENIDBER_Row backs LastModifiedBy.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
               Get
                  ' get local table property for easier access
                  Dim cTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                  ' get data rows in the child table corresponding to this row
                  Dim idxRows As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex( _
                                                     New ObroFen.Data.ModelColumn() {cTable.REFPKEYColumn}).Rows(PKEY)


                  ' Reuses the first row keyed to this PKEY when one exists.
                  If idxRows.Count <> 0 Then
                     Return CType(idxRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                  Else
                     Dim nRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(cTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                     ' set PKey value
                     nRow.PKEY = Guid.NewGuid.ToString("N")
                     ' REFPKEY of child rows is PKey of parent
                     nRow.REFPKEY = PKEY

                     cTable.AddRow(nRow)

                     Return nRow
                  End If
               End Get
            End Property

            ''' <summary>Get or set the distinct value of the default Sub-Table-Value (VALUEDB)
            ''' of the DOKU-Field 'USERDATZUID'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent DB-Value (VALUEDB) or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public Property Author() As String
               Get
                  ' Author reads VALUEDB of the USERDATZUIDBER row, creating that row if the
                  ' record has none yet.
                  Return USERDATZUIDBER_Row.VALUEDB
               End Get
               Set(ByVal value As String)
                  Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row

                  ' Skips the write when Compare.String finds the value unchanged, leaving VALUE
                  ' untouched in that case.
                  If Not Compare.String(childRow.VALUEDB, value) Then
                     childRow.VALUEDB = value
                     childRow.VALUE = value ' value
                  End If
                  childRow = Nothing
               End Set
            End Property
            ''' <summary>Get or set the distinct formatted value (VALUE) of the default Sub-Table-Value (VALUE)
            ''' of the DOKU-Field 'USERDATZUIDBER'.
            ''' </summary>
            ''' <value>Value to set</value>
            ''' <returns>The equivalent VALUE or nothing if the defined field was empty</returns>
            ''' <remarks>you can use this property in simple data binding</remarks>
            Public ReadOnly Property Author_DESC() As String
               Get
                  ' Returns VALUE of the USERDATZUIDBER row, equal to Author right after Author
                  ' was changed.
                  Return USERDATZUIDBER_Row.VALUE
               End Get

            End Property

         End Class

      End Class

      ''' <summary>
      ''' Detail table for SACHGEB values: rows carry their own PKEY, the parent key in REFPKEY, a
      ''' position in IDX and several value columns, of which DOKURow uses VALUE and VALUEDB.
      ''' DOKUTable.CreateChildTables constructs it with its parent, and Clone goes through the
      ''' protected constructor.
      ''' </summary>
      Public Class SACHGEBTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Non-partial constants and fields
         Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' REFPKEY holds the PKEY of the owning DOKU row; DOKURow searches the index on this
         ''' column, and the DOKU_SACHGEB relation links it to DOKUTable.PKEYColumn.
         ''' </summary>
         Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' IDX is the only Integer column and is created with 0 as its second argument where the
         ''' other columns pass Nothing.
         ''' </summary>
         Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

         Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' VALUEDB is the stored value that DOKURow.SACHGEB reads and compares; VALUE is the one
         ''' returned as SACHGEB_DESC.
         ''' </summary>
         Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ' protected constructor needed by Clone()
         Protected Sub New()

            ' Clone path: no parent table is passed, so this instance is not created as a child of
            ' a DOKUTable.
            MyBase.New("SACHGEB")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Normal constructor, called from DOKUTable.CreateChildTables with the parent table; its
         ''' column setup duplicates the Clone constructor.
         ''' </summary>
         Public Sub New(ByVal parentTable As DOKUTable)

            MyBase.New("SACHGEB", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Returns InitClone's result for a new, parentless SACHGEBTable.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New SACHGEBTable())

         End Function

         ''' <summary>
         ''' Column order: keys first (PKEY, REFPKEY), then IDX, then the value columns with VALUEDB
         ''' last.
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

         ' Creates a new DataRow with default values
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' New detail rows take RowIdentifier as key; DOKURow.SACHGEB_Row then overwrites PKEY
            ' with a GUID, so rows added through that accessor end up with GUID keys, while rows
            ' from other callers of NewRow keep RowIdentifier unless they assign PKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result

         End Function

         ''' <summary>
         ''' Builds an initialised SACHGEBRow without adding it; AddRow is a separate step.
         ''' </summary>
         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New SACHGEBRow(Me))

         End Function

         Public Overrides ReadOnly Property RowType() As Type

            Get
               Return GetType(SACHGEBRow)
            End Get
         End Property

         ''' <summary>
         ''' Reported as a detail table, in contrast to the ctMasterTable of DOKUTable.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

            Get
               Return PatConstants.enumTableKind.ctDetailTable

            End Get
         End Property

         ''' <summary>
         ''' Typed row of SACHGEBTable; each property casts _container to SACHGEBTable to find its
         ''' column, so the row must belong to a SACHGEBTable.
         ''' </summary>
         Public Class SACHGEBRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As SACHGEBTable)

               MyBase.New(table)

            End Sub

            Public Property PKEY() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).PKEYColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' REFPKEY is set by DOKURow from its own PKEY; changing it moves the row to another
            ''' record as far as the REFPKEY index lookups are concerned.
            ''' </summary>
            Public Property REFPKEY() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return [Get](CType(_container, SACHGEBTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](CType(_container, SACHGEBTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUE is what DOKURow.SACHGEB_DESC returns and what the DOKUView column
            ''' SACHGEB_VALUE reads.
            ''' </summary>
            Public Property VALUE() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value DOKURow.SACHGEB reads and compares before writing.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return [Get](CType(_container, SACHGEBTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, SACHGEBTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Detail table for UIDBEA values, built like SACHGEBTable with one extra column, VALUE1,
      ''' which DOKURow.UIDBEA clears whenever it changes VALUEDB.
      ''' </summary>
      Public Class UIDBEATable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Non-partial constants and fields
         Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

         Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' VALUE1 is added last in AddColumns, after VALUEDB, so the shared columns keep the same
         ''' positions as in SACHGEBTable.
         ''' </summary>
         Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

         ' protected constructor needed by Clone()
         Protected Sub New()

            ' Clone constructor; it takes no parent table.
            MyBase.New("UIDBEA")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Created from DOKUTable.CreateChildTables with that table as parent.
         ''' </summary>
         Public Sub New(ByVal parentTable As DOKUTable)

            MyBase.New("UIDBEA", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Clone passes a parentless UIDBEATable to InitClone.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New UIDBEATable())

         End Function

         ''' <summary>
         ''' Same column order as SACHGEBTable with VALUE1 appended at the end.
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
            Columns.Add(VALUE1Column)

         End Sub

         ' Creates a new DataRow with default values
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Key starts as RowIdentifier and is replaced by a GUID when the row comes from
            ' DOKURow.UIDBEA_Row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result

         End Function

         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New UIDBEARow(Me))

         End Function

         Public Overrides ReadOnly Property RowType() As Type

            Get
               Return GetType(UIDBEARow)
            End Get
         End Property

         ''' <summary>
         ''' Reported as a detail table, like SACHGEBTable.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

            Get
               Return PatConstants.enumTableKind.ctDetailTable

            End Get
         End Property

         ''' <summary>
         ''' Typed row of UIDBEATable; its accessors cast _container to UIDBEATable to reach their
         ''' columns.
         ''' </summary>
         Public Class UIDBEARow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As UIDBEATable)

               MyBase.New(table)

            End Sub

            Public Property PKEY() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return [Get](CType(_container, UIDBEATable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](CType(_container, UIDBEATable).IDXColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property VALUEDB() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUEDBColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUE1 is written to Nothing by DOKURow.UIDBEA on each change; the DOKUView column
            ''' UIDBEA_VALUE1 reads this column.
            ''' </summary>
            Public Property VALUE1() As String
               Get
                  Return [Get](CType(_container, UIDBEATable).VALUE1Column)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, UIDBEATable).VALUE1Column, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Detail table behind DOKURow.LastModifiedBy: besides keys and IDX it has an ID group (ID,
      ''' IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) and a VALUE group with the same suffixes; DOKURow
      ''' reads and writes VALUE and VALUEDB only.
      ''' </summary>
      Public Class USERDATAENIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Non-partial constants and fields
         Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

         ''' <summary>
         ''' ID columns are declared and added like the others, but none of the DOKURow accessors
         ''' touch them.
         ''' </summary>
         Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ''' <summary>
         ''' The VALUE group starts here; DOKURow.LastModifiedBy_DESC reads VALUE and LastModifiedBy
         ''' reads VALUEDB.
         ''' </summary>
         Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ' protected constructor needed by Clone()
         Protected Sub New()

            ' Clone constructor without a parent table.
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Constructed by DOKUTable.CreateChildTables with the parent passed in; its column setup
         ''' duplicates the Clone constructor.
         ''' </summary>
         Public Sub New(ByVal parentTable As DOKUTable)

            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Clone hands a parentless instance to InitClone.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New USERDATAENIDBERTable())

         End Function

         ''' <summary>
         ''' The ID group is added before the VALUE group; keys and IDX come first, as in the other
         ''' detail tables.
         ''' </summary>
         Protected Sub AddColumns()

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)

         End Sub

         ' Creates a new DataRow with default values
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' RowIdentifier becomes the initial key; DOKURow.USERDATAENIDBER_Row replaces it with
            ' a GUID.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result

         End Function

         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New USERDATAENIDBERRow(Me))

         End Function

         Public Overrides ReadOnly Property RowType() As Type

            Get
               Return GetType(USERDATAENIDBERRow)
            End Get
         End Property

         ''' <summary>
         ''' Detail table kind, like the other tables declared in DOKUView.
         ''' </summary>
         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

            Get
               Return PatConstants.enumTableKind.ctDetailTable

            End Get
         End Property

         ''' <summary>
         ''' Typed row of USERDATAENIDBERTable, resolving its columns through _container.
         ''' </summary>
         Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)

               MyBase.New(table)

            End Sub

            Public Property PKEY() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' ID is not set by a DOKURow accessor; rows created by USERDATAENIDBER_Row keep
            ''' whatever NewRow gave them.
            ''' </summary>
            Public Property ID() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what DOKURow.LastModifiedBy returns and compares.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      ''' <summary>
      ''' Detail table behind DOKURow.Author, with the same columns as USERDATAENIDBERTable but its
      ''' own class and the table name USERDATZUIDBER.
      ''' </summary>
      Public Class USERDATZUIDBERTable
         Inherits ObroFen.Data.Specialized.ModelTable

         ' Non-partial constants and fields
         Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

         Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

         ' protected constructor needed by Clone()
         Protected Sub New()

            ' Clone constructor; the table name is passed without a parent.
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Parent-bound constructor used by DOKUTable.CreateChildTables.
         ''' </summary>
         Public Sub New(ByVal parentTable As DOKUTable)

            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True

            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

            IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

            IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

            IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()

         End Sub

         ''' <summary>
         ''' Clone goes through InitClone on a parentless instance.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New USERDATZUIDBERTable())

         End Function

         ''' <summary>
         ''' Same column order as USERDATAENIDBERTable.
         ''' </summary>
         Protected Sub AddColumns()

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)

         End Sub

         ' Creates a new DataRow with default values
         Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            ' Initial key from RowIdentifier, overwritten with a GUID by
            ' DOKURow.USERDATZUIDBER_Row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result

         End Function

         Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return InitRow(New USERDATZUIDBERRow(Me))

         End Function

         Public Overrides ReadOnly Property RowType() As Type

            Get
               Return GetType(USERDATZUIDBERRow)
            End Get
         End Property

         Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

            Get
               Return PatConstants.enumTableKind.ctDetailTable

            End Get
         End Property

         ''' <summary>
         ''' Typed row of USERDATZUIDBERTable, resolving its columns through _container.
         ''' </summary>
         Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)

               MyBase.New(table)

            End Sub

            Public Property PKEY() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
               End Set
            End Property

            Public Property REFPKEY() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
               End Set
            End Property

            Public Property IDX() As Integer
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
               End Get
               Set(ByVal value As Integer)
                  [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
               End Set
            End Property

            Public Property ID() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
               End Set
            End Property

            Public Property IDFIC() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
               End Set
            End Property

            Public Property IDQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
               End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
               End Set
            End Property

            Public Property IDDB() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
               End Set
            End Property

            Public Property VALUE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
               End Set
            End Property

            Public Property VALUEFIC() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
               End Set
            End Property

            Public Property VALUEQMODE() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
               End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
               End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what DOKURow.Author returns; Author_DESC reads VALUE instead.
            ''' </summary>
            Public Property VALUEDB() As String
               Get
                  Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
               End Get
               Set(ByVal value As String)
                  [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
               End Set
            End Property

         End Class

      End Class

      Partial Public Class DOKURowView
         Inherits ObroFen.Data.ModelRowView

         ''' <summary>
         ''' DOKURowView properties read and write through the DOKUView columns, casting _container
         ''' to DOKUView on each call; DisplayName sets the name seen by property-descriptor based
         ''' binding, which for DOKU columns is the bare column name without the DOKU_ prefix.
         ''' </summary>
         <System.ComponentModel.DisplayName("ABSKENN")> Public Property DOKU_ABSKENN() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_ABSKENNColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_ABSKENNColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("BEZEICHNUNG")> Public Property DOKU_BEZEICHNUNG() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_BEZEICHNUNGColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("DATUMÄN1")> Public Property DOKU_DATUMÄN1() As DateTime
            Get
               Return [Get](CType(_container, DOKUView).DOKU_DATUMÄN1Column)
            End Get
            Set(ByVal value As DateTime)
               [Set](CType(_container, DOKUView).DOKU_DATUMÄN1Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("DATUMÄN2")> Public Property DOKU_DATUMÄN2() As DateTime
            Get
               Return [Get](CType(_container, DOKUView).DOKU_DATUMÄN2Column)
            End Get
            Set(ByVal value As DateTime)
               [Set](CType(_container, DOKUView).DOKU_DATUMÄN2Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("DATUMÄN3")> Public Property DOKU_DATUMÄN3() As DateTime
            Get
               Return [Get](CType(_container, DOKUView).DOKU_DATUMÄN3Column)
            End Get
            Set(ByVal value As DateTime)
               [Set](CType(_container, DOKUView).DOKU_DATUMÄN3Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("DATUMZU")> Public Property DOKU_DATUMZU() As DateTime
            Get
               Return [Get](CType(_container, DOKUView).DOKU_DATUMZUColumn)
            End Get
            Set(ByVal value As DateTime)
               [Set](CType(_container, DOKUView).DOKU_DATUMZUColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Exposes the master key as an ordinary read-write property of the view row.
         ''' </summary>
         <System.ComponentModel.DisplayName("PKEY")> Public Property DOKU_PKEY() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_PKEYColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_PKEYColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("STIWO")> Public Property DOKU_STIWO() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_STIWOColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_STIWOColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("USERÄN1")> Public Property DOKU_USERÄN1() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_USERÄN1Column)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_USERÄN1Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("USERÄN2")> Public Property DOKU_USERÄN2() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_USERÄN2Column)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_USERÄN2Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("USERÄN3")> Public Property DOKU_USERÄN3() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_USERÄN3Column)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_USERÄN3Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("USERZU")> Public Property DOKU_USERZU() As String
            Get
               Return [Get](CType(_container, DOKUView).DOKU_USERZUColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).DOKU_USERZUColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' SACHGEB_VALUE is shown as SACHGEB_DESC and SACHGEB_VALUEDB as SACHGEB, so bound
         ''' controls see the same names as DOKURow.SACHGEB_DESC and DOKURow.SACHGEB even though the
         ''' property names differ.
         ''' </summary>
         <System.ComponentModel.DisplayName("SACHGEB_DESC")> Public Property SACHGEB_VALUE() As String
            Get
               Return [Get](CType(_container, DOKUView).SACHGEB_VALUEColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).SACHGEB_VALUEColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("SACHGEB")> Public Property SACHGEB_VALUEDB() As String
            Get
               Return [Get](CType(_container, DOKUView).SACHGEB_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).SACHGEB_VALUEDBColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' SACHGEB_VALUEFIC, SACHGEB_VALUEINFOCONDPARAM and SACHGEB_VALUEQMODE keep their full
         ''' view-column names as display names.
         ''' </summary>
         <System.ComponentModel.DisplayName("SACHGEB_VALUEFIC")> Public Property SACHGEB_VALUEFIC() As String
            Get
               Return [Get](CType(_container, DOKUView).SACHGEB_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).SACHGEB_VALUEFICColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("SACHGEB_VALUEINFOCONDPARAM")> Public Property SACHGEB_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](CType(_container, DOKUView).SACHGEB_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).SACHGEB_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("SACHGEB_VALUEQMODE")> Public Property SACHGEB_VALUEQMODE() As String
            Get
               Return [Get](CType(_container, DOKUView).SACHGEB_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).SACHGEB_VALUEQMODEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' Same naming rule as for SACHGEB: UIDBEA_VALUE displays as UIDBEA_DESC and
         ''' UIDBEA_VALUEDB as UIDBEA.
         ''' </summary>
         <System.ComponentModel.DisplayName("UIDBEA_DESC")> Public Property UIDBEA_VALUE() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUEColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUEColumn, value)
            End Set
         End Property

         ''' <summary>
         ''' UIDBEA_VALUE1 shows the column that DOKURow.UIDBEA resets to Nothing when it changes
         ''' the value.
         ''' </summary>
         <System.ComponentModel.DisplayName("UIDBEA_VALUE1")> Public Property UIDBEA_VALUE1() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUE1Column)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUE1Column, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("UIDBEA")> Public Property UIDBEA_VALUEDB() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUEDBColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("UIDBEA_VALUEFIC")> Public Property UIDBEA_VALUEFIC() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUEFICColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("UIDBEA_VALUEINFOCONDPARAM")> Public Property UIDBEA_VALUEINFOCONDPARAM() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUEINFOCONDPARAMColumn, value)
            End Set
         End Property

         <System.ComponentModel.DisplayName("UIDBEA_VALUEQMODE")> Public Property UIDBEA_VALUEQMODE() As String
            Get
               Return [Get](CType(_container, DOKUView).UIDBEA_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
               [Set](CType(_container, DOKUView).UIDBEA_VALUEQMODEColumn, value)
            End Set
         End Property
      End Class
   End Class
End Namespace
