' Builds a typed data model for one parent table and nine child tables, plus a flat view over
' them. In the parent table, each row has a PKEY. Each child table holds one coded value per
' parent row and links back to it through REFPKEY. Data enters through BV_VGARTGR05BERTable, whose
' public constructor creates the nine child tables first and then the nine PKEY-to-REFPKEY
' relations. CreateView chooses the view constructor that fits the runtime type of the parent row.
' A parent row's code properties, such as VGARTGR05, find or create the matching child row on
' every access. They read the child's VALUEDB and, when the code changes, write the new code into
' both VALUEDB and VALUE. The view's CreateColumns binds 45 columns, five per child, to child
' table columns that it finds by table name, so those names must match the ones the child
' constructors pass to their base.
Imports ObroFen.Data, ObroFen.Data.Generic, ObroFen.Data.Collections
Imports ObroFen.Common

Namespace BaseTypes.P6.ADRS
''' <summary>
''' Flat view whose rows carry five string columns from each of the nine child tables side by side.
''' Each constructor passes the base the same view name, ADRS_BV_VGARTGR05BER. With it goes either a
''' whole BV_VGARTGR05BERTable or a parent row plus the relation that leads from that row to this
''' table. Rows of the view are BV_VGARTGR05BERRowView instances built in NewRow.
''' </summary>
Public Class BV_VGARTGR05BERView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Builds the view over a whole BV_VGARTGR05BERTable with no parent row. CreateView uses this
	''' overload when it receives no parent row, so the base is not asked to restrict the view to
	''' rows under one parent.
	''' </summary>
	Public Sub New(ByVal mt As BV_VGARTGR05BERTable)
		MyBase.New("ADRS_BV_VGARTGR05BER", CType(mt, ObroFen.Data.Specialized.ModelTable))
	End Sub
	''' <summary>
	''' Builds the view under one row of the ADRS view, reached through the given relation. The row
	''' is widened to ModelRowBase before it goes to the base, so which rows of this table belong to
	''' the parent is decided there, from the row and the relation.
	''' </summary>
	Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
		MyBase.New("ADRS_BV_VGARTGR05BER", CType(parentRow, ModelRowBase), relation)
	End Sub
	''' <summary>
	''' Same as the ADRSRowView overload, but takes a raw ADRS table row instead of its view
	''' wrapper. CreateView picks between the two by testing the parent row's runtime type.
	''' </summary>
	Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
		MyBase.New("ADRS_BV_VGARTGR05BER", CType(parentRow, ModelRowBase), relation)
	End Sub
	''' <summary>
	''' Takes a row view of this same view type as the parent, so a BV_VGARTGR05BER row can anchor a
	''' nested view along the relation passed in.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_VGARTGR05BERRowView, ByVal relation As ModelRelation)
		MyBase.New("ADRS_BV_VGARTGR05BER", CType(parentRow, ModelRowBase), relation)
	End Sub
	''' <summary>
	''' Raw-row counterpart of the previous overload: the parent is a BV_VGARTGR05BERRow rather than
	''' its row view, and both reach the base as ModelRowBase.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_VGARTGR05BERTable.BV_VGARTGR05BERRow, ByVal relation As ModelRelation)
		MyBase.New("ADRS_BV_VGARTGR05BER", CType(parentRow, ModelRowBase), relation)
	End Sub


