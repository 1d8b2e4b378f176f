Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections.Generic

Namespace BaseTypes.GS.NERO
  ''' <summary>
  ''' A view over the NEROST01ST01 table that puts each record's own columns next to the columns of
  ''' its CONTENTIDBER child table, so one row view carries both. Every constructor passes the same
  ''' view name, "NEROST01_NEROST01ST01". They differ only in whether rows are limited to a parent
  ''' row through a relation.
  ''' </summary>
  Public Class NEROST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Unfiltered view over the whole table; CreateView uses this when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As NEROST01ST01Table)
      ' Only the table goes to the base constructor, so no parent row or relation limits the rows.
      ' The CONTENTIDBER table whose columns CreateColumns adds is not passed in; it is found
      ' later by name through Tables.
      MyBase.New("NEROST01_NEROST01ST01", mt)
    End Sub

    ''' <summary>
    ''' Limits the view to rows under a NEROST01 row view through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROST01View.NEROST01RowView, ByVal relation As ModelRelation)
      ' parentRow and relation are passed on unchanged. CreateView supplies relation from its own
      ' parentRelation argument, so whatever relation the caller gave reaches the base constructor
      ' as is.
      MyBase.New("NEROST01_NEROST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as above, but the parent is a plain NEROST01 table row instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROST01View.NEROST01Table.NEROST01Row, ByVal relation As ModelRelation)
      ' CreateView picks this overload for a NEROST01Row that is not wrapped in a row view. The
      ' row and row view overloads must stay in step, since CreateView has a branch for each.
      MyBase.New("NEROST01_NEROST01ST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' The parent may also be a row view of this same table type; the relation passed in decides
    ''' which rows belong to it.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROST01ST01RowView, ByVal relation As ModelRelation)
      ' CreateView reaches this overload only after both NEROST01 type tests have failed and
      ' parentRow turns out to be a NEROST01ST01RowView.
      MyBase.New("NEROST01_NEROST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as above, but the parent is a plain NEROST01ST01 table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As NEROST01ST01Table.NEROST01ST01Row, ByVal relation As ModelRelation)
      ' Last of the four parent types CreateView tests. A parent of any other type never reaches a
      ' constructor of this class from there.
      MyBase.New("NEROST01_NEROST01ST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Each view column below wraps one table column. The first group maps NEROST01ST01 columns,
    ''' the second CONTENTIDBER columns. PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY, REFPKEYMAIN
    ''' and IDX are not mapped, so they cannot be read through this view.
    ''' </summary>
    Protected _NEROST01ST01_COLUMNNAMEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' OLDCOLUMNNAME has the same String type as COLUMNNAME, so both view columns take String for
    ''' both type arguments.
    ''' </summary>
    Protected _NEROST01ST01_OLDCOLUMNNAMEColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_COLUMNCHANGETYPEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Integer table columns get Integer for both type arguments. That covers COLUMNDATATYPE here
    ''' and the ISPRIMARYKEY, ISMUL, ISBER, IDXMUL and ERRORMODE columns below.
    ''' </summary>
    Protected _NEROST01ST01_COLUMNDATATYPEColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' COLUMNSIZE and OLDCOLUMNSIZE are the only Decimal columns the view maps, and both take
    ''' Decimal type arguments.
    ''' </summary>
    Protected _NEROST01ST01_COLUMNSIZEColumn As ModelColumn(Of Decimal, Decimal)
    ''' <summary>
    ''' ISPRIMARYKEY is an Integer data column. It is separate from the IsPKey flag that marks PKEY
    ''' as the table key.
    ''' </summary>
    Protected _NEROST01ST01_ISPRIMARYKEYColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_COLUMNDESCColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_SETCOMMANDColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_ISMULColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_CREATEINDEXColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_ISBERColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_IDLENGTHColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_IDFIColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEFIColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_IDXMULDELColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_IDLISTVALUESColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_VALUELISTVALUESColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' This field and _CONTENTIDBER_IDQMODEColumn below wrap two different table columns that both
    ''' bear the name IDQMODE.
    ''' </summary>
    Protected _NEROST01ST01_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Like IDQMODE, VALUEINFOCONDPARAM exists in both tables. This field wraps the NEROST01ST01
    ''' column, and _CONTENTIDBER_VALUEINFOCONDPARAMColumn wraps the child's.
    ''' </summary>
    Protected _NEROST01ST01_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEINDFICOLColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn As ModelColumn(Of String, String)
    Protected _NEROST01ST01_INTERNALRELATIONColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' IDXMUL and IDXMULDEL are both mapped Integer columns. Neither is the IDX column, which the
    ''' view leaves out.
    ''' </summary>
    Protected _NEROST01ST01_IDXMULColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' OLDCOLUMNDATATYPE has the Integer type of COLUMNDATATYPE, and OLDCOLUMNSIZE has the Decimal
    ''' type of COLUMNSIZE, so each old value is held in the same type as its current one.
    ''' </summary>
    Protected _NEROST01ST01_OLDCOLUMNDATATYPEColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_OLDCOLUMNSIZEColumn As ModelColumn(Of Decimal, Decimal)
    Protected _NEROST01ST01_ERRORMODEIFEMPTYColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_ERRORMODEIFNOTEMPTYColumn As ModelColumn(Of Integer, Integer)
    Protected _NEROST01ST01_ISUNIQUEColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Last of the 33 NEROST01ST01 columns the view maps, out of the 39 the table declares.
    ''' </summary>
    Protected _NEROST01ST01_OLDSETCOMMANDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' All ten CONTENTIDBER view columns are String. The child's PKEY, REFPKEY and IDX, which the
    ''' row accessors set, have no view column here.
    ''' </summary>
    Protected _CONTENTIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' IDDB is the column the id-based accessors of NEROST01ST01Row filter on and the one CONTENTId
    ''' reads and writes, so this view column shows that same value.
    ''' </summary>
    Protected _CONTENTIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _CONTENTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEDB is the column the CONTENTEl properties read and write on child rows.
    ''' </summary>
    Protected _CONTENTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view columns in a fixed order. Both tables are looked up by name in Tables. If
    ''' either lookup gives Nothing, the first column access that uses it below throws.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The local is typed, so each ...Column member used below is a field of NEROST01ST01Table
      ' checked at compile time. Only the lookup by the name "NEROST01ST01" happens at run time.
      Dim NEROST01ST01Table As NEROST01ST01Table = Me.Tables("NEROST01ST01")
      ' This name must match the child table that CreateChildTables creates; the relation and the
      ' row accessors use the same name. A table made through Clone gets no such child from this
      ' code.
      Dim CONTENTIDBERTable As CONTENTIDBERView.CONTENTIDBERTable = Me.Tables("CONTENTIDBER")

      ' View column names carry the table name as a prefix, so "NEROST01ST01_COLUMNNAME" stands
      ' for COLUMNNAME. Names such as IDQMODE and VALUEINFOCONDPARAM exist in both tables, and the
      ' prefix keeps them apart.
      _NEROST01ST01_COLUMNNAMEColumn = New ModelColumn(Of String, String)("NEROST01ST01_COLUMNNAME", NEROST01ST01Table.COLUMNNAMEColumn)
      ' Each Add appends, so the order of these pairs is the order of the view's columns. The row
      ' view properties do not depend on that order, since they reach columns through the fields.
      Columns.Add(_NEROST01ST01_COLUMNNAMEColumn)

      _NEROST01ST01_OLDCOLUMNNAMEColumn = New ModelColumn(Of String, String)("NEROST01ST01_OLDCOLUMNNAME", NEROST01ST01Table.OLDCOLUMNNAMEColumn)
      ' Each field is assigned just before its Add. If a later step throws, the columns already
      ' made stay assigned and added, and the rest stay Nothing.
      Columns.Add(_NEROST01ST01_OLDCOLUMNNAMEColumn)

      _NEROST01ST01_COLUMNCHANGETYPEColumn = New ModelColumn(Of String, String)("NEROST01ST01_COLUMNCHANGETYPE", NEROST01ST01Table.COLUMNCHANGETYPEColumn)
      Columns.Add(_NEROST01ST01_COLUMNCHANGETYPEColumn)

      _NEROST01ST01_COLUMNDATATYPEColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_COLUMNDATATYPE", NEROST01ST01Table.COLUMNDATATYPEColumn)
      ' The type arguments follow the wrapped column. COLUMNDATATYPE is declared ModelColumn(Of
      ' Integer) in NEROST01ST01Table, so both arguments are Integer here.
      Columns.Add(_NEROST01ST01_COLUMNDATATYPEColumn)

      _NEROST01ST01_COLUMNSIZEColumn = New ModelColumn(Of Decimal, Decimal)("NEROST01ST01_COLUMNSIZE", NEROST01ST01Table.COLUMNSIZEColumn)
      ' Decimal matches the table's COLUMNSIZE, and the row view reads this column with Get(Of
      ' Decimal). The three types must agree.
      Columns.Add(_NEROST01ST01_COLUMNSIZEColumn)

      _NEROST01ST01_ISPRIMARYKEYColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ISPRIMARYKEY", NEROST01ST01Table.ISPRIMARYKEYColumn)
      ' ISPRIMARYKEY is wrapped like any other Integer column. The table key itself is PKEY, which
      ' this view does not map.
      Columns.Add(_NEROST01ST01_ISPRIMARYKEYColumn)

      _NEROST01ST01_COLUMNDESCColumn = New ModelColumn(Of String, String)("NEROST01ST01_COLUMNDESC", NEROST01ST01Table.COLUMNDESCColumn)
      Columns.Add(_NEROST01ST01_COLUMNDESCColumn)

      _NEROST01ST01_SETCOMMANDColumn = New ModelColumn(Of String, String)("NEROST01ST01_SETCOMMAND", NEROST01ST01Table.SETCOMMANDColumn)
      ' SETCOMMAND and OLDSETCOMMAND are both mapped, as are COLUMNNAME and OLDCOLUMNNAME, so both
      ' columns of each pair appear in a view row.
      Columns.Add(_NEROST01ST01_SETCOMMANDColumn)

      ' ISMUL, CREATEINDEX and ISBER follow SETCOMMAND here in the same order as in the table's
      ' AddColumns.
      _NEROST01ST01_ISMULColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ISMUL", NEROST01ST01Table.ISMULColumn)
      Columns.Add(_NEROST01ST01_ISMULColumn)

      _NEROST01ST01_CREATEINDEXColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_CREATEINDEX", NEROST01ST01Table.CREATEINDEXColumn)
      Columns.Add(_NEROST01ST01_CREATEINDEXColumn)

      _NEROST01ST01_ISBERColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ISBER", NEROST01ST01Table.ISBERColumn)
      Columns.Add(_NEROST01ST01_ISBERColumn)

      _NEROST01ST01_IDLENGTHColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_IDLENGTH", NEROST01ST01Table.IDLENGTHColumn)
      Columns.Add(_NEROST01ST01_IDLENGTHColumn)

      _NEROST01ST01_IDFIColumn = New ModelColumn(Of String, String)("NEROST01ST01_IDFI", NEROST01ST01Table.IDFIColumn)
      Columns.Add(_NEROST01ST01_IDFIColumn)

      _NEROST01ST01_VALUEFIColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEFI", NEROST01ST01Table.VALUEFIColumn)
      Columns.Add(_NEROST01ST01_VALUEFIColumn)

      _NEROST01ST01_IDXMULDELColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_IDXMULDEL", NEROST01ST01Table.IDXMULDELColumn)
      ' IDXMULDEL is added well before IDXMUL. The order follows AddColumns of the table, not the
      ' names.
      Columns.Add(_NEROST01ST01_IDXMULDELColumn)

      _NEROST01ST01_IDLISTVALUESColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_IDLISTVALUES", NEROST01ST01Table.IDLISTVALUESColumn)
      Columns.Add(_NEROST01ST01_IDLISTVALUESColumn)

      _NEROST01ST01_VALUELISTVALUESColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_VALUELISTVALUES", NEROST01ST01Table.VALUELISTVALUESColumn)
      Columns.Add(_NEROST01ST01_VALUELISTVALUESColumn)

      _NEROST01ST01_IDQMODEColumn = New ModelColumn(Of String, String)("NEROST01ST01_IDQMODE", NEROST01ST01Table.IDQMODEColumn)
      Columns.Add(_NEROST01ST01_IDQMODEColumn)

      _NEROST01ST01_VALUEQMODEColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEQMODE", NEROST01ST01Table.VALUEQMODEColumn)
      Columns.Add(_NEROST01ST01_VALUEQMODEColumn)

      _NEROST01ST01_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NEROST01ST01_IDINFOCONDPARAM", NEROST01ST01Table.IDINFOCONDPARAMColumn)
      Columns.Add(_NEROST01ST01_IDINFOCONDPARAMColumn)

      _NEROST01ST01_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEINFOCONDPARAM", NEROST01ST01Table.VALUEINFOCONDPARAMColumn)
      Columns.Add(_NEROST01ST01_VALUEINFOCONDPARAMColumn)

      _NEROST01ST01_VALUEINDFICOLColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEINDFICOL", NEROST01ST01Table.VALUEINDFICOLColumn)
      Columns.Add(_NEROST01ST01_VALUEINDFICOLColumn)

      _NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEINDFICNTXCOLFUNC", NEROST01ST01Table.VALUEINDFICNTXCOLFUNCColumn)
      Columns.Add(_NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn)

      _NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEINDFIQMODECOLFUNC", NEROST01ST01Table.VALUEINDFIQMODECOLFUNCColumn)
      Columns.Add(_NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn)

      _NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn = New ModelColumn(Of String, String)("NEROST01ST01_VALUEINDFIICPARAMCOLFUNC", NEROST01ST01Table.VALUEINDFIICPARAMCOLFUNCColumn)
      Columns.Add(_NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn)

      _NEROST01ST01_INTERNALRELATIONColumn = New ModelColumn(Of String, String)("NEROST01ST01_INTERNALRELATION", NEROST01ST01Table.INTERNALRELATIONColumn)
      ' INTERNALRELATION is wrapped as a plain String column. Nothing in this class reads it when
      ' the relation to CONTENTIDBER is built.
      Columns.Add(_NEROST01ST01_INTERNALRELATIONColumn)

      _NEROST01ST01_IDXMULColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_IDXMUL", NEROST01ST01Table.IDXMULColumn)
      Columns.Add(_NEROST01ST01_IDXMULColumn)

      _NEROST01ST01_OLDCOLUMNDATATYPEColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_OLDCOLUMNDATATYPE", NEROST01ST01Table.OLDCOLUMNDATATYPEColumn)
      Columns.Add(_NEROST01ST01_OLDCOLUMNDATATYPEColumn)

      _NEROST01ST01_OLDCOLUMNSIZEColumn = New ModelColumn(Of Decimal, Decimal)("NEROST01ST01_OLDCOLUMNSIZE", NEROST01ST01Table.OLDCOLUMNSIZEColumn)
      Columns.Add(_NEROST01ST01_OLDCOLUMNSIZEColumn)

      _NEROST01ST01_ERRORMODEIFEMPTYColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ERRORMODEIFEMPTY", NEROST01ST01Table.ERRORMODEIFEMPTYColumn)
      Columns.Add(_NEROST01ST01_ERRORMODEIFEMPTYColumn)

      _NEROST01ST01_ERRORMODEIFNOTEMPTYColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ERRORMODEIFNOTEMPTY", NEROST01ST01Table.ERRORMODEIFNOTEMPTYColumn)
      Columns.Add(_NEROST01ST01_ERRORMODEIFNOTEMPTYColumn)

      _NEROST01ST01_ISUNIQUEColumn = New ModelColumn(Of Integer, Integer)("NEROST01ST01_ISUNIQUE", NEROST01ST01Table.ISUNIQUEColumn)
      Columns.Add(_NEROST01ST01_ISUNIQUEColumn)

      _NEROST01ST01_OLDSETCOMMANDColumn = New ModelColumn(Of String, String)("NEROST01ST01_OLDSETCOMMAND", NEROST01ST01Table.OLDSETCOMMANDColumn)
      ' OLDSETCOMMAND is the last column both here and in the table's AddColumns. The mapped
      ' columns therefore keep the table's order, with the six unmapped ones dropped.
      Columns.Add(_NEROST01ST01_OLDSETCOMMANDColumn)

      ' From here on the columns come from the CONTENTIDBER child table, not from NEROST01ST01.
      _CONTENTIDBER_IDColumn = New ModelColumn(Of String, String)("CONTENTIDBER_ID", CONTENTIDBERTable.IDColumn)
      ' The child's columns follow all 33 NEROST01ST01 columns, so in column order every
      ' CONTENTIDBER field comes after the parent's fields.
      Columns.Add(_CONTENTIDBER_IDColumn)

      _CONTENTIDBER_IDFICColumn = New ModelColumn(Of String, String)("CONTENTIDBER_IDFIC", CONTENTIDBERTable.IDFICColumn)
      Columns.Add(_CONTENTIDBER_IDFICColumn)

      _CONTENTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CONTENTIDBER_IDQMODE", CONTENTIDBERTable.IDQMODEColumn)
      ' Wraps the child's IDQMODE. Its row view property shows the prefixed DisplayName, while the
      ' NEROST01ST01 one shows plain IDQMODE.
      Columns.Add(_CONTENTIDBER_IDQMODEColumn)

      _CONTENTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTENTIDBER_IDINFOCONDPARAM", CONTENTIDBERTable.IDINFOCONDPARAMColumn)
      Columns.Add(_CONTENTIDBER_IDINFOCONDPARAMColumn)

      _CONTENTIDBER_IDDBColumn = New ModelColumn(Of String, String)("CONTENTIDBER_IDDB", CONTENTIDBERTable.IDDBColumn)
      ' IDDB is also the second key of the two-column index that the id-based accessors of
      ' NEROST01ST01Row query together with REFPKEY.
      Columns.Add(_CONTENTIDBER_IDDBColumn)

      _CONTENTIDBER_VALUEColumn = New ModelColumn(Of String, String)("CONTENTIDBER_VALUE", CONTENTIDBERTable.VALUEColumn)
      ' The view column is named CONTENTIDBER_VALUE, but the row view property that uses it shows
      ' the DisplayName CONTENTIDBER_DESC. Lookups by view column name and by display name need
      ' different strings.
      Columns.Add(_CONTENTIDBER_VALUEColumn)

      _CONTENTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CONTENTIDBER_VALUEFIC", CONTENTIDBERTable.VALUEFICColumn)
      Columns.Add(_CONTENTIDBER_VALUEFICColumn)

      _CONTENTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTENTIDBER_VALUEQMODE", CONTENTIDBERTable.VALUEQMODEColumn)
      Columns.Add(_CONTENTIDBER_VALUEQMODEColumn)

      _CONTENTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTENTIDBER_VALUEINFOCONDPARAM", CONTENTIDBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_CONTENTIDBER_VALUEINFOCONDPARAMColumn)

      _CONTENTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CONTENTIDBER_VALUEDB", CONTENTIDBERTable.VALUEDBColumn)
      ' This is the 43rd column the method adds: 33 from NEROST01ST01 and 10 from CONTENTIDBER.
      Columns.Add(_CONTENTIDBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These properties only return the fields set in CreateColumns; each is Nothing until
    ''' CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property NEROST01ST01_COLUMNNAMEColumn As ModelColumn(Of String, String)
      Get
        ' NEROST01ST01RowView.NEROST01ST01_COLUMNNAME casts its container to this view and reads
        ' and writes through the column returned here.
        Return _NEROST01ST01_COLUMNNAMEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_OLDCOLUMNNAMEColumn As ModelColumn(Of String, String)
      Get
        ' Read-only, so callers get the column object but cannot replace it. Only CreateColumns
        ' assigns the field.
        Return _NEROST01ST01_OLDCOLUMNNAMEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_COLUMNCHANGETYPEColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_COLUMNCHANGETYPEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_COLUMNDATATYPEColumn As ModelColumn(Of Integer, Integer)
      Get
        ' Before CreateColumns has run, a row view read of COLUMNDATATYPE would pass Nothing to
        ' Get(Of Integer).
        Return _NEROST01ST01_COLUMNDATATYPEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_COLUMNSIZEColumn As ModelColumn(Of Decimal, Decimal)
      Get
        ' The Decimal type arguments here match the Get(Of Decimal) and Set(Of Decimal) calls in
        ' the row view's NEROST01ST01_COLUMNSIZE.
        Return _NEROST01ST01_COLUMNSIZEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ISPRIMARYKEYColumn As ModelColumn(Of Integer, Integer)
      Get
        ' Returns the wrapper of the ISPRIMARYKEY data column, not of the key column PKEY.
        Return _NEROST01ST01_ISPRIMARYKEYColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_COLUMNDESCColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_COLUMNDESCColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_SETCOMMANDColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_SETCOMMANDColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ISMULColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_ISMULColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_CREATEINDEXColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_CREATEINDEXColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ISBERColumn As ModelColumn(Of Integer, Integer)
      Get
        ' Backs NEROST01ST01_ISBER in the row view, which reads and writes it as Integer.
        Return _NEROST01ST01_ISBERColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDLENGTHColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_IDLENGTHColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDFIColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_IDFIColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEFIColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEFIColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDXMULDELColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_IDXMULDELColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDLISTVALUESColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_IDLISTVALUESColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUELISTVALUESColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_VALUELISTVALUESColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        ' Two properties expose an IDQMODE column: this one for NEROST01ST01, and
        ' CONTENTIDBER_IDQMODEColumn for the child table.
        Return _NEROST01ST01_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEINDFICOLColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEINDFICOLColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn As ModelColumn(Of String, String)
      Get
        Return _NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_INTERNALRELATIONColumn As ModelColumn(Of String, String)
      Get
        ' Backs the row view property NEROST01ST01_INTERNALRELATION. The column holds plain data
        ' here.
        Return _NEROST01ST01_INTERNALRELATIONColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_IDXMULColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_IDXMULColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_OLDCOLUMNDATATYPEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_OLDCOLUMNDATATYPEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_OLDCOLUMNSIZEColumn As ModelColumn(Of Decimal, Decimal)
      Get
        ' Paired with NEROST01ST01_COLUMNSIZEColumn; both return Decimal wrappers.
        Return _NEROST01ST01_OLDCOLUMNSIZEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ERRORMODEIFEMPTYColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_ERRORMODEIFEMPTYColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ERRORMODEIFNOTEMPTYColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_ERRORMODEIFNOTEMPTYColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_ISUNIQUEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _NEROST01ST01_ISUNIQUEColumn
      End Get
    End Property

    Public ReadOnly Property NEROST01ST01_OLDSETCOMMANDColumn As ModelColumn(Of String, String)
      Get
        ' Last of the NEROST01ST01 accessors. The ones after it return wrappers of CONTENTIDBER
        ' columns.
        Return _NEROST01ST01_OLDSETCOMMANDColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        ' From here on each accessor returns a column that wraps a CONTENTIDBER table column, not
        ' a NEROST01ST01 one.
        Return _CONTENTIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        ' Backs CONTENTIDBER_IDDB in the row view. IDDB is the column the id-based child accessors
        ' filter on.
        Return _CONTENTIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' Backs the row view property whose DisplayName is CONTENTIDBER_DESC.
        Return _CONTENTIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CONTENTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CONTENTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' Backs the row view property shown as CONTENTIDBER, which uses the last view column.
        Return _CONTENTIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Besides the handler the base class adds, the view also registers for the CONTENTIDBER table,
    ''' whose columns it shows.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      ' The base call runs first and handles loadable. The second registration does not use
      ' loadable at all.
      MyBase.AddLoadedHandler(loadable)
      ' Registers this view with the table found under "CONTENTIDBER" in Tables, the same lookup
      ' CreateColumns uses, so the child table is covered as well as the base class's own
      ' registration.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables("CONTENTIDBER"))
    End Sub
    ''' <summary>
    ''' The inner row must be a NEROST01ST01Row; DirectCast throws InvalidCastException for any
    ''' other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Me is passed as the view of the new row view. Its properties cast _container to
      ' NEROST01ST01View and expect this view there.
      Return New NEROST01ST01RowView(Me, DirectCast(innerRow, NEROST01ST01Table.NEROST01ST01Row))
    End Function
    ''' <summary>
    ''' Matches the type NewRow creates; keep the two in step.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(NEROST01ST01RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table of column change records. Each row describes one database column and can own any
    ''' number of CONTENTIDBER rows whose REFPKEY holds its PKEY.
    ''' </summary>
    Public Class NEROST01ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged as key. Its value is what CONTENTIDBER rows carry in
      ''' REFPKEY to belong to a row of this table.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      ''' <summary>
      ''' This table's REFPKEY is plain data here. The relation and the child accessors use
      ''' CONTENTIDBER's REFPKEY column instead.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is Integer. Unlike the IDX of child rows, nothing in this class assigns it for rows of
      ''' this table.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly COLUMNNAMEColumn As ModelColumn(Of String)
      Public ReadOnly OLDCOLUMNNAMEColumn As ModelColumn(Of String)
      Public ReadOnly COLUMNCHANGETYPEColumn As ModelColumn(Of String)
      Public ReadOnly COLUMNDATATYPEColumn As ModelColumn(Of Integer)
      Public ReadOnly COLUMNSIZEColumn As ModelColumn(Of Decimal)
      Public ReadOnly ISPRIMARYKEYColumn As ModelColumn(Of Integer)
      Public ReadOnly COLUMNDESCColumn As ModelColumn(Of String)
      Public ReadOnly SETCOMMANDColumn As ModelColumn(Of String)
      Public ReadOnly ISMULColumn As ModelColumn(Of Integer)
      Public ReadOnly CREATEINDEXColumn As ModelColumn(Of Integer)
      Public ReadOnly ISBERColumn As ModelColumn(Of Integer)
      Public ReadOnly IDLENGTHColumn As ModelColumn(Of Integer)
      Public ReadOnly IDFIColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFIColumn As ModelColumn(Of String)
      Public ReadOnly IDXMULDELColumn As ModelColumn(Of Integer)
      Public ReadOnly IDLISTVALUESColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUELISTVALUESColumn As ModelColumn(Of Integer)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINDFICOLColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINDFICNTXCOLFUNCColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINDFIQMODECOLFUNCColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINDFIICPARAMCOLFUNCColumn As ModelColumn(Of String)
      Public ReadOnly INTERNALRELATIONColumn As ModelColumn(Of String)
      Public ReadOnly IDXMULColumn As ModelColumn(Of Integer)
      Public ReadOnly OLDCOLUMNDATATYPEColumn As ModelColumn(Of Integer)
      Public ReadOnly OLDCOLUMNSIZEColumn As ModelColumn(Of Decimal)
      Public ReadOnly ERRORMODEIFEMPTYColumn As ModelColumn(Of Integer)
      Public ReadOnly ERRORMODEIFNOTEMPTYColumn As ModelColumn(Of Integer)
      Public ReadOnly ISUNIQUEColumn As ModelColumn(Of Integer)
      ''' <summary>
      ''' All fields are ReadOnly, so only the constructors can assign them. Each constructor
      ''' assigns all 39 before it calls AddColumns.
      ''' </summary>
      Public ReadOnly OLDSETCOMMANDColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Clone uses this constructor. Unlike the public one, it calls neither CreateChildTables nor
      ''' CreateRelation, so a table built this way gets no CONTENTIDBER child table and no relation
      ''' from this code.
      ''' </summary>
      Protected Sub New()
        ' Passes only the table name. Unlike the public constructor, it has no parent table to
        ' hand to the base class.
        MyBase.New("NEROST01ST01")
        ' AddColumns reads these fields, so every one must be assigned before it runs. PKEY is the
        ' only column marked as key.
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' The flag is set on the column object before AddColumns adds it, so PKEY enters Columns
        ' already marked as key.
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        ' IDX is the only Integer column among the first six; the other five are String.
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        COLUMNNAMEColumn = New ModelColumn(Of String)("COLUMNNAME")
        OLDCOLUMNNAMEColumn = New ModelColumn(Of String)("OLDCOLUMNNAME")
        COLUMNCHANGETYPEColumn = New ModelColumn(Of String)("COLUMNCHANGETYPE")
        COLUMNDATATYPEColumn = New ModelColumn(Of Integer)("COLUMNDATATYPE")
        COLUMNSIZEColumn = New ModelColumn(Of Decimal)("COLUMNSIZE")
        ISPRIMARYKEYColumn = New ModelColumn(Of Integer)("ISPRIMARYKEY")
        COLUMNDESCColumn = New ModelColumn(Of String)("COLUMNDESC")
        SETCOMMANDColumn = New ModelColumn(Of String)("SETCOMMAND")
        ISMULColumn = New ModelColumn(Of Integer)("ISMUL")
        CREATEINDEXColumn = New ModelColumn(Of Integer)("CREATEINDEX")
        ISBERColumn = New ModelColumn(Of Integer)("ISBER")
        IDLENGTHColumn = New ModelColumn(Of Integer)("IDLENGTH")
        IDFIColumn = New ModelColumn(Of String)("IDFI")
        VALUEFIColumn = New ModelColumn(Of String)("VALUEFI")
        IDXMULDELColumn = New ModelColumn(Of Integer)("IDXMULDEL")
        IDLISTVALUESColumn = New ModelColumn(Of Integer)("IDLISTVALUES")
        VALUELISTVALUESColumn = New ModelColumn(Of Integer)("VALUELISTVALUES")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEINDFICOLColumn = New ModelColumn(Of String)("VALUEINDFICOL")
        VALUEINDFICNTXCOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFICNTXCOLFUNC")
        VALUEINDFIQMODECOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFIQMODECOLFUNC")
        VALUEINDFIICPARAMCOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFIICPARAMCOLFUNC")
        INTERNALRELATIONColumn = New ModelColumn(Of String)("INTERNALRELATION")
        IDXMULColumn = New ModelColumn(Of Integer)("IDXMUL")
        OLDCOLUMNDATATYPEColumn = New ModelColumn(Of Integer)("OLDCOLUMNDATATYPE")
        OLDCOLUMNSIZEColumn = New ModelColumn(Of Decimal)("OLDCOLUMNSIZE")
        ERRORMODEIFEMPTYColumn = New ModelColumn(Of Integer)("ERRORMODEIFEMPTY")
        ERRORMODEIFNOTEMPTYColumn = New ModelColumn(Of Integer)("ERRORMODEIFNOTEMPTY")
        ISUNIQUEColumn = New ModelColumn(Of Integer)("ISUNIQUE")
        OLDSETCOMMANDColumn = New ModelColumn(Of String)("OLDSETCOMMAND")
        ' Columns are added before InitClass, which runs last in both constructors.
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Only this constructor sets up the CONTENTIDBER child table and the relation to it.
      ''' </summary>
      Public Sub New(ByVal parentTable As NEROST01View.NEROST01Table)
        ' The parent table is handed to the base constructor. This class keeps no reference of its
        ' own to it.
        MyBase.New("NEROST01ST01", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' The assignments from here on repeat those of the protected constructor one for one, so
        ' both paths build the same 39 columns with the same names and types.
        PKEYColumn.IsPKey = True
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        ' A column added to only one of the two constructors would leave its ReadOnly field
        ' Nothing in the other, and AddColumns would then pass Nothing to Columns.Add.
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        COLUMNNAMEColumn = New ModelColumn(Of String)("COLUMNNAME")
        OLDCOLUMNNAMEColumn = New ModelColumn(Of String)("OLDCOLUMNNAME")
        COLUMNCHANGETYPEColumn = New ModelColumn(Of String)("COLUMNCHANGETYPE")
        COLUMNDATATYPEColumn = New ModelColumn(Of Integer)("COLUMNDATATYPE")
        COLUMNSIZEColumn = New ModelColumn(Of Decimal)("COLUMNSIZE")
        ISPRIMARYKEYColumn = New ModelColumn(Of Integer)("ISPRIMARYKEY")
        COLUMNDESCColumn = New ModelColumn(Of String)("COLUMNDESC")
        SETCOMMANDColumn = New ModelColumn(Of String)("SETCOMMAND")
        ISMULColumn = New ModelColumn(Of Integer)("ISMUL")
        CREATEINDEXColumn = New ModelColumn(Of Integer)("CREATEINDEX")
        ISBERColumn = New ModelColumn(Of Integer)("ISBER")
        IDLENGTHColumn = New ModelColumn(Of Integer)("IDLENGTH")
        IDFIColumn = New ModelColumn(Of String)("IDFI")
        VALUEFIColumn = New ModelColumn(Of String)("VALUEFI")
        IDXMULDELColumn = New ModelColumn(Of Integer)("IDXMULDEL")
        IDLISTVALUESColumn = New ModelColumn(Of Integer)("IDLISTVALUES")
        VALUELISTVALUESColumn = New ModelColumn(Of Integer)("VALUELISTVALUES")
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEINDFICOLColumn = New ModelColumn(Of String)("VALUEINDFICOL")
        VALUEINDFICNTXCOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFICNTXCOLFUNC")
        VALUEINDFIQMODECOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFIQMODECOLFUNC")
        VALUEINDFIICPARAMCOLFUNCColumn = New ModelColumn(Of String)("VALUEINDFIICPARAMCOLFUNC")
        INTERNALRELATIONColumn = New ModelColumn(Of String)("INTERNALRELATION")
        IDXMULColumn = New ModelColumn(Of Integer)("IDXMUL")
        OLDCOLUMNDATATYPEColumn = New ModelColumn(Of Integer)("OLDCOLUMNDATATYPE")
        OLDCOLUMNSIZEColumn = New ModelColumn(Of Decimal)("OLDCOLUMNSIZE")
        ERRORMODEIFEMPTYColumn = New ModelColumn(Of Integer)("ERRORMODEIFEMPTY")
        ERRORMODEIFNOTEMPTYColumn = New ModelColumn(Of Integer)("ERRORMODEIFNOTEMPTY")
        ISUNIQUEColumn = New ModelColumn(Of Integer)("ISUNIQUE")
        OLDSETCOMMANDColumn = New ModelColumn(Of String)("OLDSETCOMMAND")
        ' Order matters here. The columns must be in the table before the relation refers to PKEY,
        ' and the child table must exist before Me("CONTENTIDBER", "REFPKEY") looks up its column.
        ' InitClass runs last, after the relation is made.
        AddColumns()
        ' CreateChildTables is Overridable. An override must still leave a child reachable as
        ' "CONTENTIDBER" with a REFPKEY column, or the next call has no child column to link.
        CreateChildTables()
        ' Links this table's PKEY to CONTENTIDBER.REFPKEY. The child accessors in NEROST01ST01Row
        ' filter child rows on the same pair of columns.
        CreateRelation("NEROST01ST01_CONTENTIDBER", Columns.Column("PKEY"), Me("CONTENTIDBER", "REFPKEY"), True)
        InitClass()
      End Sub
      ''' <summary>
      ''' The copy is built through the protected constructor, so CreateChildTables and
      ''' CreateRelation do not run for it here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a table that already has all 39 columns. What it copies into that
        ' table is left to the base class.
        Return InitClone(New NEROST01ST01Table())
      End Function
      ''' <summary>
      ''' The order here fixes the column order of the table. The public and the protected
      ''' constructor both call this, so both get the same columns.
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY is added first and so is column 0. The relation finds it by name through
        ' Columns.Column("PKEY"), not by position.
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        ' REFPKEY and REFPKEYMAIN come right after USERDATZUIDBER and USERDATAENIDBER. Moving them
        ' changes the column order but no lookup in this class, since every lookup goes by name or
        ' by field.
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        ' From COLUMNNAME on, this order matches the order in which the view's CreateColumns adds
        ' its wrappers.
        Columns.Add(COLUMNNAMEColumn)
        Columns.Add(OLDCOLUMNNAMEColumn)
        Columns.Add(COLUMNCHANGETYPEColumn)
        Columns.Add(COLUMNDATATYPEColumn)
        Columns.Add(COLUMNSIZEColumn)
        Columns.Add(ISPRIMARYKEYColumn)
        Columns.Add(COLUMNDESCColumn)
        Columns.Add(SETCOMMANDColumn)
        Columns.Add(ISMULColumn)
        Columns.Add(CREATEINDEXColumn)
        Columns.Add(ISBERColumn)
        Columns.Add(IDLENGTHColumn)
        Columns.Add(IDFIColumn)
        Columns.Add(VALUEFIColumn)
        Columns.Add(IDXMULDELColumn)
        Columns.Add(IDLISTVALUESColumn)
        Columns.Add(VALUELISTVALUESColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEINDFICOLColumn)
        Columns.Add(VALUEINDFICNTXCOLFUNCColumn)
        Columns.Add(VALUEINDFIQMODECOLFUNCColumn)
        Columns.Add(VALUEINDFIICPARAMCOLFUNCColumn)
        Columns.Add(INTERNALRELATIONColumn)
        Columns.Add(IDXMULColumn)
        Columns.Add(OLDCOLUMNDATATYPEColumn)
        Columns.Add(OLDCOLUMNSIZEColumn)
        Columns.Add(ERRORMODEIFEMPTYColumn)
        Columns.Add(ERRORMODEIFNOTEMPTYColumn)
        Columns.Add(ISUNIQUEColumn)
        ' OLDSETCOMMAND comes last, which makes 39 columns in all.
        Columns.Add(OLDSETCOMMANDColumn)
      End Sub
      ''' <summary>
      ''' The new table is not kept in a field. Later code reaches it only by the name
      ''' "CONTENTIDBER", through Me(...) and GetSafeChildTableProperties, so that name must not
      ''' change on one side alone.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Me is handed to the child's constructor, and that is the only link made here between the
        ' two tables. The local is not used after this line.
        Dim CONTENTIDBER As New CONTENTIDBERView.CONTENTIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor that matches the runtime type of parentRow. Nothing gives an
      ''' unfiltered view of the whole table. A parent of any type not listed goes to the base
      ''' class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A Nothing parentRow ignores parentRelation, even when one is given, and yields the
        ' unfiltered view.
        If parentRow Is Nothing Then
          Return New NEROST01ST01View(Me)
        ElseIf TypeOf parentRow Is NEROST01View.NEROST01RowView Then
          ' Reached when parentRow is a NEROST01RowView. The cast cannot fail because the TypeOf
          ' test just passed, and it binds the matching constructor overload at compile time.
          Return New NEROST01ST01View(DirectCast(parentRow, NEROST01View.NEROST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is NEROST01View.NEROST01Table.NEROST01Row Then
          ' For a NEROST01Row passed directly, not wrapped in a row view. parentRelation is
          ' forwarded as given.
          Return New NEROST01ST01View(DirectCast(parentRow, NEROST01View.NEROST01Table.NEROST01Row), parentRelation)
        ElseIf TypeOf parentRow Is NEROST01ST01RowView Then
          ' Handles a row view of this same table as the parent, for example a view of
          ' NEROST01ST01 rows nested under one of its own rows through parentRelation.
          Return New NEROST01ST01View(DirectCast(parentRow, NEROST01ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is NEROST01ST01Table.NEROST01ST01Row Then
          ' Same, for a NEROST01ST01Row that is not wrapped in a row view.
          Return New NEROST01ST01View(DirectCast(parentRow, NEROST01ST01Table.NEROST01ST01Row), parentRelation)
        Else
          ' Any other parent type is left to the base class, which decides what view to build.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Every new row gets its primary key from its RowIdentifier, so PKEY is filled before the
      ''' row is added anywhere.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' For a row whose RowIdentifier is R, PKEY is R from the start. The write goes through
        ' PrimaryKeyColumn, so it targets whichever column the base class reports as key.
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' NewRow only creates and keys the row; nothing here adds it to the table. The child
      ''' accessors show the pattern: NewRow, set fields, then AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        ' The row comes back keyed but outside the table. A caller that never calls AddRow leaves
        ' it out of the table's rows.
        Return InitRow(New NEROST01ST01Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Names the class NewRow constructs, so code that uses RowType and code that uses NewRow
          ' see the same type.
          Return GetType(NEROST01ST01Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Reports the Data value of enumTableKind for this table.
          Return enumTableKind.Data
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Every property casts _container to NEROST01ST01Table to reach its column, so
      ''' the row must belong to that table type; DirectCast throws InvalidCastException otherwise.
      ''' </summary>
      Public Class NEROST01ST01Row
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As NEROST01ST01Table)
          ' The table goes to the base constructor. The properties below reach it again only
          ' through _container.
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' InitRow fills this key from RowIdentifier when the row is created. The child accessors
        ''' below find CONTENTIDBER rows by matching REFPKEY to this value, so changing PKEY leaves
        ''' existing children out of what those accessors return.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The child accessors read PKEY afresh on each call, so they look up children by its
            ' current value.
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            ' This row's own REFPKEY. The CONTENTIDBER lookups match the child's REFPKEY against
            ' this row's PKEY, not against this value.
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            ' Nothing in this class writes IDX of a NEROST01ST01 row; it holds only what callers
            ' store.
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXColumn, value)
          End Set
        End Property
        Public Property COLUMNNAME() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNNAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNNAMEColumn, value)
          End Set
        End Property
        Public Property OLDCOLUMNNAME() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNNAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNNAMEColumn, value)
          End Set
        End Property
        Public Property COLUMNCHANGETYPE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNCHANGETYPEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNCHANGETYPEColumn, value)
          End Set
        End Property
        Public Property COLUMNDATATYPE() As Integer
          Get
            ' The Get type argument is Integer to match the column, which is declared
            ' ModelColumn(Of Integer).
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).COLUMNDATATYPEColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).COLUMNDATATYPEColumn, value)
          End Set
        End Property
        Public Property COLUMNSIZE() As Decimal
          Get
            ' COLUMNSIZE is read and written as Decimal, the type of its column. OLDCOLUMNSIZE
            ' below works the same way.
            Return Me.Get(Of Decimal)(DirectCast(Me._container, NEROST01ST01Table).COLUMNSIZEColumn)
          End Get
          Set(ByVal value As Decimal)
            Me.Set(Of Decimal)(DirectCast(Me._container, NEROST01ST01Table).COLUMNSIZEColumn, value)
          End Set
        End Property
        Public Property ISPRIMARYKEY() As Integer
          Get
            ' An Integer data value, separate from the IsPKey flag of PKEY. Writing it does not
            ' change which column is the table key.
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISPRIMARYKEYColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISPRIMARYKEYColumn, value)
          End Set
        End Property
        Public Property COLUMNDESC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNDESCColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).COLUMNDESCColumn, value)
          End Set
        End Property
        Public Property SETCOMMAND() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).SETCOMMANDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).SETCOMMANDColumn, value)
          End Set
        End Property
        Public Property ISMUL() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISMULColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISMULColumn, value)
          End Set
        End Property
        Public Property CREATEINDEX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).CREATEINDEXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).CREATEINDEXColumn, value)
          End Set
        End Property
        Public Property ISBER() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISBERColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISBERColumn, value)
          End Set
        End Property
        Public Property IDLENGTH() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDLENGTHColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDLENGTHColumn, value)
          End Set
        End Property
        Public Property IDFI() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDFIColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDFIColumn, value)
          End Set
        End Property
        Public Property VALUEFI() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEFIColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEFIColumn, value)
          End Set
        End Property
        Public Property IDXMULDEL() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXMULDELColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXMULDELColumn, value)
          End Set
        End Property
        Public Property IDLISTVALUES() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDLISTVALUESColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDLISTVALUESColumn, value)
          End Set
        End Property
        Public Property VALUELISTVALUES() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).VALUELISTVALUESColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).VALUELISTVALUESColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            ' This row's IDQMODE. The CONTENTIDBER child has its own IDQMODE column, reached only
            ' through child rows.
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEINDFICOL() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFICOLColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFICOLColumn, value)
          End Set
        End Property
        Public Property VALUEINDFICNTXCOLFUNC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFICNTXCOLFUNCColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFICNTXCOLFUNCColumn, value)
          End Set
        End Property
        Public Property VALUEINDFIQMODECOLFUNC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFIQMODECOLFUNCColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFIQMODECOLFUNCColumn, value)
          End Set
        End Property
        Public Property VALUEINDFIICPARAMCOLFUNC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFIICPARAMCOLFUNCColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).VALUEINDFIICPARAMCOLFUNCColumn, value)
          End Set
        End Property
        Public Property INTERNALRELATION() As String
          Get
            ' A plain String value. Nothing in this class reads it when the relation to
            ' CONTENTIDBER is built.
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).INTERNALRELATIONColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).INTERNALRELATIONColumn, value)
          End Set
        End Property
        Public Property IDXMUL() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXMULColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).IDXMULColumn, value)
          End Set
        End Property
        Public Property OLDCOLUMNDATATYPE() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNDATATYPEColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNDATATYPEColumn, value)
          End Set
        End Property
        Public Property OLDCOLUMNSIZE() As Decimal
          Get
            Return Me.Get(Of Decimal)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNSIZEColumn)
          End Get
          Set(ByVal value As Decimal)
            Me.Set(Of Decimal)(DirectCast(Me._container, NEROST01ST01Table).OLDCOLUMNSIZEColumn, value)
          End Set
        End Property
        Public Property ERRORMODEIFEMPTY() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ERRORMODEIFEMPTYColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ERRORMODEIFEMPTYColumn, value)
          End Set
        End Property
        Public Property ERRORMODEIFNOTEMPTY() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ERRORMODEIFNOTEMPTYColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ERRORMODEIFNOTEMPTYColumn, value)
          End Set
        End Property
        Public Property ISUNIQUE() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISUNIQUEColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01Table).ISUNIQUEColumn, value)
          End Set
        End Property
        Public Property OLDSETCOMMAND() As String
          Get
            ' Last of the column properties. The members after it work on CONTENTIDBER child rows,
            ' not on this row's columns.
            Return Me.Get(Of String)(DirectCast(Me._container, NEROST01ST01Table).OLDSETCOMMANDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, NEROST01ST01Table).OLDSETCOMMANDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the child at position rowIndex among the CONTENTIDBER rows whose REFPKEY equals
        ''' this row's PKEY, in the order the index yields them. Without ensureRow, a missing
        ''' position gives Nothing. With ensureRow, rows are appended until the position exists, and
        ''' the last one added is returned. For example, with 2 children and rowIndex 4 it adds rows
        ''' with IDX 2, 3 and 4 and returns the one with IDX 4.
        ''' </summary>
        Default Public ReadOnly Property CONTENTIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow
          Get
            ' Every child accessor starts with this same name lookup, so all of them depend on a
            ' child being reachable as "CONTENTIDBER".
            Dim CONTENTIDBER As CONTENTIDBERView.CONTENTIDBERTable = GetSafeChildTableProperties("CONTENTIDBER")
            ' rows is fetched once, and the loop below tests it again on each pass. The loop can
            ' end only if this collection grows as AddRow adds matching rows. A collection that
            ' did not grow would keep the loop running.
            Dim rows As ModelRowCollection = CONTENTIDBER.IndexContainer.GetIndex(CONTENTIDBER.REFPKEYColumn).Rows(Me.PKEY)
            ' Declared without a value; it is assigned only inside the loop.
            Dim result As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow
            ' For example, with 3 children and rowIndex 2 the test passes and the third child
            ' comes back. With rowIndex 3 it fails and the Else branch runs.
            If rows.Count > rowIndex Then
              ' A negative rowIndex always passes the test above, so it reaches rows(rowIndex)
              ' instead of the Else branch.
              Return DirectCast(rows(rowIndex), CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
            Else
              ' Without ensureRow the getter only reads and never changes the table.
              If ensureRow Then
                ' The condition is checked before each pass. With 2 children and rowIndex 2, the
                ' loop runs once.
                Do While rows.Count <= rowIndex
                  result = CONTENTIDBER.NewRow()
                  ' Child keys are new GUIDs in "N" format, 32 hex digits without hyphens. They
                  ' replace whatever key NewRow gave the row.
                  result.PKEY = System.Guid.NewGuid.ToString("N")
                  ' REFPKEY must be set before AddRow. Without it the new row would not match the
                  ' index lookup above, rows.Count would not rise, and the loop would not end.
                  result.REFPKEY = Me.PKEY
                  ' IDX is the position the row takes, counted before it is added: 0 for the first
                  ' child, 1 for the second, and so on.
                  result.IDX = rows.Count
                  ' Each pass adds exactly one row, so rowIndex minus the starting count plus one
                  ' rows are added in total: with 2 children and rowIndex 4, that is three.
                  CONTENTIDBER.AddRow(result)
                Loop
                ' The loop has run at least once when this line is reached, because rows.Count was
                ' not greater than rowIndex on entry, so result is the last row added and never
                ' unset.
                Return result
              Else
                ' Nothing comes back only when ensureRow is False and the position is missing.
                Return Nothing
              End If
            End If
          End Get
        End Property

        ''' <summary>
        ''' Looks up children by this row's PKEY and by IDDB = id, and returns the match after
        ''' skipping skipRows of them; skipRows 0 gives the first. ensureRow works as in the index
        ''' overload, except that every added row carries id in IDDB. Both overloads are default
        ''' properties, so row(3) selects by position and row("3") selects by id.
        ''' </summary>
        Default Public ReadOnly Property CONTENTIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow
          Get
            ' Same name lookup as the index overload, so a missing "CONTENTIDBER" child affects
            ' both in the same way.
            Dim CONTENTIDBER As CONTENTIDBERView.CONTENTIDBERTable = GetSafeChildTableProperties("CONTENTIDBER")
            ' The index takes two keys in order, REFPKEY then IDDB. The Rows call passes the
            ' values in that same order: this row's PKEY, then id.
            Dim rows As ModelRowCollection = CONTENTIDBER.IndexContainer.GetIndex(CONTENTIDBER.REFPKEYColumn, CONTENTIDBER.IDDBColumn).Rows(Me.PKEY, id)
            ' Assigned only in the loop, as in the index overload.
            Dim result As CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow
            ' The unary plus leaves skipRows unchanged. The test reads the same as rows.Count >
            ' skipRows: with skipRows 1, at least two matches must exist.
            If rows.Count > +skipRows Then
              ' For example, with three children carrying id "A" and skipRows 2, the third of them
              ' is returned. Children with other ids do not count.
              Return DirectCast(rows(+skipRows), CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
            Else
              ' With ensureRow False, this getter, like the index one, makes no changes.
              If ensureRow Then
                ' The loop adds rows until skipRows + 1 rows carry this id. With one match and
                ' skipRows 2, it adds two.
                Do While rows.Count <= +skipRows
                  result = CONTENTIDBER.NewRow()
                  ' Each added row gets a fresh GUID as PKEY, as in the index overload.
                  result.PKEY = System.Guid.NewGuid.ToString("N")
                  ' Same parent link as in the index overload. Without it, the two-key lookup
                  ' would not match on the first key.
                  result.REFPKEY = Me.PKEY
                  ' Here IDX counts only the children with the same id, so it is not the position
                  ' among all children. A row made here and one made by the index overload can
                  ' carry the same IDX.
                  result.IDX = rows.Count
                  ' IDDB must be set before AddRow for the same reason as REFPKEY. The lookup
                  ' above filters on both columns, so a row without this id would never be
                  ' counted.
                  result.IDDB = id
                  CONTENTIDBER.AddRow(result)
                Loop
                ' As in the index overload, the loop has run at least once, so result holds the
                ' last row added. That row is the match at position skipRows.
                Return result
              Else
                ' Reached only when ensureRow is False and fewer than skipRows + 1 matches exist.
                Return Nothing
              End If
            End If
          End Get
        End Property

        ''' <summary>
        ''' All children of this row, matched on REFPKEY only, whatever their IDDB.
        ''' </summary>
        Public ReadOnly Property CONTENTIDBER_Rows As IEnumerable(Of CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
          Get
            ' Queries the one-column REFPKEY index, so children of every IDDB are included, in
            ' index order.
            Dim CONTENTIDBER As CONTENTIDBERView.CONTENTIDBERTable = GetSafeChildTableProperties("CONTENTIDBER")
            ' AsEnumerable(Of CONTENTIDBERRow) yields the matches typed as child rows, so callers
            ' need no cast.
            Return CONTENTIDBER.IndexContainer.GetIndex(CONTENTIDBER.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
          End Get
        End Property

        ''' <summary>
        ''' Children of this row whose IDDB equals id, in index order. The result is empty when none
        ''' match.
        ''' </summary>
        Public ReadOnly Property CONTENTIDBER_Rows(id As String) As IEnumerable(Of CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
          Get
            ' Uses the same two-key index as the id-based CONTENTIDBER_Row, so both see the same
            ' matches in the same order.
            Dim CONTENTIDBER As CONTENTIDBERView.CONTENTIDBERTable = GetSafeChildTableProperties("CONTENTIDBER")
            ' For id "A", this yields exactly the rows that CONTENTIDBER_Row("A", False, k)
            ' returns for k = 0, 1, 2 and so on.
            Return CONTENTIDBER.IndexContainer.GetIndex(CONTENTIDBER.REFPKEYColumn, CONTENTIDBER.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of CONTENTIDBERView.CONTENTIDBERTable.CONTENTIDBERRow)
          End Get
        End Property

        ''' <summary>
        ''' The IDDB stored in the child at a position. The getter gives Nothing when the position
        ''' does not exist and never creates rows. The setter creates every missing row up to that
        ''' position, and rows made only to fill the gap have no IDDB.
        ''' </summary>
        Public Property CONTENTId(index As Integer) As String
          Get
            ' Calls the index overload with ensureRow left False, so reading never adds children.
            Dim row = CONTENTIDBER_Row(index)
            ' A missing position gives Nothing rather than an exception.
            If row Is Nothing Then Return Nothing
            ' Returns the IDDB of the child at this position. That can itself be Nothing for a
            ' child added only to fill a gap.
            Return row.IDDB
          End Get
          Set(value As String)
            ' Writing position 2 on a row with no children creates three children, with IDX 0, 1
            ' and 2, and sets IDDB only on the last.
            CONTENTIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' The VALUEDB of the child with this id, after skipping skipRows matches. Reading never
        ''' creates rows and gives Nothing when there is no such match. Writing creates the missing
        ''' matches, all with IDDB = id, and sets VALUEDB only on the last.
        ''' </summary>
        Public Property CONTENTEl(id As String, Optional skipRows As Integer = 0) As String
          Get
            ' Passes False explicitly, then skipRows, so reading uses the id overload without
            ' creating rows.
            Dim row = CONTENTIDBER_Row(id, False, skipRows)
            ' No match at this position gives Nothing.
            If row Is Nothing Then Return Nothing
            ' Returns the VALUEDB of the match, the column the setter below fills.
            Return row.VALUEDB
          End Get
          Set(value As String)
            ' For example, with no child carrying id "A" and skipRows 1, writing adds two children
            ' with IDDB "A" and IDX 0 and 1, and only the second gets VALUEDB.
            CONTENTIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Same as CONTENTId, but for VALUEDB. Writing position 3 on a row with one child creates
        ''' children at positions 1, 2 and 3, and only position 3 gets the value.
        ''' </summary>
        Public Property CONTENTEl(index As Integer) As String
          Get
            ' CONTENTEl(3) binds to this Integer overload and CONTENTEl("3") to the id overload,
            ' since the argument type decides.
            Dim row = CONTENTIDBER_Row(index)
            ' A position past the last child gives Nothing, and no child is created.
            If row Is Nothing Then Return Nothing
            ' Reads VALUEDB at the position, whatever IDDB that child carries.
            Return row.VALUEDB
          End Get
          Set(value As String)
            ' Creates children up to the position through the index overload. The rows added to
            ' fill the gap get neither IDDB nor VALUEDB here.
            CONTENTIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property

      End Class

    End Class

    Partial Public Class NEROST01ST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row view properties read and write through the view columns made in CreateColumns, so the
      ''' row's container must be a NEROST01ST01View; DirectCast throws otherwise. For this table's
      ''' own columns, the DisplayName is the column name without the table prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("COLUMNNAME")>
      Public Property NEROST01ST01_COLUMNNAME() As String
        Get
          ' Reads through the view column, which wraps NEROST01ST01Table.COLUMNNAMEColumn as set
          ' up in CreateColumns.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNNAMEColumn)
        End Get
        Set(value As String)
          ' The write goes through the same view column as the read, the wrapper of the table's
          ' COLUMNNAME column.
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNNAMEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("OLDCOLUMNNAME")>
      Public Property NEROST01ST01_OLDCOLUMNNAME() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNNAMEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNNAMEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COLUMNCHANGETYPE")>
      Public Property NEROST01ST01_COLUMNCHANGETYPE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNCHANGETYPEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNCHANGETYPEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Get(Of Integer) and Set(Of Integer) match the Integer view column returned by
      ''' NEROST01ST01_COLUMNDATATYPEColumn.
      ''' </summary>
      <System.ComponentModel.DisplayName("COLUMNDATATYPE")>
      Public Property NEROST01ST01_COLUMNDATATYPE() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNDATATYPEColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNDATATYPEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COLUMNSIZE")>
      Public Property NEROST01ST01_COLUMNSIZE() As Decimal
        Get
          ' Decimal here, as in the view column and the table column; all three must use the same
          ' type.
          Return MyBase.Get(Of Decimal)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNSIZEColumn)
        End Get
        Set(value As Decimal)
          MyBase.Set(Of Decimal)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNSIZEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ISPRIMARYKEY appears under its own name and is an ordinary Integer value in the row view.
      ''' </summary>
      <System.ComponentModel.DisplayName("ISPRIMARYKEY")>
      Public Property NEROST01ST01_ISPRIMARYKEY() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISPRIMARYKEYColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISPRIMARYKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COLUMNDESC")>
      Public Property NEROST01ST01_COLUMNDESC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNDESCColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_COLUMNDESCColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("SETCOMMAND")>
      Public Property NEROST01ST01_SETCOMMAND() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_SETCOMMANDColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_SETCOMMANDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ISMUL")>
      Public Property NEROST01ST01_ISMUL() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISMULColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISMULColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CREATEINDEX")>
      Public Property NEROST01ST01_CREATEINDEX() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_CREATEINDEXColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_CREATEINDEXColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ISBER")>
      Public Property NEROST01ST01_ISBER() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISBERColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISBERColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDLENGTH")>
      Public Property NEROST01ST01_IDLENGTH() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDLENGTHColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDLENGTHColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFI")>
      Public Property NEROST01ST01_IDFI() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDFIColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDFIColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFI")>
      Public Property NEROST01ST01_VALUEFI() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEFIColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEFIColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDXMULDEL and IDXMUL are both exposed. The IDX column is not, since the view has no
      ''' wrapper for it.
      ''' </summary>
      <System.ComponentModel.DisplayName("IDXMULDEL")>
      Public Property NEROST01ST01_IDXMULDEL() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDXMULDELColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDXMULDELColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDLISTVALUES")>
      Public Property NEROST01ST01_IDLISTVALUES() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDLISTVALUESColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDLISTVALUESColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUELISTVALUES")>
      Public Property NEROST01ST01_VALUELISTVALUES() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUELISTVALUESColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUELISTVALUESColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property shows as IDQMODE. The child's column of the same name shows as
      ''' CONTENTIDBER_IDQMODE further down.
      ''' </summary>
      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property NEROST01ST01_IDQMODE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property NEROST01ST01_VALUEQMODE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property NEROST01ST01_IDINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As with IDQMODE, the child's VALUEINFOCONDPARAM appears separately as
      ''' CONTENTIDBER_VALUEINFOCONDPARAM.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property NEROST01ST01_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINDFICOL")>
      Public Property NEROST01ST01_VALUEINDFICOL() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFICOLColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFICOLColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINDFICNTXCOLFUNC")>
      Public Property NEROST01ST01_VALUEINDFICNTXCOLFUNC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFICNTXCOLFUNCColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINDFIQMODECOLFUNC")>
      Public Property NEROST01ST01_VALUEINDFIQMODECOLFUNC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFIQMODECOLFUNCColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINDFIICPARAMCOLFUNC")>
      Public Property NEROST01ST01_VALUEINDFIICPARAMCOLFUNC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_VALUEINDFIICPARAMCOLFUNCColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' INTERNALRELATION is exposed as plain String data, like the columns around it.
      ''' </summary>
      <System.ComponentModel.DisplayName("INTERNALRELATION")>
      Public Property NEROST01ST01_INTERNALRELATION() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_INTERNALRELATIONColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_INTERNALRELATIONColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDXMUL")>
      Public Property NEROST01ST01_IDXMUL() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDXMULColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_IDXMULColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("OLDCOLUMNDATATYPE")>
      Public Property NEROST01ST01_OLDCOLUMNDATATYPE() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNDATATYPEColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNDATATYPEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Decimal like COLUMNSIZE, read and written with the same type argument as its view column.
      ''' </summary>
      <System.ComponentModel.DisplayName("OLDCOLUMNSIZE")>
      Public Property NEROST01ST01_OLDCOLUMNSIZE() As Decimal
        Get
          Return MyBase.Get(Of Decimal)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNSIZEColumn)
        End Get
        Set(value As Decimal)
          MyBase.Set(Of Decimal)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDCOLUMNSIZEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERRORMODEIFEMPTY")>
      Public Property NEROST01ST01_ERRORMODEIFEMPTY() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ERRORMODEIFEMPTYColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ERRORMODEIFEMPTYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ERRORMODEIFNOTEMPTY")>
      Public Property NEROST01ST01_ERRORMODEIFNOTEMPTY() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ERRORMODEIFNOTEMPTYColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ERRORMODEIFNOTEMPTYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ISUNIQUE")>
      Public Property NEROST01ST01_ISUNIQUE() As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISUNIQUEColumn)
        End Get
        Set(value As Integer)
          MyBase.Set(Of Integer)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_ISUNIQUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("OLDSETCOMMAND")>
      Public Property NEROST01ST01_OLDSETCOMMAND() As String
        Get
          ' Last property for this table's own columns; the CONTENTIDBER properties follow.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDSETCOMMANDColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).NEROST01ST01_OLDSETCOMMANDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The CONTENTIDBER properties keep the prefix in DisplayName. That keeps labels such as
      ''' "CONTENTIDBER_IDQMODE" apart from this table's own "IDQMODE".
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER_ID")>
      Public Property CONTENTIDBER_ID() As String
        Get
          ' Reads the child table's ID through its view column, not through a column of
          ' NEROST01ST01Table.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDColumn)
        End Get
        Set(value As String)
          ' A write here goes to the view column that wraps CONTENTIDBER's ID.
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Here the DisplayName equals the property name, prefix included, as for most CONTENTIDBER
      ''' properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER_IDFIC")>
      Public Property CONTENTIDBER_IDFIC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTENTIDBER_IDQMODE")>
      Public Property CONTENTIDBER_IDQMODE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTENTIDBER_IDINFOCONDPARAM")>
      Public Property CONTENTIDBER_IDINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTENTIDBER_IDDB")>
      Public Property CONTENTIDBER_IDDB() As String
        Get
          ' IDDB is the value CONTENTId reads and writes on a table row; here it is reached
          ' through the view instead.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name here is "CONTENTIDBER_DESC", not the property name. Anything that finds
      ''' this column by its display name must use that label.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER_DESC")>
      Public Property CONTENTIDBER_VALUE() As String
        Get
          ' The property name and the view column name are both CONTENTIDBER_VALUE; only the
          ' DisplayName differs.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DisplayName equals the property name again after the CONTENTIDBER_DESC exception above.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER_VALUEFIC")>
      Public Property CONTENTIDBER_VALUEFIC() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTENTIDBER_VALUEQMODE")>
      Public Property CONTENTIDBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last CONTENTIDBER property whose DisplayName repeats its own name. VALUEDB follows with a
      ''' shorter label.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER_VALUEINFOCONDPARAM")>
      Public Property CONTENTIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is "CONTENTIDBER", without a suffix. This is the label under which
      ''' VALUEDB appears, and it must stay distinct from the other CONTENTIDBER labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTENTIDBER")>
      Public Property CONTENTIDBER_VALUEDB() As String
        Get
          ' VALUEDB is the value the CONTENTEl properties read and write on table rows; the view
          ' exposes it here.
          Return MyBase.Get(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          ' The setter writes through the view column that wraps CONTENTIDBER's VALUEDB.
          MyBase.Set(Of String)(DirectCast(Me._container, NEROST01ST01View).CONTENTIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
