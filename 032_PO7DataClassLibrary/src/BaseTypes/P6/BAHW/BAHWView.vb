' Defines a ModelView named "BAHW" together with the typed tables and rows it reads from: a base
' table, BAHWTable, and three sub tables, HWIDTable, USERDATAENIDBERTable and USERDATZUIDBERTable,
' each tied to a BAHW row through its REFPKEY column. When built for a document, BAHWTable creates
' these children plus a BAHWST01View.BAHWST01Table and relates its own PKEY to each child's
' REFPKEY. BAHWRow reaches child rows through an index on REFPKEY, and several of its properties
' create a missing child row on first read, so reading can add rows. The view flattens the BAHW
' columns and five HWID columns into one column set, built in CreateColumns from the "BAHW" and
' "HWID" entries of _tables. It wraps every inner row in a BAHWRowView whose properties go through
' those view columns.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.SubClasses

Namespace BaseTypes.P6.BAHW

  Partial Public Class BAHWView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a new BAHWTable bound to the given document and chains to the table constructor, so
    ''' each view made this way gets its own table instance. That BAHWTable constructor is also the
    ''' path that creates the child tables and relations.
    ''' </summary>
    Public Sub New(ByVal document As BAHWDocument)
      Me.New(New BAHWTable(document))
    End Sub

    ''' <summary>
    ''' The view name is the literal "BAHW", the same string BAHWTable passes to its base
    ''' constructor and CreateColumns uses as a key into _tables.
    ''' </summary>
    Public Sub New(ByVal mt As BAHWTable)
      MyBase.New("BAHW", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child view under an existing row view, following the given relation; no
    ''' table is passed, so the rows it covers come from the parent row and relation handed to the
    ''' base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As BAHWRowView, ByVal relation As ModelRelation)
      MyBase.New("BAHW", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but starts from a raw BAHWRow instead of its BAHWRowView
    ''' wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As BAHWTable.BAHWRow, ByVal relation As ModelRelation)
      MyBase.New("BAHW", parentRow, relation)
    End Sub

