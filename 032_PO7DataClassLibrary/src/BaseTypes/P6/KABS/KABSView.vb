' Defines a typed in-memory model for KABS records. KABSTable holds thirteen typed columns keyed
' by PKEY and owns three child tables (VARFLDIDBER, USERDATAENIDBER and USERDATZUIDBER), which
' point back to it through REFPKEY. KABSRow exposes those columns and the child data as
' properties. KABSView wraps a KABSTable, mirrors its columns as KABS_-prefixed view columns in
' CreateColumns, and wraps each table row in a KABSRowView through NewRow. Child rows are found
' through an index on REFPKEY using the parent's current PKEY, and several accessors add a missing
' child row on demand, so a read can change the data.
Imports ObroFen.Common
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.KABS

Partial Public Class KABSView
  Inherits ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' View-side columns, one per KABSTable column. Each is created in CreateColumns around the
  ''' matching table column and stays Nothing until CreateColumns has run.
  ''' </summary>
  Protected _KABS_BSTEXTColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The three DATUMÄN columns and DATUMZU get Date.MinValue as their default in CreateColumns, the
  ''' same default their table columns carry.
  ''' </summary>
  Protected _KABS_DATUMÄN1Column As ModelColumn(Of Date, Date)
  Protected _KABS_DATUMÄN2Column As ModelColumn(Of Date, Date)
  Protected _KABS_DATUMÄN3Column As ModelColumn(Of Date, Date)
  Protected _KABS_DATUMZUColumn As ModelColumn(Of Date, Date)
  Protected _KABS_FUNKBESCHRColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The only Integer column; its default is 0 in both the view and the table.
  ''' </summary>
  Protected _KABS_ISFORMULARColumn As ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' Wraps the table's primary-key column PKEY, the value KABSRow also uses to look up its child
  ''' rows.
  ''' </summary>
  Protected _KABS_PKEYColumn As ModelColumn(Of String, String)
  Protected _KABS_STIWOColumn As ModelColumn(Of String, String)
  Protected _KABS_USERÄN1Column As ModelColumn(Of String, String)
  Protected _KABS_USERÄN2Column As ModelColumn(Of String, String)
  Protected _KABS_USERÄN3Column As ModelColumn(Of String, String)
  Protected _KABS_USERZUColumn As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a fresh KABSTable bound to the document and hands it to the table constructor. The
  ''' table's columns, child tables and relations therefore exist before the view is set up.
  ''' </summary>
  Public Sub New(ByVal document As KABSDocument)
    Me.New(New KABSTable(document))
  End Sub

  ''' <summary>
  ''' Registers the table under the name "KABS". CreateColumns later fetches it from _tables with
  ''' that same key, so the two strings must stay identical.
  ''' </summary>
  Public Sub New(ByVal mt As KABSTable)
    MyBase.New("KABS", mt)
  End Sub

  ''' <summary>
  ''' Builds the view as the child side of relation under a parent row view rather than over a whole
  ''' table. The parent is passed on as a ModelRowBase.
  ''' </summary>
  Public Sub New(ByVal parentRow As KABSRowView, ByVal relation As ModelRelation)
    MyBase.New("KABS", CType(parentRow, ModelRowBase), relation)
  End Sub

  ''' <summary>
  ''' Same as the previous constructor, but takes the parent as a plain KABSTable.KABSRow instead of
  ''' its view wrapper.
  ''' </summary>
  Public Sub New(ByVal parentRow As KABSTable.KABSRow, ByVal relation As ModelRelation)
    MyBase.New("KABS", CType(parentRow, ModelRowBase), relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' Looks up the table by the name given to the base constructor. CType throws
    ' InvalidCastException if the entry under "KABS" is not a KABSTable.
    Dim table As KABSTable = CType(Me._tables.Value("KABS"), KABSTable)
    ' Each view column is named "KABS_" plus the table column name and takes the table column,
    ' cast to the non-generic ModelColumn, as its source. The last argument repeats the table
    ' column's default: Nothing for strings, Date.MinValue for dates and 0 for ISFORMULAR.
    Me._KABS_BSTEXTColumn = New ModelColumn(Of String, String)("KABS_BSTEXT", CType(table.BSTEXTColumn, ModelColumn), Nothing, Nothing)
    ' View columns are added in alphabetical order of their names, which differs from the order
    ' KABSTable.AddColumns uses (PKEY first). Code must not assume the same column positions in
    ' view and table.
    Me.Columns.Add(Me._KABS_BSTEXTColumn)
    Me._KABS_DATUMÄN1Column = New ModelColumn(Of Date, Date)("KABS_DATUMÄN1", CType(table.DATUMÄN1Column, ModelColumn), Nothing, Date.MinValue)
    Me.Columns.Add(Me._KABS_DATUMÄN1Column)
    Me._KABS_DATUMÄN2Column = New ModelColumn(Of Date, Date)("KABS_DATUMÄN2", CType(table.DATUMÄN2Column, ModelColumn), Nothing, Date.MinValue)
    Me.Columns.Add(Me._KABS_DATUMÄN2Column)
    Me._KABS_DATUMÄN3Column = New ModelColumn(Of Date, Date)("KABS_DATUMÄN3", CType(table.DATUMÄN3Column, ModelColumn), Nothing, Date.MinValue)
    Me.Columns.Add(Me._KABS_DATUMÄN3Column)
    Me._KABS_DATUMZUColumn = New ModelColumn(Of Date, Date)("KABS_DATUMZU", CType(table.DATUMZUColumn, ModelColumn), Nothing, Date.MinValue)
    Me.Columns.Add(Me._KABS_DATUMZUColumn)
    Me._KABS_FUNKBESCHRColumn = New ModelColumn(Of String, String)("KABS_FUNKBESCHR", CType(table.FUNKBESCHRColumn, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_FUNKBESCHRColumn)
    Me._KABS_ISFORMULARColumn = New ModelColumn(Of Integer, Integer)("KABS_ISFORMULAR", CType(table.ISFORMULARColumn, ModelColumn), Nothing, 0)
    Me.Columns.Add(Me._KABS_ISFORMULARColumn)
    ' PKEY is added here between ISFORMULAR and STIWO, following the alphabetical order rather
    ' than its first place in the table.
    Me._KABS_PKEYColumn = New ModelColumn(Of String, String)("KABS_PKEY", CType(table.PKEYColumn, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_PKEYColumn)
    Me._KABS_STIWOColumn = New ModelColumn(Of String, String)("KABS_STIWO", CType(table.STIWOColumn, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_STIWOColumn)
    Me._KABS_USERÄN1Column = New ModelColumn(Of String, String)("KABS_USERÄN1", CType(table.USERÄN1Column, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_USERÄN1Column)
    Me._KABS_USERÄN2Column = New ModelColumn(Of String, String)("KABS_USERÄN2", CType(table.USERÄN2Column, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_USERÄN2Column)
    Me._KABS_USERÄN3Column = New ModelColumn(Of String, String)("KABS_USERÄN3", CType(table.USERÄN3Column, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_USERÄN3Column)
    Me._KABS_USERZUColumn = New ModelColumn(Of String, String)("KABS_USERZU", CType(table.USERZUColumn, ModelColumn), Nothing, Nothing)
    Me.Columns.Add(Me._KABS_USERZUColumn)
  End Sub

  ''' <summary>
  ''' These read-only properties hand out the fields set in CreateColumns. KABSRowView reads them to
  ''' reach the column behind each of its properties, and they return Nothing before CreateColumns
  ''' has run.
  ''' </summary>
  Public ReadOnly Property KABS_BSTEXTColumn As ModelColumn(Of String, String)
  Get
    Return _KABS_BSTEXTColumn
  End Get
  End Property

  Public ReadOnly Property KABS_DATUMÄN1Column As ModelColumn(Of Date, Date)
  Get
    Return _KABS_DATUMÄN1Column
  End Get
  End Property

  Public ReadOnly Property KABS_DATUMÄN2Column As ModelColumn(Of Date, Date)
  Get
    Return _KABS_DATUMÄN2Column
  End Get
  End Property

  Public ReadOnly Property KABS_DATUMÄN3Column As ModelColumn(Of Date, Date)
  Get
    Return _KABS_DATUMÄN3Column
  End Get
  End Property

  Public ReadOnly Property KABS_DATUMZUColumn As ModelColumn(Of Date, Date)
  Get
    Return _KABS_DATUMZUColumn
  End Get
  End Property

  Public ReadOnly Property KABS_FUNKBESCHRColumn As ModelColumn(Of String, String)
  Get
    Return _KABS_FUNKBESCHRColumn
  End Get
  End Property

  Public ReadOnly Property KABS_ISFORMULARColumn As ModelColumn(Of Integer, Integer)
  Get
    Return _KABS_ISFORMULARColumn
  End Get
  End Property

  Public ReadOnly Property KABS_PKEYColumn As ModelColumn(Of String, String)
  Get
    Return _KABS_PKEYColumn
  End Get
  End Property

  Public ReadOnly Property KABS_STIWOColumn As ModelColumn(Of String, String)
  Get
    Return _KABS_STIWOColumn
  End Get
  End Property

  Public ReadOnly Property KABS_USERÄN1Column As ModelColumn(Of String, String)
  Get
    Return _KABS_USERÄN1Column
  End Get
  End Property

  Public ReadOnly Property KABS_USERÄN2Column As ModelColumn(Of String, String)
  Get
    Return _KABS_USERÄN2Column
  End Get
  End Property

  Public ReadOnly Property KABS_USERÄN3Column As ModelColumn(Of String, String)
  Get
    Return _KABS_USERÄN3Column
  End Get
  End Property

  Public ReadOnly Property KABS_USERZUColumn As ModelColumn(Of String, String)
  Get
    Return _KABS_USERZUColumn
  End Get
  End Property

  ''' <summary>
  ''' Wraps a table row in the typed row view. innerRow must be a KABSTable.KABSRow, or CType throws
  ''' InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New KABSRowView(Me, CType(innerRow, KABSTable.KABSRow))
  End Function


  ''' <summary>
  ''' Reports KABSRowView, the type NewRow produces, so the two have to change together.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As System.Type
  Get
    Return GetType(KABSRowView)
  End Get
  End Property

  ''' <summary>
  ''' Typed table for KABS data: one column per field, PKEY as primary key, and three child tables
  ''' that refer back to PKEY through their REFPKEY columns.
  ''' </summary>
  Public Class KABSTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The column fields are ReadOnly and assigned only in the constructors, before AddColumns
    ''' registers them. Each KABSTable instance therefore owns its own column objects.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
  Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
  Public ReadOnly USERÄN1Column As ModelColumn(Of String)
  Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
  Public ReadOnly USERÄN2Column As ModelColumn(Of String)
  Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
  Public ReadOnly USERÄN3Column As ModelColumn(Of String)
  Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
  Public ReadOnly USERZUColumn As ModelColumn(Of String)
  Public ReadOnly STIWOColumn As ModelColumn(Of String)
  Public ReadOnly FUNKBESCHRColumn As ModelColumn(Of String)
  Public ReadOnly ISFORMULARColumn As ModelColumn(Of Integer)
  Public ReadOnly BSTEXTColumn As ModelColumn(Of String)
    ''' <summary>
    ''' Parameterless constructor used by Clone. It builds and registers the thirteen columns but
    ''' creates no child tables and no relations, unlike the document constructor.
    ''' </summary>
    Protected Sub New()
      MyBase.New("KABS")
    ' PKEY is flagged as primary key. The other columns get type-based defaults: Nothing for
    ' strings, Date.MinValue for dates, 0 for the integer.
    Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