#Region "Columns"
	''' <summary>
	''' Override of the base hook that fills the view's column list. It builds 45 columns, five for
	''' each child table, and each one wraps one column of that child table. The child tables come
	''' from the base's _tables lookup by the names the child constructors pass to MyBase.New. If a
	''' child table is renamed there and the key here is left as it is, the lookup and the cast that
	''' follows no longer fit.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The CType assumes that the entry stored under VGARTGR05BER is a VGARTGR05BERTable; an
		' entry of another table type under that key would make this cast throw at runtime.
		Dim tblVGARTGR05BER As VGARTGR05BERTable = CType(Me._tables.Value("VGARTGR05BER"), VGARTGR05BERTable)
		' One local per child table, in the same order as BV_VGARTGR05BERTable.CreateChildTables
		' creates them. If a child table is added or removed, this list, that method and the
		' relations in the parent constructor must all change together.
		Dim tblABRCDBER As ABRCDBERTable = CType(Me._tables.Value("ABRCDBER"), ABRCDBERTable)
		Dim tblPREISNLBER As PREISNLBERTable = CType(Me._tables.Value("PREISNLBER"), PREISNLBERTable)
		Dim tblHINWBER As HINWBERTable = CType(Me._tables.Value("HINWBER"), HINWBERTable)
		Dim tblP13LANDBER As P13LANDBERTable = CType(Me._tables.Value("P13LANDBER"), P13LANDBERTable)
		Dim tblP13SECIDBER As P13SECIDBERTable = CType(Me._tables.Value("P13SECIDBER"), P13SECIDBERTable)
		Dim tblGEBONRBER As GEBONRBERTable = CType(Me._tables.Value("GEBONRBER"), GEBONRBERTable)
		Dim tblP13ADRSFKTBER As P13ADRSFKTBERTable = CType(Me._tables.Value("P13ADRSFKTBER"), P13ADRSFKTBERTable)
		' Last of the nine lookups. Each local is used only to reach the typed column fields of
		' its table in the bindings below, so no column is looked up by its string name.
		Dim tblP13ADRSNRBER As P13ADRSNRBERTable = CType(Me._tables.Value("P13ADRSNRBER"), P13ADRSNRBERTable)
		' The view column is named after the child table and the child column joined by an
		' underscore: VGARTGR05BER and VALUE give VGARTGR05BER_VALUE. The row view reaches the
		' column through this field, not through the name.
		Me._VGARTGR05BER_VALUEColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUE", tblVGARTGR05BER.VALUEColumn)
		' Each column is added right after it is created, so the view's column list follows this
		' method. Within each table the order is VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
		' VALUEDB, and the tables come in the order of the locals above.
		MyBase.Columns.Add(Me._VGARTGR05BER_VALUEColumn)
		' VALUEFIC is only passed through here. No shown code derives it or changes it as a side
		' effect; it is read and written only through its own plain properties.
		Me._VGARTGR05BER_VALUEFICColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEFIC", tblVGARTGR05BER.VALUEFICColumn)
		MyBase.Columns.Add(Me._VGARTGR05BER_VALUEFICColumn)
		' VALUEQMODE, like VALUEFIC, is exposed unchanged and no other property touches it.
		Me._VGARTGR05BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEQMODE", tblVGARTGR05BER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._VGARTGR05BER_VALUEQMODEColumn)
		' VALUEINFOCONDPARAM is exposed in the same way; none of the row logic reads it or sets it
		' from another column.
		Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEINFOCONDPARAM", tblVGARTGR05BER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn)
		' VALUEDB holds the code itself. The parent row's VGARTGR05 getter returns this child
		' column, and its setter writes here first and then copies the same value into VALUE.
		Me._VGARTGR05BER_VALUEDBColumn = New ModelColumn(Of String, String)("VGARTGR05BER_VALUEDB", tblVGARTGR05BER.VALUEDBColumn)
		MyBase.Columns.Add(Me._VGARTGR05BER_VALUEDBColumn)
		' The ABRCDBER block repeats the same five bindings and fills positions 6 to 10 of the
		' view's column list.
		Me._ABRCDBER_VALUEColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUE", tblABRCDBER.VALUEColumn)
		MyBase.Columns.Add(Me._ABRCDBER_VALUEColumn)
		Me._ABRCDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEFIC", tblABRCDBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._ABRCDBER_VALUEFICColumn)
		Me._ABRCDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEQMODE", tblABRCDBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._ABRCDBER_VALUEQMODEColumn)
		Me._ABRCDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEINFOCONDPARAM", tblABRCDBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._ABRCDBER_VALUEINFOCONDPARAMColumn)
		Me._ABRCDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ABRCDBER_VALUEDB", tblABRCDBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._ABRCDBER_VALUEDBColumn)
		' The PREISNLBER block fills positions 11 to 15. Its VALUEDB backs the parent row's
		' PREISNL property, and its VALUE backs PREISNL_DESC.
		Me._PREISNLBER_VALUEColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUE", tblPREISNLBER.VALUEColumn)
		MyBase.Columns.Add(Me._PREISNLBER_VALUEColumn)
		Me._PREISNLBER_VALUEFICColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEFIC", tblPREISNLBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._PREISNLBER_VALUEFICColumn)
		Me._PREISNLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEQMODE", tblPREISNLBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._PREISNLBER_VALUEQMODEColumn)
		Me._PREISNLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEINFOCONDPARAM", tblPREISNLBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._PREISNLBER_VALUEINFOCONDPARAMColumn)
		Me._PREISNLBER_VALUEDBColumn = New ModelColumn(Of String, String)("PREISNLBER_VALUEDB", tblPREISNLBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._PREISNLBER_VALUEDBColumn)
		' The HINWBER block fills positions 16 to 20. VALUEDB feeds HINW and VALUE feeds HINW_DESC
		' on the parent row.
		Me._HINWBER_VALUEColumn = New ModelColumn(Of String, String)("HINWBER_VALUE", tblHINWBER.VALUEColumn)
		MyBase.Columns.Add(Me._HINWBER_VALUEColumn)
		Me._HINWBER_VALUEFICColumn = New ModelColumn(Of String, String)("HINWBER_VALUEFIC", tblHINWBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._HINWBER_VALUEFICColumn)
		Me._HINWBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HINWBER_VALUEQMODE", tblHINWBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._HINWBER_VALUEQMODEColumn)
		Me._HINWBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HINWBER_VALUEINFOCONDPARAM", tblHINWBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._HINWBER_VALUEINFOCONDPARAMColumn)
		Me._HINWBER_VALUEDBColumn = New ModelColumn(Of String, String)("HINWBER_VALUEDB", tblHINWBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._HINWBER_VALUEDBColumn)
		' The P13LANDBER block fills positions 21 to 25. The parent row's P13LAND reads its
		' VALUEDB and P13LAND_DESC reads its VALUE.
		Me._P13LANDBER_VALUEColumn = New ModelColumn(Of String, String)("P13LANDBER_VALUE", tblP13LANDBER.VALUEColumn)
		MyBase.Columns.Add(Me._P13LANDBER_VALUEColumn)
		Me._P13LANDBER_VALUEFICColumn = New ModelColumn(Of String, String)("P13LANDBER_VALUEFIC", tblP13LANDBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._P13LANDBER_VALUEFICColumn)
		Me._P13LANDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P13LANDBER_VALUEQMODE", tblP13LANDBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._P13LANDBER_VALUEQMODEColumn)
		Me._P13LANDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P13LANDBER_VALUEINFOCONDPARAM", tblP13LANDBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._P13LANDBER_VALUEINFOCONDPARAMColumn)
		Me._P13LANDBER_VALUEDBColumn = New ModelColumn(Of String, String)("P13LANDBER_VALUEDB", tblP13LANDBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._P13LANDBER_VALUEDBColumn)
		' The P13SECIDBER block fills positions 26 to 30. The parent row names its properties for
		' this table P13SEC and P13SEC_DESC, without ID, so search by the table name when tracing
		' them.
		Me._P13SECIDBER_VALUEColumn = New ModelColumn(Of String, String)("P13SECIDBER_VALUE", tblP13SECIDBER.VALUEColumn)
		MyBase.Columns.Add(Me._P13SECIDBER_VALUEColumn)
		Me._P13SECIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("P13SECIDBER_VALUEFIC", tblP13SECIDBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._P13SECIDBER_VALUEFICColumn)
		Me._P13SECIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P13SECIDBER_VALUEQMODE", tblP13SECIDBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._P13SECIDBER_VALUEQMODEColumn)
		Me._P13SECIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P13SECIDBER_VALUEINFOCONDPARAM", tblP13SECIDBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._P13SECIDBER_VALUEINFOCONDPARAMColumn)
		Me._P13SECIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("P13SECIDBER_VALUEDB", tblP13SECIDBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._P13SECIDBER_VALUEDBColumn)
		' The GEBONRBER block fills positions 31 to 35 and backs GEBONR and GEBONR_DESC.
		Me._GEBONRBER_VALUEColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUE", tblGEBONRBER.VALUEColumn)
		MyBase.Columns.Add(Me._GEBONRBER_VALUEColumn)
		Me._GEBONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEFIC", tblGEBONRBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._GEBONRBER_VALUEFICColumn)
		Me._GEBONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEQMODE", tblGEBONRBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._GEBONRBER_VALUEQMODEColumn)
		Me._GEBONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEINFOCONDPARAM", tblGEBONRBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._GEBONRBER_VALUEINFOCONDPARAMColumn)
		Me._GEBONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEDB", tblGEBONRBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._GEBONRBER_VALUEDBColumn)
		' The P13ADRSFKTBER block fills positions 36 to 40 and backs P13ADRSFKT and
		' P13ADRSFKT_DESC.
		Me._P13ADRSFKTBER_VALUEColumn = New ModelColumn(Of String, String)("P13ADRSFKTBER_VALUE", tblP13ADRSFKTBER.VALUEColumn)
		MyBase.Columns.Add(Me._P13ADRSFKTBER_VALUEColumn)
		Me._P13ADRSFKTBER_VALUEFICColumn = New ModelColumn(Of String, String)("P13ADRSFKTBER_VALUEFIC", tblP13ADRSFKTBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._P13ADRSFKTBER_VALUEFICColumn)
		Me._P13ADRSFKTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P13ADRSFKTBER_VALUEQMODE", tblP13ADRSFKTBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._P13ADRSFKTBER_VALUEQMODEColumn)
		Me._P13ADRSFKTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P13ADRSFKTBER_VALUEINFOCONDPARAM", tblP13ADRSFKTBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._P13ADRSFKTBER_VALUEINFOCONDPARAMColumn)
		Me._P13ADRSFKTBER_VALUEDBColumn = New ModelColumn(Of String, String)("P13ADRSFKTBER_VALUEDB", tblP13ADRSFKTBER.VALUEDBColumn)
		MyBase.Columns.Add(Me._P13ADRSFKTBER_VALUEDBColumn)
		' The P13ADRSNRBER block is the last one, positions 41 to 45, and backs P13ADRSNR and
		' P13ADRSNR_DESC.
		Me._P13ADRSNRBER_VALUEColumn = New ModelColumn(Of String, String)("P13ADRSNRBER_VALUE", tblP13ADRSNRBER.VALUEColumn)
		MyBase.Columns.Add(Me._P13ADRSNRBER_VALUEColumn)
		Me._P13ADRSNRBER_VALUEFICColumn = New ModelColumn(Of String, String)("P13ADRSNRBER_VALUEFIC", tblP13ADRSNRBER.VALUEFICColumn)
		MyBase.Columns.Add(Me._P13ADRSNRBER_VALUEFICColumn)
		Me._P13ADRSNRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P13ADRSNRBER_VALUEQMODE", tblP13ADRSNRBER.VALUEQMODEColumn)
		MyBase.Columns.Add(Me._P13ADRSNRBER_VALUEQMODEColumn)
		Me._P13ADRSNRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P13ADRSNRBER_VALUEINFOCONDPARAM", tblP13ADRSNRBER.VALUEINFOCONDPARAMColumn)
		MyBase.Columns.Add(Me._P13ADRSNRBER_VALUEINFOCONDPARAMColumn)
		Me._P13ADRSNRBER_VALUEDBColumn = New ModelColumn(Of String, String)("P13ADRSNRBER_VALUEDB", tblP13ADRSNRBER.VALUEDBColumn)
		' After this add the method has put 45 columns into the view's list: nine tables with five
		' columns each. Only this method assigns the fields below, so they stay Nothing until it
		' has run.
		MyBase.Columns.Add(Me._P13ADRSNRBER_VALUEDBColumn)
	End Sub

	''' <summary>
	''' These fields are Protected so that the nested row view can read them after casting its
	''' container to this view. CreateColumns assigns them, and the public properties below and
	''' every BV_VGARTGR05BERRowView accessor read them.
	''' </summary>
	Protected _VGARTGR05BER_VALUEColumn As ModelColumn(Of String, String)
	Protected _VGARTGR05BER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _VGARTGR05BER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _VGARTGR05BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _VGARTGR05BER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' ABRCDBER fields, declared in the same five-column order in which CreateColumns creates them.
	''' </summary>
	Protected _ABRCDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _ABRCDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _ABRCDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _ABRCDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _ABRCDBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' PREISNLBER fields. Each one is returned unchanged by its read-only property further down.
	''' </summary>
	Protected _PREISNLBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _PREISNLBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _PREISNLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _PREISNLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _PREISNLBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' HINWBER fields, assigned together with the other groups in CreateColumns.
	''' </summary>
	Protected _HINWBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _HINWBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _HINWBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _HINWBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _HINWBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' P13LANDBER fields. They stay Nothing until CreateColumns has bound them to the child table's
	''' columns.
	''' </summary>
	Protected _P13LANDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _P13LANDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _P13LANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _P13LANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _P13LANDBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' P13SECIDBER fields, bound to the columns of the table that the parent row exposes as P13SEC.
	''' </summary>
	Protected _P13SECIDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _P13SECIDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _P13SECIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _P13SECIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _P13SECIDBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' GEBONRBER fields, read by the GEBONRBER_ accessors of the row view.
	''' </summary>
	Protected _GEBONRBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _GEBONRBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _GEBONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _GEBONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _GEBONRBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' P13ADRSFKTBER fields, used by the row view in the same way as the groups above.
	''' </summary>
	Protected _P13ADRSFKTBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _P13ADRSFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _P13ADRSFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _P13ADRSFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _P13ADRSFKTBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' P13ADRSNRBER fields, the last group and the last five columns in the view's list.
	''' </summary>
	Protected _P13ADRSNRBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _P13ADRSNRBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _P13ADRSNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _P13ADRSNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _P13ADRSNRBER_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Read-only accessors that return the fields as CreateColumns set them; before that method
	''' runs they return Nothing. Callers can use them to address view columns without relying on
	''' the string column names.
	''' </summary>
	Public ReadOnly Property VGARTGR05BER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._VGARTGR05BER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property VGARTGR05BER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._VGARTGR05BER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property VGARTGR05BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._VGARTGR05BER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property VGARTGR05BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._VGARTGR05BER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	''' <summary>
	''' The accessor for the code column, whose display name in the row view is the bare table name
	''' VGARTGR05BER.
	''' </summary>
	Public ReadOnly Property VGARTGR05BER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._VGARTGR05BER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' ABRCDBER accessors, one for each of the five bound columns.
	''' </summary>
	Public ReadOnly Property ABRCDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._ABRCDBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ABRCDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._ABRCDBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ABRCDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._ABRCDBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property ABRCDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._ABRCDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ABRCDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._ABRCDBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' PREISNLBER accessors.
	''' </summary>
	Public ReadOnly Property PREISNLBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._PREISNLBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property PREISNLBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._PREISNLBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property PREISNLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._PREISNLBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property PREISNLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._PREISNLBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property PREISNLBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._PREISNLBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' HINWBER accessors. The HINWBER_VALUEDBColumn among them carries the code that the parent row
	''' reads as HINW.
	''' </summary>
	Public ReadOnly Property HINWBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._HINWBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property HINWBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._HINWBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property HINWBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._HINWBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property HINWBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._HINWBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property HINWBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._HINWBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' P13LANDBER accessors.
	''' </summary>
	Public ReadOnly Property P13LANDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13LANDBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property P13LANDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13LANDBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property P13LANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13LANDBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property P13LANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13LANDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property P13LANDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13LANDBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' P13SECIDBER accessors. The parent row exposes this table's code and description as P13SEC
	''' and P13SEC_DESC.
	''' </summary>
	Public ReadOnly Property P13SECIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13SECIDBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property P13SECIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13SECIDBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property P13SECIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13SECIDBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property P13SECIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13SECIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property P13SECIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13SECIDBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' GEBONRBER accessors.
	''' </summary>
	Public ReadOnly Property GEBONRBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._GEBONRBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property GEBONRBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._GEBONRBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property GEBONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._GEBONRBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property GEBONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._GEBONRBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property GEBONRBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._GEBONRBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' P13ADRSFKTBER accessors.
	''' </summary>
	Public ReadOnly Property P13ADRSFKTBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSFKTBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSFKTBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSFKTBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSFKTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSFKTBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSFKTBER_VALUEDBColumn
		End Get
	End Property
	''' <summary>
	''' P13ADRSNRBER accessors, the last group.
	''' </summary>
	Public ReadOnly Property P13ADRSNRBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSNRBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSNRBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSNRBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSNRBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSNRBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property P13ADRSNRBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return Me._P13ADRSNRBER_VALUEDBColumn
		End Get
	End Property
#End Region


	''' <summary>
	''' Wraps an inner table row in a row view bound to this view. The CType assumes the inner row
	''' is a BV_VGARTGR05BERRow, the type that BV_VGARTGR05BERTable.NewRow creates; an inner row of
	''' any other type makes the cast throw.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New BV_VGARTGR05BERRowView(Me, CType(innerRow, BV_VGARTGR05BERTable.BV_VGARTGR05BERRow))
	End Function

	''' <summary>
	''' The parent table. Each row stores a PKEY, a REFPKEY and an IDX. The table owns nine child
	''' tables, each joined from this table's PKEY to the child's REFPKEY. Its rows expose one code
	''' and one description per child.
	''' </summary>
	Public Class BV_VGARTGR05BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Public read-only fields, so that rows and views can address the columns directly. Both
		''' constructors create them, and AddColumns then registers them with the base.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		''' <summary>
		''' IDX defaults to 0. No shown code reads it; it is reachable only through the row's IDX
		''' property.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		''' <summary>
		''' Parameterless constructor, used by Clone. It builds the three columns but creates no
		''' child tables and no relations, so the child structure of a clone depends on what the
		''' base InitClone carries over.
		''' </summary>
		Protected Sub New()
			MyBase.New("BV_VGARTGR05BER")
			' IsPKey marks PKEY as the key column. A new row gets the table's primary key column
			' filled with its RowIdentifier in InitRow.
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			' Both constructors register the columns before they call InitClass, so the base
			' initialisation sees the full column list. Keep that order when adding columns.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Main constructor, for a table linked under an ADRS table. The order of steps matters:
		''' first the columns, then the child tables, then relations that look up child columns by
		''' table name, and InitClass last.
		''' </summary>
		Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
			MyBase.New("BV_VGARTGR05BER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			AddColumns()
			' Must run before the CreateRelation calls. MyBase.Column with a table name and
			' REFPKEY looks up a child column by name, and the child tables exist only once this
			' call has returned.
			CreateChildTables()
			' Joins this table's PKEY to the child's REFPKEY under the name BV_VGARTGR05BER_
			' followed by the child name; the final True goes to the base unchanged. The row's
			' child getters query the child's REFPKEY index rather than this relation, so both
			' rely on REFPKEY as the link column.
			MyBase.CreateRelation("BV_VGARTGR05BER_VGARTGR05BER", MyBase.Columns.Column("PKEY"), MyBase.Column("VGARTGR05BER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_ABRCDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ABRCDBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_PREISNLBER", MyBase.Columns.Column("PKEY"), MyBase.Column("PREISNLBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_HINWBER", MyBase.Columns.Column("PKEY"), MyBase.Column("HINWBER", "REFPKEY"), True)
			' The remaining relations follow the same pattern, one for each child table in
			' CreateChildTables, nine in all. A new child table needs an entry there, an entry
			' here and a block in the view's CreateColumns.
			MyBase.CreateRelation("BV_VGARTGR05BER_P13LANDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("P13LANDBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_P13SECIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("P13SECIDBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_GEBONRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("GEBONRBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_P13ADRSFKTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("P13ADRSFKTBER", "REFPKEY"), True)
			MyBase.CreateRelation("BV_VGARTGR05BER_P13ADRSNRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("P13ADRSNRBER", "REFPKEY"), True)
			' InitClass runs once columns, child tables and relations all exist.
			InitClass()
		End Sub

		''' <summary>
		''' Clones through the parameterless constructor and the base InitClone. That constructor
		''' builds no child tables or relations, so anything a clone needs beyond the three columns
		''' has to come from InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New BV_VGARTGR05BERTable())
		End Function

		''' <summary>
		''' Registers PKEY, REFPKEY and IDX in that order, which fixes the column order of this
		''' table.
		''' </summary>
		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
		End Sub

		''' <summary>
		''' Creates the nine child tables with Me as their parent. The locals are dropped when the
		''' method ends, so the link to this table is whatever each child's base constructor records
		''' from its parentTable argument. A subclass can override this method, but the relations in
		''' the constructor still look up all nine child names.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim childVGARTGR05BER As New VGARTGR05BERTable(Me)
			Dim childABRCDBER As New ABRCDBERTable(Me)
			Dim childPREISNLBER As New PREISNLBERTable(Me)
			Dim childHINWBER As New HINWBERTable(Me)
			Dim childP13LANDBER As New P13LANDBERTable(Me)
			Dim childP13SECIDBER As New P13SECIDBERTable(Me)
			Dim childGEBONRBER As New GEBONRBERTable(Me)
			Dim childP13ADRSFKTBER As New P13ADRSFKTBERTable(Me)
			Dim childP13ADRSNRBER As New P13ADRSNRBERTable(Me)
		End Sub

		''' <summary>
		''' Factory for views over this table. The branches test the runtime type of parentRow in
		''' turn and call the matching view constructor. No parent row at all gives a view of the
		''' whole table, and a parent of any other type goes to the base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			Dim newView As ObroFen.Data.ModelView
			' A missing parent row means an unfiltered view built on Me, with no relation
			' involved.
			If parentRow Is Nothing Then
				newView = New BV_VGARTGR05BERView(Me)
			ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
				newView = New BV_VGARTGR05BERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
			ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
				newView = New BV_VGARTGR05BERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
			ElseIf TypeOf parentRow Is BV_VGARTGR05BERRowView Then
				newView = New BV_VGARTGR05BERView(DirectCast(parentRow, BV_VGARTGR05BERRowView), parentRelation)
			ElseIf TypeOf parentRow Is BV_VGARTGR05BERRow Then
				newView = New BV_VGARTGR05BERView(DirectCast(parentRow, BV_VGARTGR05BERRow), parentRelation)
			Else
				' Fallback for any other parent type; what comes back is decided by the base.
				newView = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return newView
		End Function

		''' <summary>
		''' Called by NewRow. It writes the row's RowIdentifier into the primary key column, so a
		''' new row has a key before it is used. For a child row created by a parent row's getter,
		''' that key is replaced by a GUID right afterwards.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a typed BV_VGARTGR05BERRow and seeds its key through InitRow. Where the shown
		''' code adds a new row to a table, it calls AddRow separately after NewRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New BV_VGARTGR05BERRow(Me))
		End Function

		''' <summary>
		''' Tells the base which row class this table produces. It must match the class that NewRow
		''' creates, or code that relies on RowType will expect the wrong type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(BV_VGARTGR05BERRow)
			End Get
		End Property

		''' <summary>
		''' Reports this table as the Parent kind; each of the nine child tables reports Child.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Parent
			End Get
		End Property

		''' <summary>
		''' Typed row of the parent table. Besides the three stored columns it has three members for
		''' each child table: a _Row getter that finds or creates the linked child row, a code
		''' property backed by the child's VALUEDB, and a _DESC property backed by the child's
		''' VALUE.
		''' </summary>
		Public Class BV_VGARTGR05BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As BV_VGARTGR05BERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Reads through the owning table's typed PKEYColumn. _container is cast to
			''' BV_VGARTGR05BERTable, so the cast fails for a row held by any other container type.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, BV_VGARTGR05BERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, BV_VGARTGR05BERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Stored string column, read and written through this table's REFPKEYColumn. The child
			''' getters below match on the REFPKEY columns of the child tables, not on this one.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, BV_VGARTGR05BERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, BV_VGARTGR05BERTable).REFPKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Integer column that is 0 unless something sets it; no shown logic reads it.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, BV_VGARTGR05BERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, BV_VGARTGR05BERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get-or-create for the VGARTGR05BER row tied to this row. It queries the child
			''' table's REFPKEY index with this PKEY and returns the first match. If there is none,
			''' it creates a child row, gives it a key and a link, and adds it. Reading this
			''' property can therefore change the child table.
			''' </summary>
			Public ReadOnly Property VGARTGR05BER_Row As VGARTGR05BERTable.VGARTGR05BERRow
				Get
					Dim childRow As VGARTGR05BERTable.VGARTGR05BERRow
					' Asks the base row for the child table registered as VGARTGR05BER, the same
					' name that VGARTGR05BERTable passes to MyBase.New, and casts it to that type.
					Dim childTable As VGARTGR05BERTable = CType(MyBase.GetSafeChildTableProperties("VGARTGR05BER"), VGARTGR05BERTable)
					' Gets an index over the single column REFPKEY and queries it with one key
					' value, this row's PKEY. The result holds the child rows whose REFPKEY equals
					' that key.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					' Zero matches means there is no child row yet. More than one match is not
					' treated as an error; only the first row is used.
					If foundRows.Count <> 0 Then
						' With several matches, foundRows(0) decides which child row supplies the
						' code and the description.
						childRow = CType(foundRows(0), VGARTGR05BERTable.VGARTGR05BERRow)
					Else
						' Makes the new child row through the child table's NewRow, so it is
						' already typed and InitRow has given it a key.
						childRow = CType(childTable.NewRow(), VGARTGR05BERTable.VGARTGR05BERRow)
						' Replaces the key from InitRow with a new GUID in format N: 32 lowercase
						' hexadecimal digits with no hyphens or braces.
						childRow.PKEY = Guid.NewGuid().ToString("N")
						' Points the child back at this row. The index lookup above matches on
						' this value, so without it the next read would miss the row and create
						' another one.
						childRow.REFPKEY = Me.PKEY
						' Adds the new child row to its table. Until the row is added with this
						' REFPKEY, a second read would not find it and would create a duplicate.
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' The code for this child. The getter returns VALUEDB of the linked row, creating that
			''' row first if needed; a newly created row gives Nothing, since VALUEDB defaults to
			''' Nothing.
			''' </summary>
			Public Property VGARTGR05 As String
				Get
					Return Me.VGARTGR05BER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					' With evaluates VGARTGR05BER_Row once, so the comparison and both writes act
					' on the same child row, and a missing row is created only once.
					With Me.VGARTGR05BER_Row
						' Writes only when the shared string comparer reports a difference. Its
						' handling of Nothing and of letter case is defined there. Example: with
						' VALUEDB A and VALUE Alpha, setting A changes nothing, while setting B
						' leaves both columns at B.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							' VALUEDB takes the new code first; the getter above returns this
							' column.
							.VALUEDB = value
							' VALUE is reset to the raw code, so VGARTGR05_DESC shows the code
							' until something else stores a description in VALUE.
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Description of the current code, read from the child's VALUE. Like the code getter,
			''' it creates the child row if it is missing.
			''' </summary>
			Public ReadOnly Property VGARTGR05_DESC As String
				Get
					Return Me.VGARTGR05BER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Same get-or-create pattern for the ABRCDBER child, which matches this row's PKEY
			''' against the child's REFPKEY.
			''' </summary>
			Public ReadOnly Property ABRCDBER_Row As ABRCDBERTable.ABRCDBERRow
				Get
					Dim childRow As ABRCDBERTable.ABRCDBERRow
					Dim childTable As ABRCDBERTable = CType(MyBase.GetSafeChildTableProperties("ABRCDBER"), ABRCDBERTable)
					' Queries ABRCDBER's REFPKEY index with this row's PKEY as the only key value.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), ABRCDBERTable.ABRCDBERRow)
					Else
						' No ABRCDBER row exists for this PKEY, so a new one is created and then
						' given a GUID key and this row's PKEY as its link before it is added.
						childRow = CType(childTable.NewRow(), ABRCDBERTable.ABRCDBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' ABRCD maps to ABRCDBER.VALUEDB. The setter follows the same rule as VGARTGR05: it
			''' writes nothing on an equal value, and a changed code goes into both VALUEDB and
			''' VALUE.
			''' </summary>
			Public Property ABRCD As String
				Get
					Return Me.ABRCDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ABRCDBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' ABRCD_DESC reads ABRCDBER.VALUE, which equals the code right after any set that
			''' changed it.
			''' </summary>
			Public ReadOnly Property ABRCD_DESC As String
				Get
					Return Me.ABRCDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for the PREISNLBER row. A lookup miss adds a new child row as a side
			''' effect of reading.
			''' </summary>
			Public ReadOnly Property PREISNLBER_Row As PREISNLBERTable.PREISNLBERRow
				Get
					Dim childRow As PREISNLBERTable.PREISNLBERRow
					Dim childTable As PREISNLBERTable = CType(MyBase.GetSafeChildTableProperties("PREISNLBER"), PREISNLBERTable)
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					' Only the first PREISNLBER row whose REFPKEY matches is used, even if several
					' match.
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), PREISNLBERTable.PREISNLBERRow)
					Else
						' The new PREISNLBER row is typed by the child's NewRow and then re-keyed
						' with a GUID. Its REFPKEY is set to this PKEY before AddRow, so the next
						' lookup can find it.
						childRow = CType(childTable.NewRow(), PREISNLBERTable.PREISNLBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' PREISNL reads and writes PREISNLBER.VALUEDB through the getter above, so it creates
			''' the child row on first access.
			''' </summary>
			Public Property PREISNL As String
				Get
					Return Me.PREISNLBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.PREISNLBER_Row
						' The comparer guard keeps an unchanged PREISNL from overwriting
						' PREISNLBER.VALUE; a changed value overwrites both columns.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Reads PREISNLBER.VALUE, which holds the code after a changing set and holds whatever
			''' other code stores there otherwise.
			''' </summary>
			Public ReadOnly Property PREISNL_DESC As String
				Get
					Return Me.PREISNLBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for HINWBER, keyed the same way: the child's REFPKEY equals this row's
			''' PKEY.
			''' </summary>
			Public ReadOnly Property HINWBER_Row As HINWBERTable.HINWBERRow
				Get
					Dim childRow As HINWBERTable.HINWBERRow
					Dim childTable As HINWBERTable = CType(MyBase.GetSafeChildTableProperties("HINWBER"), HINWBERTable)
					' HINWBER lookup on the single-column REFPKEY index.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), HINWBERTable.HINWBERRow)
					Else
						' When the lookup is empty, a HINWBER row is created with a new GUID key
						' and this row's PKEY, then added to the table.
						childRow = CType(childTable.NewRow(), HINWBERTable.HINWBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' HINW exposes HINWBER.VALUEDB. The setter compares first and writes both VALUEDB and
			''' VALUE only on a change.
			''' </summary>
			Public Property HINW As String
				Get
					Return Me.HINWBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.HINWBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' HINW_DESC is HINWBER.VALUE. Reading it can create the HINWBER row, just as reading
			''' HINW can.
			''' </summary>
			Public ReadOnly Property HINW_DESC As String
				Get
					Return Me.HINWBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for P13LANDBER. Each call repeats the index query; nothing is cached
			''' on the row.
			''' </summary>
			Public ReadOnly Property P13LANDBER_Row As P13LANDBERTable.P13LANDBERRow
				Get
					Dim childRow As P13LANDBERTable.P13LANDBERRow
					Dim childTable As P13LANDBERTable = CType(MyBase.GetSafeChildTableProperties("P13LANDBER"), P13LANDBERTable)
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					' A non-empty result means the P13LANDBER row already exists, and its first
					' entry is returned.
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), P13LANDBERTable.P13LANDBERRow)
					Else
						' The missing P13LANDBER row is created, given a new GUID key, linked by
						' REFPKEY and added.
						childRow = CType(childTable.NewRow(), P13LANDBERTable.P13LANDBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' P13LAND is backed by P13LANDBER.VALUEDB. A changing set also copies the code into
			''' VALUE.
			''' </summary>
			Public Property P13LAND As String
				Get
					Return Me.P13LANDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.P13LANDBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Reads P13LANDBER.VALUE, the description side of P13LAND.
			''' </summary>
			Public ReadOnly Property P13LAND_DESC As String
				Get
					Return Me.P13LANDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for the P13SECIDBER child, which backs P13SEC and P13SEC_DESC below.
			''' </summary>
			Public ReadOnly Property P13SECIDBER_Row As P13SECIDBERTable.P13SECIDBERRow
				Get
					Dim childRow As P13SECIDBERTable.P13SECIDBERRow
					Dim childTable As P13SECIDBERTable = CType(MyBase.GetSafeChildTableProperties("P13SECIDBER"), P13SECIDBERTable)
					' Queries P13SECIDBER by REFPKEY with this row's PKEY.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), P13SECIDBERTable.P13SECIDBERRow)
					Else
						' Creates, keys, links and adds a P13SECIDBER row when none matches.
						childRow = CType(childTable.NewRow(), P13SECIDBERTable.P13SECIDBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' P13SEC reads and writes P13SECIDBER.VALUEDB. The property name drops the ID of the
			''' table name.
			''' </summary>
			Public Property P13SEC As String
				Get
					Return Me.P13SECIDBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.P13SECIDBER_Row
						' Unchanged P13SEC values skip both writes, so the stored description
						' survives.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' P13SEC_DESC reads P13SECIDBER.VALUE.
			''' </summary>
			Public ReadOnly Property P13SEC_DESC As String
				Get
					Return Me.P13SECIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for GEBONRBER, under the same one-child-per-parent rule enforced only
			''' by taking the first match.
			''' </summary>
			Public ReadOnly Property GEBONRBER_Row As GEBONRBERTable.GEBONRBERRow
				Get
					Dim childRow As GEBONRBERTable.GEBONRBERRow
					Dim childTable As GEBONRBERTable = CType(MyBase.GetSafeChildTableProperties("GEBONRBER"), GEBONRBERTable)
					' GEBONRBER rows whose REFPKEY equals this row's PKEY.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), GEBONRBERTable.GEBONRBERRow)
					Else
						' New GEBONRBER row with a GUID key, linked to this row and added before
						' it is returned.
						childRow = CType(childTable.NewRow(), GEBONRBERTable.GEBONRBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' GEBONR is GEBONRBER.VALUEDB. A set with a different value overwrites VALUE with the
			''' same code.
			''' </summary>
			Public Property GEBONR As String
				Get
					Return Me.GEBONRBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.GEBONRBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' GEBONR_DESC returns GEBONRBER.VALUE.
			''' </summary>
			Public ReadOnly Property GEBONR_DESC As String
				Get
					Return Me.GEBONRBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for P13ADRSFKTBER. Note that a lookup miss makes this getter write to
			''' the child table.
			''' </summary>
			Public ReadOnly Property P13ADRSFKTBER_Row As P13ADRSFKTBERTable.P13ADRSFKTBERRow
				Get
					Dim childRow As P13ADRSFKTBERTable.P13ADRSFKTBERRow
					Dim childTable As P13ADRSFKTBERTable = CType(MyBase.GetSafeChildTableProperties("P13ADRSFKTBER"), P13ADRSFKTBERTable)
					' Looks up P13ADRSFKTBER through its REFPKEY index.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), P13ADRSFKTBERTable.P13ADRSFKTBERRow)
					Else
						' Builds the missing P13ADRSFKTBER row: typed by NewRow, re-keyed with a
						' GUID, linked and added.
						childRow = CType(childTable.NewRow(), P13ADRSFKTBERTable.P13ADRSFKTBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' P13ADRSFKT maps to P13ADRSFKTBER.VALUEDB, with the usual compare-then-write setter.
			''' </summary>
			Public Property P13ADRSFKT As String
				Get
					Return Me.P13ADRSFKTBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.P13ADRSFKTBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' P13ADRSFKT_DESC maps to P13ADRSFKTBER.VALUE.
			''' </summary>
			Public ReadOnly Property P13ADRSFKT_DESC As String
				Get
					Return Me.P13ADRSFKTBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Get-or-create for P13ADRSNRBER, the last of the nine child getters.
			''' </summary>
			Public ReadOnly Property P13ADRSNRBER_Row As P13ADRSNRBERTable.P13ADRSNRBERRow
				Get
					Dim childRow As P13ADRSNRBERTable.P13ADRSNRBERRow
					Dim childTable As P13ADRSNRBERTable = CType(MyBase.GetSafeChildTableProperties("P13ADRSNRBER"), P13ADRSNRBERTable)
					' Finds P13ADRSNRBER rows pointing at this row by REFPKEY.
					Dim foundRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
					If foundRows.Count <> 0 Then
						childRow = CType(foundRows(0), P13ADRSNRBERTable.P13ADRSNRBERRow)
					Else
						' Adds a new P13ADRSNRBER row with a GUID key and this row's PKEY when
						' none exists.
						childRow = CType(childTable.NewRow(), P13ADRSNRBERTable.P13ADRSNRBERRow)
						childRow.PKEY = Guid.NewGuid().ToString("N")
						childRow.REFPKEY = Me.PKEY
						CType(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
					End If
					Return childRow
				End Get
			End Property
			''' <summary>
			''' P13ADRSNR is backed by P13ADRSNRBER.VALUEDB. A change writes the code into VALUEDB
			''' and VALUE alike.
			''' </summary>
			Public Property P13ADRSNR As String
				Get
					Return Me.P13ADRSNRBER_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.P13ADRSNRBER_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' P13ADRSNR_DESC reads P13ADRSNRBER.VALUE.
			''' </summary>
			Public ReadOnly Property P13ADRSNR_DESC As String
				Get
					Return Me.P13ADRSNRBER_Row.VALUE
				End Get
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table that holds the VGARTGR05 code of a parent row. It has a key, a REFPKEY link, an
	''' IDX and five string columns: the code in VALUEDB and its text in VALUE. The eight child
	''' tables that follow repeat this layout and differ only in name.
	''' </summary>
	Public Class VGARTGR05BERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Public read-only fields. The parent row's getter uses REFPKEYColumn for its index
		''' lookup, and the view's CreateColumns binds the five VALUE columns.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		''' <summary>
		''' VALUEDB is the column the parent row reads as its code.
		''' </summary>
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Used only by Clone; it builds the columns without linking the table to a parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("VGARTGR05BER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			' The string columns default to Nothing, so an unset code or description reads as
			' Nothing.
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Used by BV_VGARTGR05BERTable.CreateChildTables. The name VGARTGR05BER given to
		''' MyBase.New is the key under which the parent's relations and the view's CreateColumns
		''' find this table.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("VGARTGR05BER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			' Unlike the parent table, a child creates no tables or relations of its own before
			' InitClass.
			InitClass()
		End Sub

		''' <summary>
		''' Clone goes through the parameterless constructor, so this code gives the clone no parent
		''' table.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New VGARTGR05BERTable())
		End Function

		''' <summary>
		''' Adds the three link columns first, then VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
		''' and VALUEDB.
		''' </summary>
		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Seeds the key with RowIdentifier. Rows created by the parent's VGARTGR05BER_Row have
		''' that key replaced by a GUID right after NewRow.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Typed row factory called by the parent row's get-or-create getter.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New VGARTGR05BERRow(Me))
		End Function

		''' <summary>
		''' Must name the same class that NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(VGARTGR05BERRow)
			End Get
		End Property

		''' <summary>
		''' Marks this as a Child table, unlike the Parent kind of BV_VGARTGR05BERTable.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		''' <summary>
		''' Typed row. Each property casts _container to VGARTGR05BERTable to reach its column
		''' field, so the row works only inside that table type.
		''' </summary>
		Public Class VGARTGR05BERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As VGARTGR05BERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Holds the PKEY of the owning BV_VGARTGR05BER row. The parent's lookup matches on
			''' this value, so changing it changes which parent row finds this child.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, VGARTGR05BERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, VGARTGR05BERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' Description text. The parent's VGARTGR05 setter overwrites it with the code whenever
			''' the code changes.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Code column; the parent's VGARTGR05 getter returns this value.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGR05BERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind ABRCD and ABRCD_DESC, with the same eight columns as VGARTGR05BERTable.
	''' </summary>
	Public Class ABRCDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("ABRCDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registers under the name ABRCDBER, the key that the parent's relation and the view's
		''' column lookup use.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("ABRCDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone gets a parentless ABRCDBERTable from the protected constructor.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New ABRCDBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Puts RowIdentifier into the key column of a new ABRCDBER row; the parent getter then
		''' replaces it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New ABRCDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(ABRCDBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind, like the other eight lookup tables.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class ABRCDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As ABRCDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' REFPKEY is the value that the parent's ABRCDBER_Row lookup matches against its own
			''' PKEY.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, ABRCDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, ABRCDBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE is overwritten with the code by a changing ABRCD set.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is what ABRCD returns.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, ABRCDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, ABRCDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind PREISNL and PREISNL_DESC, with the same column layout.
	''' </summary>
	Public Class PREISNLBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("PREISNLBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as PREISNLBER, which must match the key in the view's CreateColumns and the
		''' parent's relation name lookup.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("PREISNLBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone builds the copy through the parameterless constructor, with no parent table set
		''' here.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New PREISNLBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Seeds the key of a new PREISNLBER row from RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New PREISNLBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(PREISNLBERRow)
			End Get
		End Property

		''' <summary>
		''' Reported as a Child table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class PREISNLBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As PREISNLBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' PREISNLBER.REFPKEY links a row to its parent's PKEY.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, PREISNLBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, PREISNLBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE is the text that PREISNL_DESC returns.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is the code behind PREISNL.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, PREISNLBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, PREISNLBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind HINW and HINW_DESC.
	''' </summary>
	Public Class HINWBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("HINWBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as HINWBER for the parent's relation and the view's column binding.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("HINWBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone without a parent, through the protected constructor.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New HINWBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' New HINWBER rows start with their RowIdentifier as key until the parent getter assigns a
		''' GUID.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New HINWBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(HINWBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class HINWBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As HINWBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' The parent's HINWBER_Row finds a row through this column.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, HINWBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, HINWBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE receives the code when HINW changes.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is returned by HINW.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, HINWBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, HINWBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind P13LAND and P13LAND_DESC.
	''' </summary>
	Public Class P13LANDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("P13LANDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as P13LANDBER.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("P13LANDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone builds a parentless P13LANDBERTable.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New P13LANDBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Key seeded from RowIdentifier, later replaced by the parent getter for rows it creates.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New P13LANDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(P13LANDBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class P13LANDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As P13LANDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Matched against the parent row's PKEY by P13LANDBER_Row.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, P13LANDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, P13LANDBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' Description text that is reset to the code on a changing P13LAND set.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Code read by P13LAND.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13LANDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13LANDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind P13SEC and P13SEC_DESC; its table name carries ID, the properties do not.
	''' </summary>
	Public Class P13SECIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("P13SECIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as P13SECIDBER, the key used by the view and the parent's relation.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("P13SECIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone without a parent table.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New P13SECIDBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' RowIdentifier becomes the initial key of a new P13SECIDBER row.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New P13SECIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(P13SECIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class P13SECIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As P13SECIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Link column queried by P13SECIDBER_Row.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, P13SECIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, P13SECIDBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE backs P13SEC_DESC.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB backs P13SEC.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13SECIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13SECIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind GEBONR and GEBONR_DESC.
	''' </summary>
	Public Class GEBONRBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("GEBONRBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as GEBONRBER.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("GEBONRBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone through the protected constructor.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New GEBONRBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Initial key from RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New GEBONRBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(GEBONRBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class GEBONRBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As GEBONRBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Matched by GEBONRBER_Row against the parent's PKEY.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, GEBONRBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, GEBONRBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' Text returned by GEBONR_DESC and overwritten when GEBONR changes.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Code returned by GEBONR.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, GEBONRBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, GEBONRBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind P13ADRSFKT and P13ADRSFKT_DESC.
	''' </summary>
	Public Class P13ADRSFKTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("P13ADRSFKTBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as P13ADRSFKTBER.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("P13ADRSFKTBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Parentless clone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New P13ADRSFKTBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Key seeded from RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New P13ADRSFKTBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(P13ADRSFKTBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class P13ADRSFKTBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As P13ADRSFKTBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Link column for P13ADRSFKTBER_Row.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, P13ADRSFKTBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, P13ADRSFKTBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE backs P13ADRSFKT_DESC.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB backs P13ADRSFKT.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSFKTBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	''' <summary>
	''' Child table behind P13ADRSNR and P13ADRSNR_DESC, the last of the nine.
	''' </summary>
	Public Class P13ADRSNRBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("P13ADRSNRBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Registered as P13ADRSNRBER.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_VGARTGR05BERTable)
			MyBase.New("P13ADRSNRBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Parentless clone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New P13ADRSNRBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Key seeded from RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New P13ADRSNRBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(P13ADRSNRBERRow)
			End Get
		End Property

		''' <summary>
		''' Child kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Child
			End Get
		End Property

		Public Class P13ADRSNRBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As P13ADRSNRBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Link column for P13ADRSNRBER_Row.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).REFPKEYColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, P13ADRSNRBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container, P13ADRSNRBERTable).IDXColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE backs P13ADRSNR_DESC.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB backs P13ADRSNR.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, P13ADRSNRBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

#Region "Row"
	''' <summary>
	''' Tells the base that rows of this view are BV_VGARTGR05BERRowView, the type NewRow wraps
	''' inner rows in.
	''' </summary>
	Public Overrides ReadOnly Property RowType As System.Type
		Get
			Return GetType(BV_VGARTGR05BERRowView)
		End Get
	End Property
	Partial Public Class BV_VGARTGR05BERRowView
		Inherits ModelRowView

#Region "VGARTGR05BER_VALUE"
		''' <summary>
		''' The description column of VGARTGR05BER, shown under the display name VGARTGR05BER_DESC.
		''' Each accessor casts _container to the view to read the protected column field, then
		''' casts that column to ModelColumn(Of String) for the typed Get and Set.
		''' </summary>
		<System.ComponentModel.DisplayName("VGARTGR05BER_DESC")> Public Property VGARTGR05BER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "VGARTGR05BER_VALUEFIC"
		''' <summary>
		''' VALUEFIC keeps its own name as its display name, and so do VALUEQMODE and
		''' VALUEINFOCONDPARAM.
		''' </summary>
		<System.ComponentModel.DisplayName("VGARTGR05BER_VALUEFIC")> Public Property VGARTGR05BER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "VGARTGR05BER_VALUEQMODE"
		<System.ComponentModel.DisplayName("VGARTGR05BER_VALUEQMODE")> Public Property VGARTGR05BER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "VGARTGR05BER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("VGARTGR05BER_VALUEINFOCONDPARAM")> Public Property VGARTGR05BER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "VGARTGR05BER_VALUEDB"
		''' <summary>
		''' The code column is shown under the bare table name, VGARTGR05BER, while VALUE gets the
		''' _DESC suffix. Consumers that read DisplayName therefore see the code under the table
		''' name and the text under the _DESC name.
		''' </summary>
		<System.ComponentModel.DisplayName("VGARTGR05BER")> Public Property VGARTGR05BER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._VGARTGR05BER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "ABRCDBER_VALUE"
		''' <summary>
		''' ABRCDBER description column, displayed as ABRCDBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("ABRCDBER_DESC")> Public Property ABRCDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "ABRCDBER_VALUEFIC"
		<System.ComponentModel.DisplayName("ABRCDBER_VALUEFIC")> Public Property ABRCDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "ABRCDBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("ABRCDBER_VALUEQMODE")> Public Property ABRCDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "ABRCDBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("ABRCDBER_VALUEINFOCONDPARAM")> Public Property ABRCDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "ABRCDBER_VALUEDB"
		''' <summary>
		''' ABRCDBER code column, displayed as ABRCDBER.
		''' </summary>
		<System.ComponentModel.DisplayName("ABRCDBER")> Public Property ABRCDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._ABRCDBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "PREISNLBER_VALUE"
		''' <summary>
		''' PREISNLBER description, displayed as PREISNLBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("PREISNLBER_DESC")> Public Property PREISNLBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "PREISNLBER_VALUEFIC"
		<System.ComponentModel.DisplayName("PREISNLBER_VALUEFIC")> Public Property PREISNLBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "PREISNLBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("PREISNLBER_VALUEQMODE")> Public Property PREISNLBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "PREISNLBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("PREISNLBER_VALUEINFOCONDPARAM")> Public Property PREISNLBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "PREISNLBER_VALUEDB"
		''' <summary>
		''' PREISNLBER code, displayed under the table name.
		''' </summary>
		<System.ComponentModel.DisplayName("PREISNLBER")> Public Property PREISNLBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._PREISNLBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "HINWBER_VALUE"
		''' <summary>
		''' HINWBER description, displayed as HINWBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("HINWBER_DESC")> Public Property HINWBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "HINWBER_VALUEFIC"
		<System.ComponentModel.DisplayName("HINWBER_VALUEFIC")> Public Property HINWBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "HINWBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("HINWBER_VALUEQMODE")> Public Property HINWBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "HINWBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("HINWBER_VALUEINFOCONDPARAM")> Public Property HINWBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "HINWBER_VALUEDB"
		''' <summary>
		''' HINWBER code, displayed as HINWBER.
		''' </summary>
		<System.ComponentModel.DisplayName("HINWBER")> Public Property HINWBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._HINWBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13LANDBER_VALUE"
		''' <summary>
		''' P13LANDBER description, displayed as P13LANDBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("P13LANDBER_DESC")> Public Property P13LANDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13LANDBER_VALUEFIC"
		<System.ComponentModel.DisplayName("P13LANDBER_VALUEFIC")> Public Property P13LANDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13LANDBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("P13LANDBER_VALUEQMODE")> Public Property P13LANDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13LANDBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("P13LANDBER_VALUEINFOCONDPARAM")> Public Property P13LANDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13LANDBER_VALUEDB"
		''' <summary>
		''' P13LANDBER code, displayed as P13LANDBER.
		''' </summary>
		<System.ComponentModel.DisplayName("P13LANDBER")> Public Property P13LANDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13LANDBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13SECIDBER_VALUE"
		''' <summary>
		''' P13SECIDBER description, displayed as P13SECIDBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("P13SECIDBER_DESC")> Public Property P13SECIDBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13SECIDBER_VALUEFIC"
		<System.ComponentModel.DisplayName("P13SECIDBER_VALUEFIC")> Public Property P13SECIDBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13SECIDBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("P13SECIDBER_VALUEQMODE")> Public Property P13SECIDBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13SECIDBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("P13SECIDBER_VALUEINFOCONDPARAM")> Public Property P13SECIDBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13SECIDBER_VALUEDB"
		''' <summary>
		''' P13SECIDBER code, displayed as P13SECIDBER.
		''' </summary>
		<System.ComponentModel.DisplayName("P13SECIDBER")> Public Property P13SECIDBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13SECIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "GEBONRBER_VALUE"
		''' <summary>
		''' GEBONRBER description, displayed as GEBONRBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("GEBONRBER_DESC")> Public Property GEBONRBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "GEBONRBER_VALUEFIC"
		<System.ComponentModel.DisplayName("GEBONRBER_VALUEFIC")> Public Property GEBONRBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "GEBONRBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("GEBONRBER_VALUEQMODE")> Public Property GEBONRBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "GEBONRBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("GEBONRBER_VALUEINFOCONDPARAM")> Public Property GEBONRBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "GEBONRBER_VALUEDB"
		''' <summary>
		''' GEBONRBER code, displayed as GEBONRBER.
		''' </summary>
		<System.ComponentModel.DisplayName("GEBONRBER")> Public Property GEBONRBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._GEBONRBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSFKTBER_VALUE"
		''' <summary>
		''' P13ADRSFKTBER description, displayed as P13ADRSFKTBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("P13ADRSFKTBER_DESC")> Public Property P13ADRSFKTBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSFKTBER_VALUEFIC"
		<System.ComponentModel.DisplayName("P13ADRSFKTBER_VALUEFIC")> Public Property P13ADRSFKTBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSFKTBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("P13ADRSFKTBER_VALUEQMODE")> Public Property P13ADRSFKTBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSFKTBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("P13ADRSFKTBER_VALUEINFOCONDPARAM")> Public Property P13ADRSFKTBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSFKTBER_VALUEDB"
		''' <summary>
		''' P13ADRSFKTBER code, displayed as P13ADRSFKTBER.
		''' </summary>
		<System.ComponentModel.DisplayName("P13ADRSFKTBER")> Public Property P13ADRSFKTBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSFKTBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSNRBER_VALUE"
		''' <summary>
		''' P13ADRSNRBER description, displayed as P13ADRSNRBER_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("P13ADRSNRBER_DESC")> Public Property P13ADRSNRBER_VALUE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSNRBER_VALUEFIC"
		<System.ComponentModel.DisplayName("P13ADRSNRBER_VALUEFIC")> Public Property P13ADRSNRBER_VALUEFIC As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSNRBER_VALUEQMODE"
		<System.ComponentModel.DisplayName("P13ADRSNRBER_VALUEQMODE")> Public Property P13ADRSNRBER_VALUEQMODE As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSNRBER_VALUEINFOCONDPARAM"
		<System.ComponentModel.DisplayName("P13ADRSNRBER_VALUEINFOCONDPARAM")> Public Property P13ADRSNRBER_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
#Region "P13ADRSNRBER_VALUEDB"
		''' <summary>
		''' P13ADRSNRBER code, the last of the 45 accessors, displayed as P13ADRSNRBER.
		''' </summary>
		<System.ComponentModel.DisplayName("P13ADRSNRBER")> Public Property P13ADRSNRBER_VALUEDB As String
			Get
				Return Me.Get(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(CType(Me._container, BV_VGARTGR05BERView)._P13ADRSNRBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
#End Region
	End Class
#End Region

End Class
End Namespace