#Region "Columns"

    ''' <summary>
    ''' Builds the view's column set: each ModelColumn(Of T, T) pairs a view-level name, prefixed
    ''' with its source table name, with the matching column object of BAHWTable or HWIDTable. The
    ''' last argument matches the default that the table constructors give the source column.
    ''' Columns are added in alphabetical order of view name, BAHW ones first, and that is the order
    ''' in which they sit in the view's Columns, unlike the declaration order used inside BAHWTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Both lookups use DirectCast, so an entry of another type under "BAHW" or "HWID" throws
      ' InvalidCastException before any column is built; the HWID entry has to be an HWIDTable
      ' even though the view is named after BAHW only.
      Dim t As BAHWTable = DirectCast(_tables.Value("BAHW"), BAHWTable)
      Dim ht As HWIDTable = DirectCast(_tables.Value("HWID"), HWIDTable)

      ' Every view column passes Nothing as its third argument; only the source column and the
      ' last argument vary. Integer columns end with 0, the same value the table constructors give
      ' ANLADRS, ANLAKTE, ANZEIGE and SHOWNOTINTAX.
      _BAHW_ANLADRSColumn = New ModelColumn(Of Integer, Integer)("BAHW_ANLADRS", t.ANLADRSColumn, Nothing, 0)
      Columns.Add(_BAHW_ANLADRSColumn)
      _BAHW_ANLAKTEColumn = New ModelColumn(Of Integer, Integer)("BAHW_ANLAKTE", t.ANLAKTEColumn, Nothing, 0)
      Columns.Add(_BAHW_ANLAKTEColumn)
      _BAHW_ANZEIGEColumn = New ModelColumn(Of Integer, Integer)("BAHW_ANZEIGE", t.ANZEIGEColumn, Nothing, 0)
      Columns.Add(_BAHW_ANZEIGEColumn)
      ' String columns end with Nothing, matching what the table constructors give BEZEICHNUNG,
      ' ICON, PKEY, ZIELPUNKTE and the USER columns.
      _BAHW_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("BAHW_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_BAHW_BEZEICHNUNGColumn)
      ' Date columns end with Date.MinValue, matching the table constructors for the DATUM and
      ' ZEIT columns.
      _BAHW_DATUMÄN1Column = New ModelColumn(Of Date, Date)("BAHW_DATUMÄN1", t.DATUMÄN1Column, Nothing, Date.MinValue)
      Columns.Add(_BAHW_DATUMÄN1Column)
      _BAHW_DATUMÄN2Column = New ModelColumn(Of Date, Date)("BAHW_DATUMÄN2", t.DATUMÄN2Column, Nothing, Date.MinValue)
      Columns.Add(_BAHW_DATUMÄN2Column)
      _BAHW_DATUMÄN3Column = New ModelColumn(Of Date, Date)("BAHW_DATUMÄN3", t.DATUMÄN3Column, Nothing, Date.MinValue)
      Columns.Add(_BAHW_DATUMÄN3Column)
      _BAHW_DATUMZUColumn = New ModelColumn(Of Date, Date)("BAHW_DATUMZU", t.DATUMZUColumn, Nothing, Date.MinValue)
      Columns.Add(_BAHW_DATUMZUColumn)
      _BAHW_ICONColumn = New ModelColumn(Of String, String)("BAHW_ICON", t.ICONColumn, Nothing, Nothing)
      Columns.Add(_BAHW_ICONColumn)
      ' BAHW_PKEY is a plain view column here; the IsPKey flag is set only on the table's own
      ' PKEYColumn.
      _BAHW_PKEYColumn = New ModelColumn(Of String, String)("BAHW_PKEY", t.PKEYColumn, Nothing, Nothing)
      Columns.Add(_BAHW_PKEYColumn)
      _BAHW_SHOWNOTINTAXColumn = New ModelColumn(Of Integer, Integer)("BAHW_SHOWNOTINTAX", t.SHOWNOTINTAXColumn, Nothing, 0)
      Columns.Add(_BAHW_SHOWNOTINTAXColumn)
      _BAHW_USERÄN1Column = New ModelColumn(Of String, String)("BAHW_USERÄN1", t.USERÄN1Column, Nothing, Nothing)
      Columns.Add(_BAHW_USERÄN1Column)
      _BAHW_USERÄN2Column = New ModelColumn(Of String, String)("BAHW_USERÄN2", t.USERÄN2Column, Nothing, Nothing)
      Columns.Add(_BAHW_USERÄN2Column)
      _BAHW_USERÄN3Column = New ModelColumn(Of String, String)("BAHW_USERÄN3", t.USERÄN3Column, Nothing, Nothing)
      Columns.Add(_BAHW_USERÄN3Column)
      _BAHW_USERZUColumn = New ModelColumn(Of String, String)("BAHW_USERZU", t.USERZUColumn, Nothing, Nothing)
      Columns.Add(_BAHW_USERZUColumn)
      _BAHW_ZEITENDEColumn = New ModelColumn(Of Date, Date)("BAHW_ZEITENDE", t.ZEITENDEColumn, Nothing, Date.MinValue)
      Columns.Add(_BAHW_ZEITENDEColumn)
      _BAHW_ZEITSTARTColumn = New ModelColumn(Of Date, Date)("BAHW_ZEITSTART", t.ZEITSTARTColumn, Nothing, Date.MinValue)
      Columns.Add(_BAHW_ZEITSTARTColumn)
      _BAHW_ZIELPUNKTEColumn = New ModelColumn(Of String, String)("BAHW_ZIELPUNKTE", t.ZIELPUNKTEColumn, Nothing, Nothing)
      Columns.Add(_BAHW_ZIELPUNKTEColumn)
      ' From here on the source columns come from the HWID sub table rather than BAHWTable; the
      ' view exposes its VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns but
      ' not its PKEY, REFPKEY or IDX.
      _HWID_VALUEColumn = New ModelColumn(Of String, String)("HWID_VALUE", ht.VALUEColumn, Nothing, Nothing)
      Columns.Add(_HWID_VALUEColumn)
      _HWID_VALUEDBColumn = New ModelColumn(Of String, String)("HWID_VALUEDB", ht.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_HWID_VALUEDBColumn)
      _HWID_VALUEFICColumn = New ModelColumn(Of String, String)("HWID_VALUEFIC", ht.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_HWID_VALUEFICColumn)
      _HWID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HWID_VALUEINFOCONDPARAM", ht.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_HWID_VALUEINFOCONDPARAMColumn)
      _HWID_VALUEQMODEColumn = New ModelColumn(Of String, String)("HWID_VALUEQMODE", ht.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_HWID_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' Backing fields for the view columns, assigned only in CreateColumns; they stay Nothing until
    ''' that override has run.
    ''' </summary>
    Protected _BAHW_ANLADRSColumn As ModelColumn(Of Integer, Integer)
    Protected _BAHW_ANLAKTEColumn As ModelColumn(Of Integer, Integer)
    Protected _BAHW_ANZEIGEColumn As ModelColumn(Of Integer, Integer)
    Protected _BAHW_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _BAHW_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _BAHW_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _BAHW_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _BAHW_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _BAHW_ICONColumn As ModelColumn(Of String, String)
    Protected _BAHW_PKEYColumn As ModelColumn(Of String, String)
    Protected _BAHW_SHOWNOTINTAXColumn As ModelColumn(Of Integer, Integer)
    Protected _BAHW_USERÄN1Column As ModelColumn(Of String, String)
    Protected _BAHW_USERÄN2Column As ModelColumn(Of String, String)
    Protected _BAHW_USERÄN3Column As ModelColumn(Of String, String)
    Protected _BAHW_USERZUColumn As ModelColumn(Of String, String)
    Protected _BAHW_ZEITENDEColumn As ModelColumn(Of Date, Date)
    Protected _BAHW_ZEITSTARTColumn As ModelColumn(Of Date, Date)
    Protected _BAHW_ZIELPUNKTEColumn As ModelColumn(Of String, String)
    Protected _HWID_VALUEColumn As ModelColumn(Of String, String)
    Protected _HWID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _HWID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _HWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _HWID_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' These properties only return their field, so they yield Nothing if read before
    ''' CreateColumns; BAHWRowView reads them on every Get and Set, which makes CreateColumns a
    ''' precondition for using any row view.
    ''' </summary>
    Public ReadOnly Property BAHW_ANLADRSColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _BAHW_ANLADRSColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ANLAKTEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _BAHW_ANLAKTEColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ANZEIGEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _BAHW_ANZEIGEColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _BAHW_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_DATUMÄN1Column As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_DATUMÄN1Column
      End Get
    End Property
    Public ReadOnly Property BAHW_DATUMÄN2Column As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_DATUMÄN2Column
      End Get
    End Property
    Public ReadOnly Property BAHW_DATUMÄN3Column As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_DATUMÄN3Column
      End Get
    End Property
    Public ReadOnly Property BAHW_DATUMZUColumn As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_DATUMZUColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ICONColumn As ModelColumn(Of String, String)
      Get
        Return _BAHW_ICONColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _BAHW_PKEYColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_SHOWNOTINTAXColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _BAHW_SHOWNOTINTAXColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_USERÄN1Column As ModelColumn(Of String, String)
      Get
        Return _BAHW_USERÄN1Column
      End Get
    End Property
    Public ReadOnly Property BAHW_USERÄN2Column As ModelColumn(Of String, String)
      Get
        Return _BAHW_USERÄN2Column
      End Get
    End Property
    Public ReadOnly Property BAHW_USERÄN3Column As ModelColumn(Of String, String)
      Get
        Return _BAHW_USERÄN3Column
      End Get
    End Property
    Public ReadOnly Property BAHW_USERZUColumn As ModelColumn(Of String, String)
      Get
        Return _BAHW_USERZUColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ZEITENDEColumn As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_ZEITENDEColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ZEITSTARTColumn As ModelColumn(Of Date, Date)
      Get
        Return _BAHW_ZEITSTARTColumn
      End Get
    End Property
    Public ReadOnly Property BAHW_ZIELPUNKTEColumn As ModelColumn(Of String, String)
      Get
        Return _BAHW_ZIELPUNKTEColumn
      End Get
    End Property
    ''' <summary>
    ''' HWID_VALUEColumn and HWID_VALUEDBColumn back the row view properties displayed as
    ''' "HWID_DESC" and "HWID", the same pairing BAHWRow uses, where HWID_DESC reads VALUE and HWID
    ''' reads VALUEDB.
    ''' </summary>
    Public ReadOnly Property HWID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _HWID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property HWID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _HWID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property HWID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _HWID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property HWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _HWID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property HWID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _HWID_VALUEQMODEColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps each inner row in a BAHWRowView tied to this view; because of the DirectCast the inner
    ''' row has to be a BAHWTable.BAHWRow, and any other row type throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BAHWRowView(Me, DirectCast(innerRow, BAHWTable.BAHWRow))
    End Function

    ''' <summary>
    ''' Reports BAHWRowView, the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BAHWRowView)
      End Get
    End Property

    ''' <summary>
    ''' Typed base table for BAHW rows. It holds one ModelColumn per field and adds them in a fixed
    ''' order; when built for a document it also creates four child tables and relates its PKEY to
    ''' their REFPKEY columns.
    ''' </summary>
    Public Class BAHWTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column objects are ReadOnly fields, so they can be assigned only in a constructor;
      ''' each constructor creates its own set, and BAHWRow reaches them by casting its container to
      ''' BAHWTable.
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
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly ZEITSTARTColumn As ModelColumn(Of Date)
      Public ReadOnly ZEITENDEColumn As ModelColumn(Of Date)
      Public ReadOnly ZIELPUNKTEColumn As ModelColumn(Of String)
      Public ReadOnly ANZEIGEColumn As ModelColumn(Of Integer)
      Public ReadOnly ANLAKTEColumn As ModelColumn(Of Integer)
      Public ReadOnly ICONColumn As ModelColumn(Of String)
      Public ReadOnly ANLADRSColumn As ModelColumn(Of Integer)
      Public ReadOnly SHOWNOTINTAXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Parameterless constructor used by Clone; it creates and adds the columns but, unlike the
      ''' document constructor, builds no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BAHW")
        ' PKEY is the only column in this table flagged with IsPKey.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ZEITSTARTColumn = New ModelColumn(Of Date)("ZEITSTART", Date.MinValue)
        ZEITENDEColumn = New ModelColumn(Of Date)("ZEITENDE", Date.MinValue)
        ZIELPUNKTEColumn = New ModelColumn(Of String)("ZIELPUNKTE", Nothing)
        ANZEIGEColumn = New ModelColumn(Of Integer)("ANZEIGE", 0)
        ANLAKTEColumn = New ModelColumn(Of Integer)("ANLAKTE", 0)
        ICONColumn = New ModelColumn(Of String)("ICON", Nothing)
        ANLADRSColumn = New ModelColumn(Of Integer)("ANLADRS", 0)
        SHOWNOTINTAXColumn = New ModelColumn(Of Integer)("SHOWNOTINTAX", 0)
        ' AddColumns reads every column field, so all eighteen assignments above have to come
        ' before it.
        AddColumns()
        ' InitClass is the last call in every constructor of the tables in this file, after the
        ' columns and, in the document constructor, the child tables and relations exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Document-bound constructor: the same columns as the parameterless one, then child tables,
      ''' then four relations, then InitClass.
      ''' </summary>
      Sub New(ByVal document As BAHWDocument)
        MyBase.New("BAHW", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ZEITSTARTColumn = New ModelColumn(Of Date)("ZEITSTART", Date.MinValue)
        ZEITENDEColumn = New ModelColumn(Of Date)("ZEITENDE", Date.MinValue)
        ZIELPUNKTEColumn = New ModelColumn(Of String)("ZIELPUNKTE", Nothing)
        ANZEIGEColumn = New ModelColumn(Of Integer)("ANZEIGE", 0)
        ANLAKTEColumn = New ModelColumn(Of Integer)("ANLAKTE", 0)
        ICONColumn = New ModelColumn(Of String)("ICON", Nothing)
        ANLADRSColumn = New ModelColumn(Of Integer)("ANLADRS", 0)
        SHOWNOTINTAXColumn = New ModelColumn(Of Integer)("SHOWNOTINTAX", 0)
        AddColumns()
        ' Child tables are created before the relations because each CreateRelation call looks up
        ' the child's REFPKEY column by table name through MyBase.Column; with the order swapped,
        ' those lookups would run before the children exist.
        CreateChildTables()
        ' Each relation ties this table's PKEY to a child's REFPKEY and passes True as its last
        ' argument. The relation names are BAHW_ plus the child table name, and BAHWRow's child
        ' accessors search the same REFPKEY columns for this row's PKEY.
        CreateRelation("BAHW_BAHWST01", Columns.Column("PKEY"), MyBase.Column("BAHWST01", "REFPKEY"), True)
        CreateRelation("BAHW_HWID", Columns.Column("PKEY"), MyBase.Column("HWID", "REFPKEY"), True)
        CreateRelation("BAHW_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("BAHW_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates the copy through the protected parameterless constructor, so the new instance
      ''' starts with columns only; InitClone receives it and its result is returned.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BAHWTable)
      End Function

      ''' <summary>
      ''' Adds the eighteen columns in declaration order, PKEY first; this column order differs from
      ''' the alphabetical order BAHWView uses in CreateColumns.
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
        Columns.Add(ZEITSTARTColumn)
        Columns.Add(ZEITENDEColumn)
        Columns.Add(ZIELPUNKTEColumn)
        Columns.Add(ANZEIGEColumn)
        Columns.Add(ANLAKTEColumn)
        Columns.Add(ICONColumn)
        Columns.Add(ANLADRSColumn)
        Columns.Add(SHOWNOTINTAXColumn)
      End Sub

      ''' <summary>
      ''' Overridable, so a subclass can supply other child tables. Each child is constructed with
      ''' Me as its parent and the locals are not used afterwards, so any link to this table comes
      ''' from the child constructors. The three sub tables in this file pass the names HWID,
      ''' USERDATAENIDBER and USERDATZUIDBER to their base constructor, the same names the relations
      ''' and the child accessors look up.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' BAHWST01Table comes from BAHWST01View, not from this class; BAHWST01_Row sets PKEY,
        ' REFPKEY and IDX on the rows it creates in that table.
        Dim childBAHWST01 As New BAHWST01View.BAHWST01Table(Me)
        Dim childHWID As New BAHWView.HWIDTable(Me)
        Dim childUSERDATAENIDBER As New BAHWView.USERDATAENIDBERTable(Me)
        Dim childUSERDATZUIDBER As New BAHWView.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Ignores both the relation and the parent row and returns a new BAHWView built by its table
      ''' constructor over this table, not by one of the parent-row constructors.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New BAHWView(Me)
      End Function

      ''' <summary>
      ''' Unlike the three sub tables, which key new rows with RowIdentifier, the base table starts
      ''' every new row with InitialPrimaryKeyValue in its primary key column.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = InitialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Every new BAHWRow passes through InitRow before it is returned, so its primary key is set
      ''' before the row is added anywhere.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BAHWRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BAHWRow)
        End Get
      End Property

      ''' <summary>
      ''' BaseTable here, while the three child tables in this file report SubTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BaseTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for BAHWTable. The scalar properties read and write the table's columns. The
      ''' child properties find rows in child tables whose REFPKEY equals this row's PKEY: HWID_Row,
      ''' USERDATAENIDBER_Row and USERDATZUIDBER_Row create one when none exists, BAHWST01_Row does
      ''' so only when asked, and BAHWST01_Rows never does.
      ''' </summary>
      Public Class BAHWRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As BAHWTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Each accessor casts _container to BAHWTable to reach its column object, so the cast
            ' throws if the container is of another type.
            Return MyBase.Get(DirectCast(_container, BAHWTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' The child accessors below look rows up by the current PKEY, so child rows stay
            ' reachable through them only while their REFPKEY equals it.
            MyBase.Set(DirectCast(_container, BAHWTable).PKEYColumn, value)
          End Set
        End Property
        Public Property DATUMÄN1 As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).DATUMÄN1Column)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).DATUMÄN1Column, value)
          End Set
        End Property
        Public Property USERÄN1 As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).USERÄN1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).USERÄN1Column, value)
          End Set
        End Property
        Public Property DATUMÄN2 As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).DATUMÄN2Column)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).DATUMÄN2Column, value)
          End Set
        End Property
        Public Property USERÄN2 As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).USERÄN2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).USERÄN2Column, value)
          End Set
        End Property
        Public Property DATUMÄN3 As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).DATUMÄN3Column)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).DATUMÄN3Column, value)
          End Set
        End Property
        Public Property USERÄN3 As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).USERÄN3Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).USERÄN3Column, value)
          End Set
        End Property
        Public Property DATUMZU As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).DATUMZUColumn)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).DATUMZUColumn, value)
          End Set
        End Property
        Public Property USERZU As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).USERZUColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).USERZUColumn, value)
          End Set
        End Property
        Public Property BEZEICHNUNG As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property ZEITSTART As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ZEITSTARTColumn)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).ZEITSTARTColumn, value)
          End Set
        End Property
        Public Property ZEITENDE As Date
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ZEITENDEColumn)
          End Get
          Set(ByVal value As Date)
            MyBase.Set(DirectCast(_container, BAHWTable).ZEITENDEColumn, value)
          End Set
        End Property
        Public Property ZIELPUNKTE As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ZIELPUNKTEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).ZIELPUNKTEColumn, value)
          End Set
        End Property
        Public Property ANZEIGE As Integer
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ANZEIGEColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, BAHWTable).ANZEIGEColumn, value)
          End Set
        End Property
        Public Property ANLAKTE As Integer
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ANLAKTEColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, BAHWTable).ANLAKTEColumn, value)
          End Set
        End Property
        Public Property ICON As String
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ICONColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, BAHWTable).ICONColumn, value)
          End Set
        End Property
        Public Property ANLADRS As Integer
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).ANLADRSColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, BAHWTable).ANLADRSColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The only scalar property marked Overloads; the keyword matters only if ModelRow has a
        ''' member with the same name.
        ''' </summary>
        Public Overloads Property SHOWNOTINTAX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, BAHWTable).SHOWNOTINTAXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, BAHWTable).SHOWNOTINTAXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property returning the BAHWST01 child row at position rowIndex among
        ''' rows whose REFPKEY equals this PKEY, in the order the REFPKEY index lists them. With
        ''' ensureRow False and too few rows it returns Nothing; with ensureRow True it appends rows
        ''' until the position exists. Example: two rows exist, rowIndex is 3 and ensureRow is True,
        ''' so rows with IDX 2 and 3 are added and the one with IDX 3 is returned.
        ''' </summary>
        Default Public Overloads ReadOnly Property BAHWST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BAHWST01View.BAHWST01Table.BAHWST01Row
          Get
            ' The child table is found by the name "BAHWST01" and cast to BAHWST01Table; the cast
            ' throws if that name leads to a table of another type.
            Dim cTable As BAHWST01View.BAHWST01Table = DirectCast(GetSafeChildTableProperties("BAHWST01"), BAHWST01View.BAHWST01Table)
            ' Fetches the index on the child's REFPKEY column and takes the rows filed under this
            ' row's PKEY; the loop below reads rowCol.Count again on every pass.
            Dim rowCol As ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            ' Count > rowIndex means the position exists: with three rows, indexes 0 to 2 are
            ' returned directly without touching the table.
            If rowCol.Count > rowIndex Then
              Return DirectCast(rowCol(rowIndex), BAHWST01View.BAHWST01Table.BAHWST01Row)
            Else
              Dim result As BAHWST01View.BAHWST01Table.BAHWST01Row
              ' The loop never changes rowCol itself; it relies on AddRow making each new row,
              ' whose REFPKEY is this PKEY, appear in rowCol, so that rowCol.Count grows by one
              ' per pass.
              While ensureRow AndAlso (rowCol.Count <= rowIndex)
                result = CType(cTable.NewRow, BAHWST01View.BAHWST01Table.BAHWST01Row)
                ' Each new child key is a fresh GUID in the "N" format, 32 hex digits without
                ' hyphens, replacing the key InitRow gave the row.
                result.PKEY = Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                ' IDX is the count before this row is added, so rows created here are numbered on
                ' from the existing ones: with two rows present, new rows get 2, 3 and so on.
                result.IDX = rowCol.Count
                cTable.AddRow(result)
              End While
              ' result is assigned only inside the loop, so with ensureRow False and too few rows
              ' this returns Nothing.
              Return result
            End If
          End Get
        End Property
        ''' <summary>
        ''' Read-only and never creates rows; it returns the same REFPKEY index lookup as
        ''' BAHWST01_Row, typed as BAHWST01Row through AsEnumerable, and yields nothing when no
        ''' child row matches.
        ''' </summary>
        Public ReadOnly Property BAHWST01_Rows As IEnumerable(Of BAHWST01View.BAHWST01Table.BAHWST01Row)
          Get
            Dim cTable As BAHWST01View.BAHWST01Table = DirectCast(GetSafeChildTableProperties("BAHWST01"), BAHWST01View.BAHWST01Table)
            Return cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BAHWST01View.BAHWST01Table.BAHWST01Row)
          End Get
        End Property
        ''' <summary>
        ''' Returns the first HWID child row of this row and creates one when none exists, so merely
        ''' reading this property, or HWID and HWID_DESC, which go through it, adds a row to the
        ''' HWID table. Only position 0 is used; any further HWID rows under the same REFPKEY are
        ''' ignored here.
        ''' </summary>
        Public ReadOnly Property HWID_Row As BAHWView.HWIDTable.HWIDRow
          Get
            Dim cTable As BAHWView.HWIDTable = DirectCast(GetSafeChildTableProperties("HWID"), BAHWView.HWIDTable)
            Dim rowCol As ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            ' Count <> 0 picks an existing row without checking IDX, so rowCol(0) is whichever row
            ' the index lists first.
            If rowCol.Count <> 0 Then
              Return DirectCast(rowCol(0), BAHWView.HWIDTable.HWIDRow)
            Else
              Dim result As BAHWView.HWIDTable.HWIDRow
              ' The new row gets a GUID key and this row's PKEY as REFPKEY but no IDX, so IDX
              ' keeps whatever NewRow left in it.
              result = CType(cTable.NewRow, BAHWView.HWIDTable.HWIDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              ' Later reads find a row only through the REFPKEY index, so whether they return this
              ' row instead of making a second one depends on AddRow filing it there.
              cTable.AddRow(result)
              Return result
            End If
          End Get
        End Property
        ''' <summary>
        ''' HWID reads the child row's VALUEDB, while HWID_DESC reads its VALUE. The setter compares
        ''' with Compare.String and, only when they differ, writes the new value into both VALUEDB
        ''' and VALUE, so right after a change HWID and HWID_DESC return the same string; setting an
        ''' equal value writes nothing.
        ''' </summary>
        Public Property HWID As String
          Get
            Return HWID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates HWID_Row once, so the comparison and both writes use the same child
            ' row; if that row is missing, it is created before the comparison runs.
            With HWID_Row
              If Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the same child row; it can differ from HWID when VALUE or VALUEDB is written
        ''' directly on HWIDRow, since only the HWID setter writes both.
        ''' </summary>
        Public ReadOnly Property HWID_DESC As String
          Get
            Return HWID_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same lookup-or-create steps as HWID_Row, on the USERDATAENIDBER child table; reading it
        ''' adds a child row when none exists.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As BAHWView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim cTable As BAHWView.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), BAHWView.USERDATAENIDBERTable)
            Dim rowCol As ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            If rowCol.Count <> 0 Then
              Return DirectCast(rowCol(0), BAHWView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim result As BAHWView.USERDATAENIDBERTable.USERDATAENIDBERRow
              result = CType(cTable.NewRow, BAHWView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              cTable.AddRow(result)
              Return result
            End If
          End Get
        End Property
        ''' <summary>
        ''' Stored in VALUEDB of the USERDATAENIDBER child row, with VALUE set to the same string on
        ''' change; the ID columns of that row are not touched by this property.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              If Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the USERDATAENIDBER child row, which only the LastModifiedBy setter writes
        ''' together with VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Lookup-or-create on the USERDATZUIDBER child table, following the same steps as
        ''' HWID_Row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As BAHWView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim cTable As BAHWView.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), BAHWView.USERDATZUIDBERTable)
            Dim rowCol As ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
            If rowCol.Count <> 0 Then
              Return DirectCast(rowCol(0), BAHWView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim result As BAHWView.USERDATZUIDBERTable.USERDATZUIDBERRow
              result = CType(cTable.NewRow, BAHWView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              cTable.AddRow(result)
              Return result
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same compare-then-write-both steps as HWID and LastModifiedBy, applied to VALUEDB and
        ''' VALUE of the USERDATZUIDBER child row.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATZUIDBER_Row
              If Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this, like reading Author, creates the USERDATZUIDBER child row if it is
        ''' missing.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Sub table holding HWID data for BAHW rows, linked through REFPKEY; BAHWRow uses only its
    ''' first row per parent. Besides VALUE and VALUEDB, which BAHWRow writes together, it carries
    ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, which in this file are reached only through
    ''' BAHWView's flattened columns.
    ''' </summary>
    Public Class HWIDTable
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
      ''' Parameterless constructor used by Clone; it passes no parent table to the base class.
      ''' </summary>
      Protected Sub New()
        MyBase.New("HWID")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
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
      ''' Constructor called from BAHWTable.CreateChildTables with the parent table; "HWID" here is
      ''' the name BAHWTable's relation and BAHWRow's child lookup use.
      ''' </summary>
      Sub New(ByVal parentTable As BAHWTable)
        MyBase.New("HWID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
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
      ''' Copies through the parameterless constructor, so the clone starts without a parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New HWIDTable)
      End Function

      ''' <summary>
      ''' Adds the eight columns in declaration order: key, parent reference, IDX, then the five
      ''' VALUE columns.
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
      ''' Sub table rows start with RowIdentifier as primary key, unlike BAHWTable, which uses
      ''' InitialPrimaryKeyValue; BAHWRow's child accessors then overwrite PKEY with a GUID for rows
      ''' they create.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' New rows pass through InitRow before being returned, so PKEY is filled as soon as NewRow
      ''' returns.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New HWIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(HWIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for HWIDTable; each property casts _container to HWIDTable to reach its column.
      ''' </summary>
      Public Class HWIDRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As HWIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, HWIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Written together with VALUEDB by BAHWRow.HWID; setting VALUE here does not touch
        ''' VALUEDB, so the two can hold different strings.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            MyBase.Set(DirectCast(_container, HWIDTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The value BAHWRow.HWID returns and compares against before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(DirectCast(_container, HWIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, HWIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Sub table behind BAHWRow.USERDATAENIDBER_Row and LastModifiedBy. Its thirteen columns match
    ''' USERDATZUIDBERTable one for one; BAHWRow uses only PKEY, REFPKEY, VALUE and VALUEDB of it.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' The ID columns mirror the VALUE columns one for one; no code in this file reads or writes
      ''' them.
      ''' </summary>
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
      ''' Parameterless constructor used by Clone; no parent table is passed.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Constructor called from BAHWTable.CreateChildTables; "USERDATAENIDBER" here matches the
      ''' name used by the relation and by USERDATAENIDBER_Row.
      ''' </summary>
      Sub New(ByVal parentTable As BAHWTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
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
      ''' Same keying as HWIDTable: RowIdentifier at creation, replaced with a GUID when
      ''' USERDATAENIDBER_Row creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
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
          Return enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for USERDATAENIDBERTable; BAHWRow.LastModifiedBy writes its VALUEDB and VALUE
      ''' together.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Sub table behind BAHWRow.USERDATZUIDBER_Row and Author, built like USERDATAENIDBERTable but
    ''' under the name USERDATZUIDBER.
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
      ''' Parameterless constructor used by Clone; no parent table is passed.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      ''' Called from BAHWTable.CreateChildTables with the parent table; "USERDATZUIDBER" is the
      ''' name the relation and the child lookup use.
      ''' </summary>
      Sub New(ByVal parentTable As BAHWTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable)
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
      ''' Initial key is RowIdentifier; USERDATZUIDBER_Row overwrites it with a GUID for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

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
          Return enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for USERDATZUIDBERTable; BAHWRow.Author writes its VALUEDB and VALUE together.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class BAHWRowView
      Inherits ModelRowView

      ''' <summary>
      ''' BAHWRowView properties go through the view columns built in CreateColumns rather than the
      ''' table columns, casting _container to BAHWView. DisplayName sets the name reported through
      ''' System.ComponentModel, which for BAHW columns is the source column name without the BAHW_
      ''' prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("ANLADRS")>
      Public Property BAHW_ANLADRS As Integer
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ANLADRSColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ANLADRSColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ANLAKTE")>
      Public Property BAHW_ANLAKTE As Integer
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ANLAKTEColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ANLAKTEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ANZEIGE")>
      Public Property BAHW_ANZEIGE As Integer
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ANZEIGEColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ANZEIGEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property BAHW_BEZEICHNUNG As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_BEZEICHNUNGColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN1")>
      Public Property BAHW_DATUMÄN1 As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_DATUMÄN1Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_DATUMÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN2")>
      Public Property BAHW_DATUMÄN2 As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_DATUMÄN2Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_DATUMÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN3")>
      Public Property BAHW_DATUMÄN3 As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_DATUMÄN3Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_DATUMÄN3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMZU")>
      Public Property BAHW_DATUMZU As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_DATUMZUColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_DATUMZUColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ICON")>
      Public Property BAHW_ICON As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ICONColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ICONColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Reads and writes through the view column that CreateColumns binds to the table's PKEY
      ''' column, the value BAHWRow's child accessors search for.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property BAHW_PKEY As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_PKEYColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_PKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("SHOWNOTINTAX")>
      Public Property BAHW_SHOWNOTINTAX As Integer
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_SHOWNOTINTAXColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_SHOWNOTINTAXColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN1")>
      Public Property BAHW_USERÄN1 As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_USERÄN1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_USERÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN2")>
      Public Property BAHW_USERÄN2 As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_USERÄN2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_USERÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN3")>
      Public Property BAHW_USERÄN3 As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_USERÄN3Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_USERÄN3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERZU")>
      Public Property BAHW_USERZU As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_USERZUColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_USERZUColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ZEITENDE")>
      Public Property BAHW_ZEITENDE As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ZEITENDEColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ZEITENDEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ZEITSTART")>
      Public Property BAHW_ZEITSTART As Date
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ZEITSTARTColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ZEITSTARTColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ZIELPUNKTE")>
      Public Property BAHW_ZIELPUNKTE As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).BAHW_ZIELPUNKTEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).BAHW_ZIELPUNKTEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as "HWID_DESC": this property carries the HWID child row's VALUE, matching
      ''' BAHWRow.HWID_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("HWID_DESC")>
      Public Property HWID_VALUE As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).HWID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).HWID_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as "HWID": carries VALUEDB, matching BAHWRow.HWID. Setting it here calls only
      ''' MyBase.Set on the view column, without the comparison and the copy into VALUE that
      ''' BAHWRow.HWID performs.
      ''' </summary>
      <System.ComponentModel.DisplayName("HWID")>
      Public Property HWID_VALUEDB As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).HWID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).HWID_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The remaining HWID columns keep their full view names as display names.
      ''' </summary>
      <System.ComponentModel.DisplayName("HWID_VALUEFIC")>
      Public Property HWID_VALUEFIC As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).HWID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).HWID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("HWID_VALUEINFOCONDPARAM")>
      Public Property HWID_VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).HWID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).HWID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("HWID_VALUEQMODE")>
      Public Property HWID_VALUEQMODE As String
        Get
          Return MyBase.Get(DirectCast(_container, BAHWView).HWID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(DirectCast(_container, BAHWView).HWID_VALUEQMODEColumn, value)
        End Set
      End Property
    End Class
  End Class
End Namespace