Me.STIWOColumn = New ModelColumn(Of String)("STIWO", Nothing)
Me.FUNKBESCHRColumn = New ModelColumn(Of String)("FUNKBESCHR", Nothing)
Me.ISFORMULARColumn = New ModelColumn(Of Integer)("ISFORMULAR", 0)
Me.BSTEXTColumn = New ModelColumn(Of String)("BSTEXT", Nothing)
    ' All column fields must be assigned before AddColumns, since AddColumns adds whatever the
    ' fields hold. InitClass runs only after the columns are registered.
    Me.AddColumns()
    InitClass
    End Sub

  ''' <summary>
  ''' Document constructor. It builds columns first, then the child tables, then the relations. The
  ''' relations look up child columns by table name, so CreateChildTables has to run before them.
  ''' </summary>
  Public Sub New(ByVal document As KABSDocument)
      MyBase.New("KABS", document)
    Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
Me.STIWOColumn = New ModelColumn(Of String)("STIWO", Nothing)
Me.FUNKBESCHRColumn = New ModelColumn(Of String)("FUNKBESCHR", Nothing)
Me.ISFORMULARColumn = New ModelColumn(Of Integer)("ISFORMULAR", 0)
Me.BSTEXTColumn = New ModelColumn(Of String)("BSTEXT", Nothing)
    Me.AddColumns()
    ' CreateChildTables is Overridable, but the relations below ask for tables named VARFLDIDBER,
    ' USERDATAENIDBER and USERDATZUIDBER. An override must still create tables under those names.
    Me.CreateChildTables()
    ' Each relation joins this table's PKEY to the child's REFPKEY column, which Me.Column finds
    ' by table name and column name. These are the same PKEY/REFPKEY pairs the KABSRow child
    ' accessors query through their indexes.
    Me.CreateRelation("KABS_VARFLDIDBER", Me.Columns.Column("PKEY"), Me.Column("VARFLDIDBER", "REFPKEY"), True)
    Me.CreateRelation("KABS_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
    Me.CreateRelation("KABS_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
    InitClass
    End Sub

    ''' <summary>
    ''' Clone starts from the parameterless constructor. The new table therefore has the thirteen
    ''' columns but none of the child tables or relations created by the document constructor; the
    ''' result of InitClone is returned as is.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New KABSTable())
    End Function

  ''' <summary>
  ''' Registers PKEY first, then the pairs DATUMÄN1/USERÄN1, DATUMÄN2/USERÄN2, DATUMÄN3/USERÄN3 and
  ''' DATUMZU/USERZU, then STIWO, FUNKBESCHR, ISFORMULAR and BSTEXT. Both constructors call it after
  ''' assigning every column field.
  ''' </summary>
  Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
    Me.Columns.Add(Me.DATUMÄN1Column)
    Me.Columns.Add(Me.USERÄN1Column)
    Me.Columns.Add(Me.DATUMÄN2Column)
    Me.Columns.Add(Me.USERÄN2Column)
    Me.Columns.Add(Me.DATUMÄN3Column)
    Me.Columns.Add(Me.USERÄN3Column)
    Me.Columns.Add(Me.DATUMZUColumn)
    Me.Columns.Add(Me.USERZUColumn)
    Me.Columns.Add(Me.STIWOColumn)
    Me.Columns.Add(Me.FUNKBESCHRColumn)
    Me.Columns.Add(Me.ISFORMULARColumn)
    Me.Columns.Add(Me.BSTEXTColumn)
  End Sub

  ''' <summary>
  ''' The three child tables are created with this table as parent and kept only in locals. Later
  ''' code reaches them purely by name, through Me.Column in the relations and
  ''' GetSafeChildTableProperties in KABSRow.
  ''' </summary>
  Protected Overridable Sub CreateChildTables()
  Dim VARFLDIDBER As VARFLDIDBERView.VARFLDIDBERTable = New VARFLDIDBERView.VARFLDIDBERTable(Me)
  Dim USERDATAENIDBER As KABSView.USERDATAENIDBERTable = New KABSView.USERDATAENIDBERTable(Me)
  Dim USERDATZUIDBER As KABSView.USERDATZUIDBERTable = New KABSView.USERDATZUIDBERTable(Me)
  End Sub

  ''' <summary>
  ''' Builds a new KABSView over this table through the KABSView constructor that takes a KABSTable.
  ''' </summary>
  Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
  Return New KABSView(Me)
  End Function

      ''' <summary>
      ''' Seeds the primary key of each new KABS row with ModelTable.initialPrimaryKeyValue. The two
      ''' user-data child tables in this file seed it with the row's RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
      End Function

      ''' <summary>
      ''' Creates a typed KABSRow bound to this table and returns it after InitRow has set its key.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New KABSRow(Me))
      End Function


    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(KABSRow)
      End Get
    End Property

        ''' <summary>
        ''' KABS reports enumTableKind.Daten, while both user-data child tables in this file report
        ''' enumTableKind.Relation.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Daten
            End Get
        End Property

  ''' <summary>
  ''' Typed KABS row. Field properties read and write their column through the owning KABSTable,
  ''' reached by casting _container. The child accessors look up their rows by this row's current
  ''' PKEY.
  ''' </summary>
  Public Class KABSRow
  Inherits ObroFen.Data.ModelRow
  Public Sub New(ByVal table As KABSTable)
    MyBase.New(table)
  End Sub

    ''' <summary>
    ''' Child rows store this value in REFPKEY, and the lookups below search by the current PKEY.
    ''' Children are found only while their REFPKEY equals it.
    ''' </summary>
    Public Property PKEY As String
      Get
        ' The same pattern repeats for each field property below: cast _container to KABSTable,
        ' pick the typed column, then call the base Get or Set.
        Return Me.Get(CType(Me._container, KABSTable).PKEYColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).PKEYColumn, value)
      End Set
    End Property

  ''' <summary>
  ''' Date field whose column was created with Date.MinValue as its default; DATUMÄN2, DATUMÄN3 and
  ''' DATUMZU below follow the same rule.
  ''' </summary>
  Public Property DATUMÄN1 As Date
      Get
        Return Me.Get(CType(Me._container, KABSTable).DATUMÄN1Column)
      End Get
      Set(ByVal value As Date)
        Me.Set(CType(Me._container, KABSTable).DATUMÄN1Column, value)
      End Set
    End Property

  Public Property USERÄN1 As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).USERÄN1Column)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).USERÄN1Column, value)
      End Set
    End Property

  Public Property DATUMÄN2 As Date
      Get
        Return Me.Get(CType(Me._container, KABSTable).DATUMÄN2Column)
      End Get
      Set(ByVal value As Date)
        Me.Set(CType(Me._container, KABSTable).DATUMÄN2Column, value)
      End Set
    End Property

  Public Property USERÄN2 As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).USERÄN2Column)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).USERÄN2Column, value)
      End Set
    End Property

  Public Property DATUMÄN3 As Date
      Get
        Return Me.Get(CType(Me._container, KABSTable).DATUMÄN3Column)
      End Get
      Set(ByVal value As Date)
        Me.Set(CType(Me._container, KABSTable).DATUMÄN3Column, value)
      End Set
    End Property

  Public Property USERÄN3 As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).USERÄN3Column)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).USERÄN3Column, value)
      End Set
    End Property

  Public Property DATUMZU As Date
      Get
        Return Me.Get(CType(Me._container, KABSTable).DATUMZUColumn)
      End Get
      Set(ByVal value As Date)
        Me.Set(CType(Me._container, KABSTable).DATUMZUColumn, value)
      End Set
    End Property

  Public Property USERZU As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).USERZUColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).USERZUColumn, value)
      End Set
    End Property

  Public Property STIWO As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).STIWOColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).STIWOColumn, value)
      End Set
    End Property

  Public Property FUNKBESCHR As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).FUNKBESCHRColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).FUNKBESCHRColumn, value)
      End Set
    End Property

  ''' <summary>
  ''' Integer field whose column default is 0.
  ''' </summary>
  Public Property ISFORMULAR As Integer
      Get
        Return Me.Get(CType(Me._container, KABSTable).ISFORMULARColumn)
      End Get
      Set(ByVal value As Integer)
        Me.Set(CType(Me._container, KABSTable).ISFORMULARColumn, value)
      End Set
    End Property

  Public Property BSTEXT As String
      Get
        Return Me.Get(CType(Me._container, KABSTable).BSTEXTColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, KABSTable).BSTEXTColumn, value)
      End Set
    End Property

      ''' <summary>
      ''' Default indexed property, so row(i) returns the VARFLDIDBER child at position i among the
      ''' children whose REFPKEY equals this row's PKEY. With ensureRow False, a missing position
      ''' yields Nothing. With ensureRow True, rows are appended until that position exists.
      ''' </summary>
      Default Public ReadOnly Property VARFLDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
      Get
        ' Fetches the child table by its registered name. The cast fails if that entry is not a
        ' VARFLDIDBERView.VARFLDIDBERTable.
        Dim childTable As VARFLDIDBERView.VARFLDIDBERTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)

        ' The REFPKEY index yields this row's children. rowIndex is a position in that collection,
        ' not an IDX value that is searched for.
        Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
        ' Example: with 3 children, rowIndex 2 returns the third one, while rowIndex 3 falls
        ' through to the checks below.
        If foundRows.Count > rowIndex Then Return CType(foundRows.Item(rowIndex), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
        ' Readers such as the VARFLDEl getter pass False, so a plain lookup adds no rows.
        If Not ensureRow Then Return Nothing

        'Falls unter dem angegebenen Index keine Zeile vorhanden ist, adden solange neue Zeilen, bis es passt!
        Dim addedRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow
        ' Each pass sets IDX to the count before adding, so new rows continue the numbering from
        ' the existing count. Example: with 1 existing child and rowIndex 2, the loop adds rows
        ' with IDX 1 and 2, stops when Count is 3, and returns the IDX 2 row. The loop ends only
        ' once foundRows.Count exceeds rowIndex, so it depends on foundRows showing rows added
        ' through childTable.AddRow.
        Do
          addedRow = DirectCast(childTable.NewRow(), VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
          ' New child keys are fresh GUIDs in "N" format, 32 hex digits without hyphens, replacing
          ' whatever NewRow put into PKEY.
          addedRow.PKEY = Guid.NewGuid.ToString("N")
          ' REFPKEY ties the new row to this parent, so the REFPKEY index returns it on the next
          ' lookup.
          addedRow.REFPKEY = Me.PKEY
          addedRow.IDX = foundRows.Count
          childTable.AddRow(addedRow)
        Loop While foundRows.Count <= rowIndex
        ' Returns the last row added, which sits at rowIndex. Padding rows added before it get
        ' only PKEY, REFPKEY and IDX from this loop.
        Return addedRow
      End Get
      End Property

      ''' <summary>
      ''' Gives this row's VARFLDIDBER children as typed rows, straight from the REFPKEY index, and
      ''' never adds rows.
      ''' </summary>
      Public ReadOnly Property VARFLDIDBER_Rows As IEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
      Get
        Dim childTable As VARFLDIDBERView.VARFLDIDBERTable = CType(Me.GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERView.VARFLDIDBERTable)
        Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY).AsEnumerable(Of VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)()
      End Get
      End Property

      ''' <summary>
      ''' Reads and writes VALUEDB of the child at position index. Get returns Nothing when no such
      ''' child exists. Set creates missing children first, so setting VARFLDEl(3) on a row without
      ''' children adds four rows with IDX 0 to 3 and writes the value only into the last one.
      ''' </summary>
      Public Property VARFLDEl(ByVal index As Integer) As String
        Get
          Dim childRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow = Me.VARFLDIDBER_Row(index, False)
          If childRow IsNot Nothing Then Return childRow.VALUEDB Else Return Nothing
        End Get
        Set(ByVal value As String)
          Me.VARFLDIDBER_Row(index, True).VALUEDB = value
        End Set
      End Property

    ''' <summary>
    ''' Returns the USERDATAENIDBER child of this row and adds one when none exists, so even a plain
    ''' read can insert a row. If several children match, the first in the index collection is
    ''' returned.
    ''' </summary>
    Public ReadOnly Property USERDATAENIDBER_Row As KABSView.USERDATAENIDBERTable.USERDATAENIDBERRow
    Get
      Dim childTable As KABSView.USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), KABSView.USERDATAENIDBERTable)
      Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
      If foundRows.Count <> 0 Then Return CType(foundRows.Item(0), KABSView.USERDATAENIDBERTable.USERDATAENIDBERRow)
      Dim addedRow As KABSView.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow(), KABSView.USERDATAENIDBERTable.USERDATAENIDBERRow)
    ' The new child gets a GUID key and this row's PKEY as REFPKEY; unlike VARFLDIDBER children,
    ' its IDX is left at the column default 0.
    addedRow.PKEY = Guid.NewGuid.ToString("N")
    addedRow.REFPKEY = Me.PKEY
    childTable.AddRow(addedRow)
    Return addedRow
    End Get
    End Property

        ''' <summary>
        ''' Get reads VALUEDB of the USERDATAENIDBER child, creating that child if it is missing.
        ''' Set writes both VALUEDB and VALUE, but only when CommonFunctions.Compare.String reports
        ''' the stored VALUEDB and the new value as different. Assigning an equal value therefore
        ''' changes nothing beyond the row creation done by USERDATAENIDBER_Row.
        ''' </summary>
        Public Property LastModifiedBy As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim r = Me.USERDATAENIDBER_Row
          If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
            r.VALUEDB = value
            r.VALUE = value
          End If
          r = Nothing
        End Set
        End Property

    ''' <summary>
    ''' Returns VALUE rather than VALUEDB. After a write through LastModifiedBy the two hold the
    ''' same string, but VALUE can differ if it is written directly on the child row.
    ''' </summary>
    Public ReadOnly Property LastModifiedBy_DESC As String
    Get
      Return Me.USERDATAENIDBER_Row.VALUE
    End Get
    End Property

    ''' <summary>
    ''' Same lookup-or-create logic as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child
    ''' table, with a new GUID key and REFPKEY set to this row's PKEY.
    ''' </summary>
    Public ReadOnly Property USERDATZUIDBER_Row As KABSView.USERDATZUIDBERTable.USERDATZUIDBERRow
    Get
      Dim childTable As KABSView.USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), KABSView.USERDATZUIDBERTable)
      Dim foundRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)
      If foundRows.Count <> 0 Then Return CType(foundRows.Item(0), KABSView.USERDATZUIDBERTable.USERDATZUIDBERRow)
      Dim addedRow As KABSView.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow(), KABSView.USERDATZUIDBERTable.USERDATZUIDBERRow)
    addedRow.PKEY = Guid.NewGuid.ToString("N")
    addedRow.REFPKEY = Me.PKEY
    childTable.AddRow(addedRow)
    Return addedRow
    End Get
    End Property

        ''' <summary>
        ''' Mirrors LastModifiedBy on the USERDATZUIDBER child. Reading creates that row if it is
        ''' absent, and a write updates VALUEDB and VALUE together only when the compare reports a
        ''' change.
        ''' </summary>
        Public Property Author As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          Dim r = Me.USERDATZUIDBER_Row
          If Not CommonFunctions.Compare.String.Invoke(r.VALUEDB, value) Then
            r.VALUEDB = value
            r.VALUE = value
          End If
          r = Nothing
        End Set
        End Property

    ''' <summary>
    ''' VALUE counterpart of Author; like Author, it creates the child row when none exists.
    ''' </summary>
    Public ReadOnly Property Author_DESC As String
    Get
      Return Me.USERDATZUIDBER_Row.VALUE
    End Get
    End Property

  End Class

  End Class


    ''' <summary>
    ''' Child table of KABS that holds the row reached through USERDATAENIDBER_Row and
    ''' LastModifiedBy. Its rows point to their KABS parent through REFPKEY.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is this table's own key, REFPKEY holds the parent's KABS PKEY, and IDX is an integer
      ''' defaulting to 0. The remaining string columns default to Nothing; of these, KABSRow uses
      ''' VALUE and VALUEDB.
      ''' </summary>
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
      ''' Parameterless constructor used by Clone; unlike the other constructor, it attaches the
      ''' table to no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        InitClass
        End Sub

  ''' <summary>
  ''' Attaches the new table to parentTable under the name USERDATAENIDBER, which is the name
  ''' KABSRow and the KABS relation use to find it.
  ''' </summary>
  Public Sub New(ByVal parentTable As KABSTable)
    MyBase.New("USERDATAENIDBER", parentTable)

    Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' All column fields are assigned before AddColumns registers them.
        Me.AddColumns()
        InitClass
    End Sub

      ''' <summary>
      ''' Clone starts from the parent-less constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATAENIDBERTable())
      End Function

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

    ''' <summary>
    ''' Seeds the primary key with the row's RowIdentifier. USERDATAENIDBER_Row then overwrites PKEY
    ''' with a GUID string before adding the row.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATAENIDBERRow(Me))
    End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

        ''' <summary>
        ''' Reported as enumTableKind.Relation, unlike KABS, which reports Daten.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Relation
            End Get
        End Property


      ''' <summary>
      ''' Typed row with one property per column, each casting _container to USERDATAENIDBERTable to
      ''' reach its column.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Holds the PKEY of the owning KABS row. The REFPKEY index used by KABSRow groups child rows
      ''' by this value.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' LastModifiedBy writes VALUE and VALUEDB together. LastModifiedBy_DESC reads VALUE, while
      ''' LastModifiedBy reads VALUEDB.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

      End Class

      End Class

    ''' <summary>
    ''' Same structure as USERDATAENIDBERTable but registered as USERDATZUIDBER. KABSRow reaches it
    ''' through USERDATZUIDBER_Row, Author and Author_DESC.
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
      ''' Parameterless constructor used by Clone; it attaches the table to no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        InitClass
        End Sub

  ''' <summary>
  ''' Registers under the name USERDATZUIDBER, which the KABS relation and USERDATZUIDBER_Row look
  ''' up.
  ''' </summary>
  Public Sub New(ByVal parentTable As KABSTable)
    MyBase.New("USERDATZUIDBER", parentTable)

    Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        InitClass
    End Sub

      ''' <summary>
      ''' Clone starts from the parent-less constructor, as in USERDATAENIDBERTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATZUIDBERTable())
      End Function

      Protected Sub AddColumns()

        Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

    ''' <summary>
    ''' Seeds PKEY with the RowIdentifier; USERDATZUIDBER_Row overwrites it with a GUID string.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATZUIDBERRow(Me))
    End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

        ''' <summary>
        ''' Reported as a relation table, like USERDATAENIDBERTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Relation
            End Get
        End Property


      ''' <summary>
      ''' Typed row for USERDATZUIDBER; each property casts _container to USERDATZUIDBERTable to
      ''' reach its column.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Holds the parent's KABS PKEY; the index lookup in USERDATZUIDBER_Row matches on this
      ''' value.
      ''' </summary>
      Public Property REFPKEY As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Author writes VALUE together with VALUEDB, and Author_DESC reads it back.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

      End Class

      End Class

  Partial Public Class KABSRowView
    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName makes data-binding and property-grid UIs show "BSTEXT" instead of the KABS_
    ''' property name. Each property here casts _container to KABSView to get its view column, then
    ''' casts that two-parameter column to ModelColumn(Of T) for the base Get and Set, which throws
    ''' if the cast does not hold.
    ''' </summary>
    <System.ComponentModel.DisplayName("BSTEXT")> _
    Public Property KABS_BSTEXT As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_BSTEXTColumn, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_BSTEXTColumn, ModelColumn(Of String)), value)
    End Set
    End Property

    ''' <summary>
    ''' Date value read through the view column, which was built with Date.MinValue as its default.
    ''' </summary>
    <System.ComponentModel.DisplayName("DATUMÄN1")> _
    Public Property KABS_DATUMÄN1 As Date
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_DATUMÄN1Column, ModelColumn(Of Date)))
    End Get
    Set(ByVal value As Date)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_DATUMÄN1Column, ModelColumn(Of Date)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("DATUMÄN2")> _
    Public Property KABS_DATUMÄN2 As Date
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_DATUMÄN2Column, ModelColumn(Of Date)))
    End Get
    Set(ByVal value As Date)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_DATUMÄN2Column, ModelColumn(Of Date)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("DATUMÄN3")> _
    Public Property KABS_DATUMÄN3 As Date
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_DATUMÄN3Column, ModelColumn(Of Date)))
    End Get
    Set(ByVal value As Date)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_DATUMÄN3Column, ModelColumn(Of Date)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("DATUMZU")> _
    Public Property KABS_DATUMZU As Date
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_DATUMZUColumn, ModelColumn(Of Date)))
    End Get
    Set(ByVal value As Date)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_DATUMZUColumn, ModelColumn(Of Date)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("FUNKBESCHR")> _
    Public Property KABS_FUNKBESCHR As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_FUNKBESCHRColumn, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_FUNKBESCHRColumn, ModelColumn(Of String)), value)
    End Set
    End Property

    ''' <summary>
    ''' Integer value through the view column, whose default is 0.
    ''' </summary>
    <System.ComponentModel.DisplayName("ISFORMULAR")> _
    Public Property KABS_ISFORMULAR As Integer
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_ISFORMULARColumn, ModelColumn(Of Integer)))
    End Get
    Set(ByVal value As Integer)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_ISFORMULARColumn, ModelColumn(Of Integer)), value)
    End Set
    End Property

    ''' <summary>
    ''' Exposes the primary key column under the view name KABS_PKEY, with DisplayName showing plain
    ''' PKEY.
    ''' </summary>
    <System.ComponentModel.DisplayName("PKEY")> _
    Public Property KABS_PKEY As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_PKEYColumn, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_PKEYColumn, ModelColumn(Of String)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("STIWO")> _
    Public Property KABS_STIWO As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_STIWOColumn, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_STIWOColumn, ModelColumn(Of String)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("USERÄN1")> _
    Public Property KABS_USERÄN1 As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_USERÄN1Column, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_USERÄN1Column, ModelColumn(Of String)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("USERÄN2")> _
    Public Property KABS_USERÄN2 As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_USERÄN2Column, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_USERÄN2Column, ModelColumn(Of String)), value)
    End Set
    End Property

    <System.ComponentModel.DisplayName("USERÄN3")> _
    Public Property KABS_USERÄN3 As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_USERÄN3Column, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_USERÄN3Column, ModelColumn(Of String)), value)
    End Set
    End Property

    ''' <summary>
    ''' Last of the view properties; like the others, it depends on CreateColumns having filled the
    ''' matching column field in KABSView.
    ''' </summary>
    <System.ComponentModel.DisplayName("USERZU")> _
    Public Property KABS_USERZU As String
    Get
      Return MyBase.Get(CType(CType(Me._container, KABSView).KABS_USERZUColumn, ModelColumn(Of String)))
    End Get
    Set(ByVal value As String)
      MyBase.Set(CType(CType(Me._container, KABSView).KABS_USERZUColumn, ModelColumn(Of String)), value)
    End Set
    End Property
  End Class
End Class

End Namespace
