' Builds the in-memory model for a history record. HISTTable holds one main row per record, keyed
' by PKEY, and seven relations link that PKEY to a REFPKEY column in each child table. HISTView
' flattens the main columns, plus those of the CREATIONUSERID, REFCONTEXT and REFID child tables,
' into one list of view columns that HISTRowView exposes as properties. HISTTable.HISTRow finds
' related rows through each child table's REFPKEY index and creates missing ones on demand. Child
' tables and relations are created only when a HISTTable is built with its document, so that
' constructor must have run before views or child accessors are used.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.HIST
  ''' <summary>
  ''' A ModelView named "HIST". Its columns wrap columns of the HIST table and of three related
  ''' child tables, each renamed with a TABLE_ prefix: for example, VALUE from REFID becomes
  ''' REFID_VALUE. USERDATZUIDBER, USERDATAENIDBER, HISTST01 and HISTST02 get no view columns.
  ''' </summary>
  Public Class HISTView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Wrappers for the five HIST main-table columns. They are assigned only in CreateColumns, and
    ''' the read-only properties below return them.
    ''' </summary>
    Protected _HIST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _HIST_CREATIONTIMESTAMPColumn As ModelColumn(Of Date, Date)
    Protected _HIST_CURRENTHISTST02PKEYColumn As ModelColumn(Of String, String)
    Protected _HIST_LASTLOGENTRYColumn As ModelColumn(Of Date, Date)
    Protected _HIST_PKEYColumn As ModelColumn(Of String, String)

#Region "Related Tables Columns Definitions"
    ''' <summary>
    ''' Wrappers for the related child tables. VALUE backs the *_DESC names and VALUEDB backs the
    ''' plain names, as in HISTRow.REFID versus HISTRow.REFID_DESC and in HISTRowView's DisplayName
    ''' attributes.
    ''' </summary>
    Protected _CREATIONUSERID_VALUEColumn As ModelColumn(Of String, String)
    Protected _CREATIONUSERID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CREATIONUSERID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CREATIONUSERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CREATIONUSERID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _REFID_VALUEColumn As ModelColumn(Of String, String)
    Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Creates a new HISTTable for the document, which builds its child tables and relations, and
    ''' views it. Each call makes a separate table, so use the table overload to share one.
    ''' </summary>
    Public Sub New(document As HISTDocument)
      Me.New(New HISTTable(document))
    End Sub
    ''' <summary>
    ''' Views an existing table. "HIST" is the same string that CreateColumns later uses as the key
    ''' for the main table in _tables.
    ''' </summary>
    Public Sub New(mt As HISTTable)
      MyBase.New("HIST", mt)
    End Sub
    ''' <summary>
    ''' View over the rows reached from a parent view row through the given relation.
    ''' </summary>
    Public Sub New(parentRow As HISTRowView, relation As ModelRelation)
      MyBase.New("HIST", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous overload, but the parent is given as a raw HISTRow instead of a view
    ''' row.
    ''' </summary>
    Public Sub New(parentRow As HISTTable.HISTRow, relation As ModelRelation)
      MyBase.New("HIST", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the main table and three related tables by name in _tables, then wraps each needed
    ''' column in a ModelColumn named TABLE_COLUMN and adds it to Columns. The DirectCast calls
    ''' throw InvalidCastException if an entry under these names is not of the expected table type.
    ''' The view's column list follows the order used here: five HIST columns, then CREATIONUSERID,
    ''' REFCONTEXT and REFID.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim _histTable = DirectCast(_tables.Value("HIST"), HISTTable)
      Dim _creationUserIDTable = DirectCast(_tables.Value("CREATIONUSERID"), CREATIONUSERIDTable)
      Dim _refContextTable = DirectCast(_tables.Value("REFCONTEXT"), REFCONTEXTTable)
      Dim _refIdTable = DirectCast(_tables.Value("REFID"), REFIDTable)

      ' Each wrapper is given the underlying HISTTable column as its source, and the field is
      ' assigned before Add, so the public property and the Columns entry refer to the same
      ' object.
      _HIST_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("HIST_BEZEICHNUNG", _histTable.BEZEICHNUNGColumn)
      Columns.Add(_HIST_BEZEICHNUNGColumn)

      ' Date wrappers use ModelColumn(Of Date, Date), matching the Date type of the HISTTable
      ' columns they wrap.
      _HIST_CREATIONTIMESTAMPColumn = New ModelColumn(Of Date, Date)("HIST_CREATIONTIMESTAMP", _histTable.CREATIONTIMESTAMPColumn)
      Columns.Add(_HIST_CREATIONTIMESTAMPColumn)

      _HIST_CURRENTHISTST02PKEYColumn = New ModelColumn(Of String, String)("HIST_CURRENTHISTST02PKEY", _histTable.CURRENTHISTST02PKEYColumn)
      Columns.Add(_HIST_CURRENTHISTST02PKEYColumn)

      _HIST_LASTLOGENTRYColumn = New ModelColumn(Of Date, Date)("HIST_LASTLOGENTRY", _histTable.LASTLOGENTRYColumn)
      Columns.Add(_HIST_LASTLOGENTRYColumn)

      ' PKEY is wrapped as well, so view rows expose the key that each child table's REFPKEY
      ' refers to through the relations built in HISTTable.
      _HIST_PKEYColumn = New ModelColumn(Of String, String)("HIST_PKEY", _histTable.PKEYColumn)
      Columns.Add(_HIST_PKEYColumn)

#Region "Columns Part for Related Tables"
      ' CREATIONUSERID contributes five columns: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
      ' VALUEQMODE. The table's PKEY, REFPKEY and IDX columns are not exposed.
      _CREATIONUSERID_VALUEColumn = New ModelColumn(Of String, String)("CREATIONUSERID_VALUE", _creationUserIDTable.VALUEColumn)
      Columns.Add(_CREATIONUSERID_VALUEColumn)

      _CREATIONUSERID_VALUEDBColumn = New ModelColumn(Of String, String)("CREATIONUSERID_VALUEDB", _creationUserIDTable.VALUEDBColumn)
      Columns.Add(_CREATIONUSERID_VALUEDBColumn)

      _CREATIONUSERID_VALUEFICColumn = New ModelColumn(Of String, String)("CREATIONUSERID_VALUEFIC", _creationUserIDTable.VALUEFICColumn)
      Columns.Add(_CREATIONUSERID_VALUEFICColumn)

      _CREATIONUSERID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CREATIONUSERID_VALUEINFOCONDPARAM", _creationUserIDTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CREATIONUSERID_VALUEINFOCONDPARAMColumn)

      _CREATIONUSERID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CREATIONUSERID_VALUEQMODE", _creationUserIDTable.VALUEQMODEColumn)
      Columns.Add(_CREATIONUSERID_VALUEQMODEColumn)

      ' REFCONTEXT contributes seven columns, two more than the other related tables. The extra
      ' two are VALUE1 and VALUE2, which REFCONTEXTTable tags with ColFunction extended
      ' properties.
      _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", _refContextTable.VALUEColumn)
      Columns.Add(_REFCONTEXT_VALUEColumn)

      _REFCONTEXT_VALUE1Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE1", _refContextTable.VALUE1Column)
      Columns.Add(_REFCONTEXT_VALUE1Column)

      _REFCONTEXT_VALUE2Column = New ModelColumn(Of String, String)("REFCONTEXT_VALUE2", _refContextTable.VALUE2Column)
      Columns.Add(_REFCONTEXT_VALUE2Column)

      _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", _refContextTable.VALUEDBColumn)
      Columns.Add(_REFCONTEXT_VALUEDBColumn)

      _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", _refContextTable.VALUEFICColumn)
      Columns.Add(_REFCONTEXT_VALUEFICColumn)

      _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", _refContextTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)

      _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", _refContextTable.VALUEQMODEColumn)
      Columns.Add(_REFCONTEXT_VALUEQMODEColumn)

      ' REFID contributes the same five VALUE-group columns as CREATIONUSERID.
      _REFID_VALUEColumn = New ModelColumn(Of String, String)("REFID_VALUE", _refIdTable.VALUEColumn)
      Columns.Add(_REFID_VALUEColumn)

      _REFID_VALUEDBColumn = New ModelColumn(Of String, String)("REFID_VALUEDB", _refIdTable.VALUEDBColumn)
      Columns.Add(_REFID_VALUEDBColumn)

      _REFID_VALUEFICColumn = New ModelColumn(Of String, String)("REFID_VALUEFIC", _refIdTable.VALUEFICColumn)
      Columns.Add(_REFID_VALUEFICColumn)

      _REFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", _refIdTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)

      _REFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFID_VALUEQMODE", _refIdTable.VALUEQMODEColumn)
      Columns.Add(_REFID_VALUEQMODEColumn)

#End Region
    End Sub

    ''' <summary>
    ''' These properties return the fields set in CreateColumns, so they return Nothing if read
    ''' before that method has run.
    ''' </summary>
    Public ReadOnly Property HIST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _HIST_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property HIST_CREATIONTIMESTAMPColumn As ModelColumn(Of Date, Date)
      Get
        Return _HIST_CREATIONTIMESTAMPColumn
      End Get
    End Property
    Public ReadOnly Property HIST_CURRENTHISTST02PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _HIST_CURRENTHISTST02PKEYColumn
      End Get
    End Property
    Public ReadOnly Property HIST_LASTLOGENTRYColumn As ModelColumn(Of Date, Date)
      Get
        Return _HIST_LASTLOGENTRYColumn
      End Get
    End Property
    Public ReadOnly Property HIST_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _HIST_PKEYColumn
      End Get
    End Property

#Region "RelatedColumns Definitions"
    ''' <summary>
    ''' Related-table column accessors. Each returns the field that CreateColumns assigned for it.
    ''' </summary>
    Public ReadOnly Property CREATIONUSERID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CREATIONUSERID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property CREATIONUSERID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CREATIONUSERID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property CREATIONUSERID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CREATIONUSERID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CREATIONUSERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CREATIONUSERID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CREATIONUSERID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CREATIONUSERID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _REFCONTEXT_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property REFID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _REFID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property REFID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _REFID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property REFID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _REFID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _REFID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _REFID_VALUEQMODEColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps each inner row of the main table in a HISTRowView. The DirectCast requires innerRow to
    ''' be a HISTTable.HISTRow and throws InvalidCastException otherwise.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New HISTRowView(Me, DirectCast(innerRow, HISTTable.HISTRow))
    End Function

    ''' <summary>
    ''' Reports HISTRowView, the type that NewRow creates for this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(HISTRowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table of the document: one HISTRow per history record, keyed by the string PKEY. Its
    ''' document constructor creates the child tables and relations that HISTRow's accessors and
    ''' HISTView.CreateColumns later look up by name.
    ''' </summary>
    Public Class HISTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column here flagged IsPKey. InitRow seeds it, and each child row created
      ''' by HISTRow copies it into REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly CURRENTHISTST02PKEYColumn As New ModelColumn(Of String)("CURRENTHISTST02PKEY", Nothing)
      Public ReadOnly CREATIONTIMESTAMPColumn As New ModelColumn(Of Date)("CREATIONTIMESTAMP", Nothing)
      Public ReadOnly LASTLOGENTRYColumn As New ModelColumn(Of Date)("LASTLOGENTRY", Nothing)

      ''' <summary>
      ''' Parameterless path used by Clone. It adds the columns but creates no child tables or
      ''' relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("HIST")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the full structure in a fixed order: columns, then child tables, then relations,
      ''' then InitClass. CreateRelation finds the child REFPKEY columns by table name through
      ''' Column(...), so CreateChildTables has to run first or those lookups have no tables to
      ''' find.
      ''' </summary>
      Public Sub New(document As HISTDocument)
        MyBase.New("HIST", document)
        AddColumns()
        CreateChildTables()
        ' Each relation links HIST.PKEY to a child's REFPKEY, the same pair that HISTRow's
        ' accessors match through the REFPKEY index.
        CreateRelation("HIST_HISTST01", Columns.Column("PKEY"), Column("HISTST01", "REFPKEY"), True)
        CreateRelation("HIST_HISTST02", Columns.Column("PKEY"), Column("HISTST02", "REFPKEY"), True)
        CreateRelation("HIST_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("HIST_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("HIST_REFCONTEXT", Columns.Column("PKEY"), Column("REFCONTEXT", "REFPKEY"), True)
        CreateRelation("HIST_REFID", Columns.Column("PKEY"), Column("REFID", "REFPKEY"), True)
        CreateRelation("HIST_CREATIONUSERID", Columns.Column("PKEY"), Column("CREATIONUSERID", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a table built by the parameterless constructor, so the table it starts
      ''' from has the five columns but no child tables or relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New HISTTable())
      End Function

      ''' <summary>
      ''' Adds the five main columns in a fixed order. Both constructors call this before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(CURRENTHISTST02PKEYColumn)
        Columns.Add(CREATIONTIMESTAMPColumn)
        Columns.Add(LASTLOGENTRYColumn)
      End Sub

      ''' <summary>
      ''' Each child table is constructed with Me and its reference is then dropped. Later code
      ''' finds these tables only by name, through Column in the constructor and
      ''' GetSafeChildTableProperties in HISTRow, so the tables depend on their parent-taking
      ''' constructors to attach them. Any override must still supply every table named in the
      ''' constructor's CreateRelation calls.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim hist01Table As New HISTST01View.HISTST01Table(Me)
        Dim hist02Table As New HISTST02View.HISTST02Table(Me)
        Dim userZuTable As New USERDATZUIDBERTable(Me)
        Dim userAenTable As New USERDATAENIDBERTable(Me)
        Dim refContextTable As New REFCONTEXTTable(Me)
        Dim refIdTable As New REFIDTable(Me)
        Dim creationUserIdTable As New CREATIONUSERIDTable(Me)
      End Sub

      ''' <summary>
      ''' Ignores parentRelation and parentRow and returns a view over this whole table, through the
      ''' HISTView(table) constructor.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New HISTView(Me)
      End Function

      ''' <summary>
      ''' Seeds a new row's primary key with the base class's initialPrimaryKeyValue. The child
      ''' tables in this file use the row's RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a HISTRow but does not add it; the caller must still pass it to
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New HISTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(HISTRow)
        End Get
      End Property

      ''' <summary>
      ''' MainTable, whereas the five child tables defined in this file report ChildTableSingle.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.MainTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the main table. Scalar properties cast _container to HISTTable to reach the
      ''' column objects. Child accessors query the child table's REFPKEY index with this row's
      ''' current PKEY, so changing PKEY after children exist means later lookups no longer find
      ''' those children.
      ''' </summary>
      Public Class HISTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As HISTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, HISTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, HISTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, HISTTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, HISTTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property CURRENTHISTST02PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, HISTTable).CURRENTHISTST02PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, HISTTable).CURRENTHISTST02PKEYColumn, value)
          End Set
        End Property

        Public Property CREATIONTIMESTAMP As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, HISTTable).CREATIONTIMESTAMPColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, HISTTable).CREATIONTIMESTAMPColumn, value)
          End Set
        End Property

        Public Property LASTLOGENTRY As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, HISTTable).LASTLOGENTRYColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, HISTTable).LASTLOGENTRYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default property, so row(i) means row.HISTST01_Row(i). Returns the rowIndex-th HISTST01
        ''' child of this row, counted by position in the index's collection and not by IDX. When
        ''' rowIndex is out of range it returns Nothing, unless ensureRow is True; then rows are
        ''' appended until that position exists, and the last one added is returned. Example: 2
        ''' existing rows, rowIndex 4, ensureRow True adds rows with IDX 2, 3 and 4 and returns the
        ''' IDX 4 row.
        ''' </summary>
        Default Public ReadOnly Property HISTST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As HISTST01View.HISTST01Table.HISTST01Row
          Get
            Dim row As HISTST01View.HISTST01Table.HISTST01Row
            Dim childTable As HISTST01View.HISTST01Table = DirectCast(GetSafeChildTableProperties("HISTST01"), HISTST01View.HISTST01Table)
            ' The index is keyed on REFPKEY alone, so Rows with this PKEY yields exactly this
            ' row's HISTST01 children.
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count > rowIndex Then
              row = DirectCast(childRows(rowIndex), HISTST01View.HISTST01Table.HISTST01Row)
            ElseIf ensureRow Then
              ' The loop condition re-reads childRows.Count on each pass, so the loop ends only if
              ' the collection returned by the index grows as AddRow inserts each new matching
              ' row.
              Do
                row = DirectCast(childTable.NewRow(), HISTST01View.HISTST01Table.HISTST01Row)
                ' Each new row gets a GUID key in "N" format (32 hex digits, no hyphens) and is
                ' linked to this row through REFPKEY.
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX is taken from the count before AddRow, so new rows are numbered
                ' consecutively after the existing ones, starting at 0 when there are none.
                row.IDX = childRows.Count
                childTable.AddRow(row)
              Loop While childRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' All HISTST01 children of this row. Unlike HISTST01_Row it never creates rows, so it
        ''' yields an empty sequence when there are no children.
        ''' </summary>
        Public ReadOnly Property HISTST01_Rows As IEnumerable(Of HISTST01View.HISTST01Table.HISTST01Row)
          Get
            Dim childTable As HISTST01View.HISTST01Table = DirectCast(GetSafeChildTableProperties("HISTST01"), HISTST01View.HISTST01Table)
            Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of HISTST01View.HISTST01Table.HISTST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Same lookup and on-demand creation as HISTST01_Row, but for HISTST02; it is not the
        ''' default property, so it must be named. Example: no children, rowIndex 0, ensureRow True
        ''' adds one row with IDX 0 and returns it.
        ''' </summary>
        Public ReadOnly Property HISTST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As HISTST02View.HISTST02Table.HISTST02Row
          Get
            Dim row As HISTST02View.HISTST02Table.HISTST02Row
            Dim childTable As HISTST02View.HISTST02Table = DirectCast(GetSafeChildTableProperties("HISTST02"), HISTST02View.HISTST02Table)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count > rowIndex Then
              row = DirectCast(childRows(rowIndex), HISTST02View.HISTST02Table.HISTST02Row)
            ElseIf ensureRow Then
              Do
                row = DirectCast(childTable.NewRow(), HISTST02View.HISTST02Table.HISTST02Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                row.IDX = childRows.Count
                childTable.AddRow(row)
              Loop While childRows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' All HISTST02 children of this row; this property never creates rows.
        ''' </summary>
        Public ReadOnly Property HISTST02_Rows As IEnumerable(Of HISTST02View.HISTST02Table.HISTST02Row)
          Get
            Dim childTable As HISTST02View.HISTST02Table = DirectCast(GetSafeChildTableProperties("HISTST02"), HISTST02View.HISTST02Table)
            Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of HISTST02View.HISTST02Table.HISTST02Row)()
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor. It returns the first child row for this PKEY, or, when none
        ''' exists, adds one with a new GUID key and REFPKEY set to this row's key. Reading it, or
        ''' reading Author or Author_DESC, on a row without that child therefore adds a row to the
        ''' child table. IDX is not set here, unlike in the HISTST accessors, and when several rows
        ''' match only the first is used.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              row = DirectCast(childRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the USERDATZUIDBER child, creating that child first if it is missing.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes go to the
            ' same row and the index is queried only once.
            With USERDATZUIDBER_Row
              ' Writes only when CommonFunctions.Compare.String reports a difference, and then
              ' overwrites VALUE with the same text. Example: with VALUEDB "a" and VALUE "Desc",
              ' Author = "a" changes nothing, while Author = "b" sets both columns to "b".
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which the Author setter resets to match VALUEDB whenever the value
        ''' changes.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create rule as USERDATZUIDBER_Row, applied to the USERDATAENIDBER table.
        ''' LastModifiedBy reads and writes through it.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              row = DirectCast(childRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same paired write as Author: VALUEDB and VALUE change together, and only when the
        ''' compared values differ.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER child, which LastModifiedBy sets along with
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the REFCONTEXT child, following the same rule as the other
        ''' single-child accessors.
        ''' </summary>
        Public ReadOnly Property REFCONTEXT_Row As REFCONTEXTTable.REFCONTEXTRow
          Get
            Dim row As REFCONTEXTTable.REFCONTEXTRow
            Dim childTable As REFCONTEXTTable = DirectCast(GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              row = DirectCast(childRows(0), REFCONTEXTTable.REFCONTEXTRow)
            Else
              row = DirectCast(childTable.NewRow(), REFCONTEXTTable.REFCONTEXTRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the REFCONTEXT child, creating the child row if none exists yet.
        ''' </summary>
        Public Property REFCONTEXT As String
          Get
            Return REFCONTEXT_Row.VALUEDB
          End Get
          Set(value As String)
            ' A changed context value also clears VALUE1 and VALUE2, the two columns
            ' REFCONTEXTTable tags with ColFunction, so they do not keep values from the previous
            ' context. An equal value leaves all four columns untouched.
            With REFCONTEXT_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the REFCONTEXT child, which the REFCONTEXT setter resets whenever the
        ''' context changes.
        ''' </summary>
        Public ReadOnly Property REFCONTEXT_DESC As String
          Get
            Return REFCONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the REFID child, following the same rule as the other
        ''' single-child accessors.
        ''' </summary>
        Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
          Get
            Dim row As REFIDTable.REFIDRow
            Dim childTable As REFIDTable = DirectCast(GetSafeChildTableProperties("REFID"), REFIDTable)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              row = DirectCast(childRows(0), REFIDTable.REFIDRow)
            Else
              row = DirectCast(childTable.NewRow(), REFIDTable.REFIDRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same paired VALUEDB/VALUE write as Author; unlike REFCONTEXT, there are no extra columns
        ''' to clear.
        ''' </summary>
        Public Property REFID As String
          Get
            Return REFID_Row.VALUEDB
          End Get
          Set(value As String)
            With REFID_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property REFID_DESC As String
          Get
            Return REFID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the CREATIONUSERID child. Reading CREATIONUSERID or
        ''' CREATIONUSERID_DESC on a row without that child adds one.
        ''' </summary>
        Public ReadOnly Property CREATIONUSERID_Row As CREATIONUSERIDTable.CREATIONUSERIDRow
          Get
            Dim row As CREATIONUSERIDTable.CREATIONUSERIDRow
            Dim childTable As CREATIONUSERIDTable = DirectCast(GetSafeChildTableProperties("CREATIONUSERID"), CREATIONUSERIDTable)
            Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              row = DirectCast(childRows(0), CREATIONUSERIDTable.CREATIONUSERIDRow)
            Else
              row = DirectCast(childTable.NewRow(), CREATIONUSERIDTable.CREATIONUSERIDRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same paired write as Author: VALUE follows VALUEDB only when the compared values differ.
        ''' </summary>
        Public Property CREATIONUSERID As String
          Get
            Return CREATIONUSERID_Row.VALUEDB
          End Get
          Set(value As String)
            With CREATIONUSERID_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property CREATIONUSERID_DESC As String
          Get
            Return CREATIONUSERID_Row.VALUE
          End Get
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table with TableKind ChildTableSingle, linked to HIST through REFPKEY; HISTRow.Author
    ''' reads and writes it. Besides the VALUE group it has an ID group with the same suffixes (FIC,
    ''' QMODE, INFOCONDPARAM, DB), which the CREATIONUSERID, REFCONTEXT and REFID tables lack.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column and is given 0 as its second constructor argument, where
      ''' the string columns pass Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used by Clone. Both constructors add the same columns, and only this one omits the parent
      ''' HISTTable.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the parent HISTTable to the base constructor; HISTTable.CreateChildTables relies on
      ''' this call to attach the table.
      ''' </summary>
      Public Sub New(parentTable As HISTTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
      End Function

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

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier. HISTRow's get-or-create accessor then
      ''' overwrites it with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Like HISTTable.NewRow, this does not add the row; HISTRow.USERDATZUIDBER_Row calls AddRow
      ''' itself.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTableSingle
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the thirteen columns. Each one casts _container to
      ''' USERDATZUIDBERTable, so this row works only inside that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE and VALUEDB are the pair that the HISTRow.Author setter writes together.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Same thirteen-column layout and behaviour as USERDATZUIDBERTable, under its own table name;
    ''' HISTRow.LastModifiedBy reads and writes it.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As HISTTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable())
      End Function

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

      ''' <summary>
      ''' Seeds the key from RowIdentifier; HISTRow.USERDATAENIDBER_Row replaces it with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTableSingle
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors that cast _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column LastModifiedBy reads, and its setter keeps VALUE equal to it on
        ''' each change.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Single-row child table with the VALUE group only: eight columns and no ID group. Its VALUE
    ''' columns appear in HISTView as CREATIONUSERID_*, and HISTRow.CREATIONUSERID reads and writes
    ''' it.
    ''' </summary>
    Public Class CREATIONUSERIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("CREATIONUSERID")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As HISTTable)
        MyBase.New("CREATIONUSERID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CREATIONUSERIDTable())
      End Function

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
      ''' Seeds the key from RowIdentifier; HISTRow.CREATIONUSERID_Row replaces it with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CREATIONUSERIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CREATIONUSERIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTableSingle
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors that cast _container to CREATIONUSERIDTable.
      ''' </summary>
      Public Class CREATIONUSERIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As CREATIONUSERIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, CREATIONUSERIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, CREATIONUSERIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, CREATIONUSERIDTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Same layout as CREATIONUSERIDTable, plus VALUE1 and VALUE2, which HISTRow.REFCONTEXT clears
    ''' whenever the context value changes.
    ''' </summary>
    Public Class REFCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

      Protected Sub New()
        MyBase.New("REFCONTEXT")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As HISTTable)
        MyBase.New("REFCONTEXT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFCONTEXTTable())
      End Function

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
        ' Tags VALUE1 with a ColFunction extended property, and VALUE2 gets a different tag two
        ' lines below. These are the only columns in this file with such a tag, and each tag is
        ' set right after its column is added.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      ''' <summary>
      ''' Seeds the key from RowIdentifier; HISTRow.REFCONTEXT_Row replaces it with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New REFCONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(REFCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTableSingle
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors that cast _container to REFCONTEXTTable.
      ''' </summary>
      Public Class REFCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As REFCONTEXTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' HISTRow.REFCONTEXT resets VALUE1 and VALUE2 to Nothing whenever the context value
        ''' changes.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Same eight-column layout as CREATIONUSERIDTable. HISTRow.REFID reads and writes it, and
    ''' HISTView exposes it through the REFID_* view columns.
    ''' </summary>
    Public Class REFIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("REFID")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As HISTTable)
        MyBase.New("REFID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFIDTable())
      End Function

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
      ''' Seeds the key from RowIdentifier; HISTRow.REFID_Row replaces it with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New REFIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(REFIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ChildTableSingle
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors that cast _container to REFIDTable.
      ''' </summary>
      Public Class REFIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As REFIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, REFIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, REFIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Row type of HISTView. Each property reads or writes one flattened view column by casting
    ''' _container to HISTView. The DisplayName attributes label VALUE columns as *_DESC and VALUEDB
    ''' columns with the bare table name, the same naming HISTRow uses for its child-value
    ''' properties.
    ''' </summary>
    Public Class HISTRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Main-table columns are displayed under their HIST column names, without the HIST_ prefix.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property HIST_BEZEICHNUNG As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).HIST_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).HIST_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <DisplayName("CREATIONTIMESTAMP")>
      Public Property HIST_CREATIONTIMESTAMP As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, HISTView).HIST_CREATIONTIMESTAMPColumn)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, HISTView).HIST_CREATIONTIMESTAMPColumn, value)
        End Set
      End Property

      <DisplayName("CURRENTHISTST02PKEY")>
      Public Property HIST_CURRENTHISTST02PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).HIST_CURRENTHISTST02PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).HIST_CURRENTHISTST02PKEYColumn, value)
        End Set
      End Property

      <DisplayName("LASTLOGENTRY")>
      Public Property HIST_LASTLOGENTRY As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, HISTView).HIST_LASTLOGENTRYColumn)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, HISTView).HIST_LASTLOGENTRYColumn, value)
        End Set
      End Property

      <DisplayName("PKEY")>
      Public Property HIST_PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).HIST_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).HIST_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled CREATIONUSERID_DESC, matching HISTRow.CREATIONUSERID_DESC, which also reads
      ''' VALUE.
      ''' </summary>
      <DisplayName("CREATIONUSERID_DESC")>
      Public Property CREATIONUSERID_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled with the plain name, matching HISTRow.CREATIONUSERID. This setter makes a single
      ''' Set call on VALUEDB, so the paired write to VALUE that HISTRow's setter performs is not
      ''' part of this path.
      ''' </summary>
      <DisplayName("CREATIONUSERID")>
      Public Property CREATIONUSERID_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("CREATIONUSERID_VALUEFIC")>
      Public Property CREATIONUSERID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("CREATIONUSERID_VALUEINFOCONDPARAM")>
      Public Property CREATIONUSERID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("CREATIONUSERID_VALUEQMODE")>
      Public Property CREATIONUSERID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).CREATIONUSERID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("REFCONTEXT_DESC")>
      Public Property REFCONTEXT_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' REFCONTEXT_VALUE1 and REFCONTEXT_VALUE2 are displayed under their raw column names.
      ''' </summary>
      <DisplayName("REFCONTEXT_VALUE1")>
      Public Property REFCONTEXT_VALUE1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUE1Column, value)
        End Set
      End Property

      <DisplayName("REFCONTEXT_VALUE2")>
      Public Property REFCONTEXT_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' A single Set call on VALUEDB. The VALUE pairing and the clearing of VALUE1 and VALUE2 done
      ''' by HISTRow.REFCONTEXT are not part of this path.
      ''' </summary>
      <DisplayName("REFCONTEXT")>
      Public Property REFCONTEXT_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("REFCONTEXT_VALUEFIC")>
      Public Property REFCONTEXT_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")>
      Public Property REFCONTEXT_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("REFCONTEXT_VALUEQMODE")>
      Public Property REFCONTEXT_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFCONTEXT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled REFID_DESC, matching HISTRow.REFID_DESC, which reads the same VALUE column.
      ''' </summary>
      <DisplayName("REFID_DESC")>
      Public Property REFID_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFID_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' A single Set call on VALUEDB, without the paired VALUE write that HISTRow.REFID performs.
      ''' </summary>
      <DisplayName("REFID")>
      Public Property REFID_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFID_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("REFID_VALUEFIC")>
      Public Property REFID_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("REFID_VALUEINFOCONDPARAM")>
      Public Property REFID_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("REFID_VALUEQMODE")>
      Public Property REFID_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, HISTView).REFID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, HISTView).REFID_VALUEQMODEColumn, value)
        End Set
      End Property
    End Class
  End Class
End Namespace
