Namespace BaseTypes.P6.SREC

  Partial Public Class SRECView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a new SRECTable, with its child tables and relations, for the document and shows all
    ''' of its rows.
    ''' </summary>
    Public Sub New(ByVal document As SRECDocument)
      ' MyClass.New hands construction to this class's own SRECTable overload. The order is table
      ' first, then view. The new SRECTable adds its nineteen columns, builds all eight child
      ' tables and then the eight relations before the view sees it. A document therefore always
      ' gets a fresh table. To put several views over one table, build the table once and use the
      ' SRECTable overload.
      MyClass.New(New SRECTable(document))
    End Sub
    ''' <summary>
    ''' Shows every row of an existing table under the view name "SREC".
    ''' </summary>
    Public Sub New(ByVal mt As SRECTable)
      ' All four constructors pass the view name "SREC", the same name SRECTable gives itself.
      ' CreateColumns fetches the main table under "SREC" and five child tables under their own
      ' names. The table passed here should therefore be one whose document constructor has
      ' created those children.
      MyBase.New("SREC", mt)
    End Sub
    ''' <summary>
    ''' View over the SREC rows reached from a row of another view through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As SRECRowView, ByVal relation As ObroFen.Data.ModelRelation)
      ' The parent row view and the relation go to the base constructor unchanged. The base
      ' decides from them which SREC rows the view holds. This constructor adds no filter of its
      ' own, and the column set is the same one CreateColumns builds for the whole-table view.
      MyBase.New("SREC", parentRow, relation)
    End Sub
    ''' <summary>
    ''' As above, but starting from a plain table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As SRECTable.SRECRow, ByVal relation As ObroFen.Data.ModelRelation)
      ' Same as the overload above, except that the parent is a typed SRECRow of the table.
      ' Callers holding table rows can use this one instead of first finding the matching
      ' SRECRowView.
      MyBase.New("SREC", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the flattened columns. The main table's own columns are followed by five columns from
    ''' each of five child tables. BUTYPBER and the two user tables are not flattened. Each view
    ''' column is named by table plus column, which keeps identical child column names apart.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The tables are fetched by name from _tables. The names must match the table names given to
      ' the constructors, or the lookup fails before any column is built.
      Dim ct As SRECTable = CType(Me._tables("SREC"), SRECTable)
      ' The suffix numbers one to five follow the order in which the column groups are appended
      ' below. Each CType throws InvalidCastException when the object stored under the name is not
      ' the expected table class. That happens, for example, if an override of CreateChildTables
      ' registers another type under "ADRSNR".
      Dim cta1stufe As ADRSNRTable = CType(Me._tables("ADRSNR"), ADRSNRTable)
      Dim cta2stufe As AKFAMSLTable = CType(Me._tables("AKFAMSL"), AKFAMSLTable)
      Dim cta3stufe As FORMBRIEFTable = CType(Me._tables("FORMBRIEF"), FORMBRIEFTable)
      Dim cta4stufe As P14GRUIDTable = CType(Me._tables("P14GRUID"), P14GRUIDTable)
      ' Only these six lookups happen here. The table registered as "BUTYPBER" and the two user
      ' tables are never fetched, so their presence or type has no effect on CreateColumns.
      Dim cta5stufe As STANDORTTable = CType(Me._tables("STANDORT"), STANDORTTable)

      ' The first type argument of each ModelColumn matches the type of the table column it wraps:
      ' String, Date or Integer.
      Me._SREC_ADRSSZColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_ADRSSZ", ct.ADRSSZColumn)
      ' Main columns are appended in alphabetical order of their names, ADRSSZ first and USERZU
      ' last, not in SRECTable.AddColumns order, which starts with PKEY. Code that reads view
      ' columns by position must use this order. PKEY is the eighth view column but the first
      ' table column. All nineteen main columns are wrapped, so the view ends with 19 + 5 × 5 = 44
      ' columns.
      Me.Columns.Add(Me._SREC_ADRSSZColumn)
      Me._SREC_BEMTXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_BEMTXT", ct.BEMTXTColumn)
      Me.Columns.Add(Me._SREC_BEMTXTColumn)
      ' The view column is named SREC_DATUMÄN1, but the wrapped table column keeps the bare name
      ' DATUMÄN1. SRECRowView's DisplayName attribute shows the bare name again.
      Me._SREC_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_DATUMÄN1", ct.DATUMÄN1Column)
      Me.Columns.Add(Me._SREC_DATUMÄN1Column)
      Me._SREC_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_DATUMÄN2", ct.DATUMÄN2Column)
      Me.Columns.Add(Me._SREC_DATUMÄN2Column)
      Me._SREC_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_DATUMÄN3", ct.DATUMÄN3Column)
      Me.Columns.Add(Me._SREC_DATUMÄN3Column)
      Me._SREC_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_DATUMZU", ct.DATUMZUColumn)
      Me.Columns.Add(Me._SREC_DATUMZUColumn)
      ' ISTTAX is the only Integer column of the main table. Both type arguments stay Integer to
      ' match ct.ISTTAXColumn, a ModelColumn(Of Integer), and SRECRowView.SREC_ISTTAX reads it
      ' with Get(Of Integer).
      Me._SREC_ISTTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("SREC_ISTTAX", ct.ISTTAXColumn)
      Me.Columns.Add(Me._SREC_ISTTAXColumn)
      ' The primary key appears as an ordinary view column, SREC_PKEY. Child rows carry this same
      ' value in REFPKEY, and every SRECRow child accessor looks its rows up by it.
      Me._SREC_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_PKEY", ct.PKEYColumn)
      Me.Columns.Add(Me._SREC_PKEYColumn)
      ' RGDATUMBIS comes before RGDATUMVON here because the order is alphabetical.
      ' SRECTable.AddColumns has them the other way round.
      Me._SREC_RGDATUMBISColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_RGDATUMBIS", ct.RGDATUMBISColumn)
      Me.Columns.Add(Me._SREC_RGDATUMBISColumn)
      Me._SREC_RGDATUMVONColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_RGDATUMVON", ct.RGDATUMVONColumn)
      Me.Columns.Add(Me._SREC_RGDATUMVONColumn)
      Me._SREC_SORTOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_SORTOPT", ct.SORTOPTColumn)
      Me.Columns.Add(Me._SREC_SORTOPTColumn)
      Me._SREC_STATUSColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_STATUS", ct.STATUSColumn)
      Me.Columns.Add(Me._SREC_STATUSColumn)
      Me._SREC_STATUSDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SREC_STATUSDAT", ct.STATUSDATColumn)
      Me.Columns.Add(Me._SREC_STATUSDATColumn)
      Me._SREC_SUBSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_SUBSTART", ct.SUBSTARTColumn)
      Me.Columns.Add(Me._SREC_SUBSTARTColumn)
      Me._SREC_SUBSTTEILColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_SUBSTTEIL", ct.SUBSTTEILColumn)
      Me.Columns.Add(Me._SREC_SUBSTTEILColumn)
      ' The three USERÄN columns and USERZU are plain strings of the main table.
      ' SRECRow.LastModifiedBy and SRECRow.Author do not read them; they use child tables that
      ' this view does not fetch.
      Me._SREC_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_USERÄN1", ct.USERÄN1Column)
      Me.Columns.Add(Me._SREC_USERÄN1Column)
      Me._SREC_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_USERÄN2", ct.USERÄN2Column)
      Me.Columns.Add(Me._SREC_USERÄN2Column)
      Me._SREC_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_USERÄN3", ct.USERÄN3Column)
      Me.Columns.Add(Me._SREC_USERÄN3Column)
      Me._SREC_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SREC_USERZU", ct.USERZUColumn)
      Me.Columns.Add(Me._SREC_USERZUColumn)

      ' Every child group adds VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE in that
      ' order.
      Me._ADRSNR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSNR_VALUE", cta1stufe.VALUEColumn)
      ' The ADRSNR group starts at view column 20, right after the nineteen main columns.
      ' ADRSNR_VALUE wraps the child's VALUE column, the one SRECRow.ADRSNR_DESC reads.
      ' ADRSNR_VALUEDB, added next, wraps the column that SRECRow.ADRSNR reads and writes.
      Me.Columns.Add(Me._ADRSNR_VALUEColumn)
      Me._ADRSNR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSNR_VALUEDB", cta1stufe.VALUEDBColumn)
      Me.Columns.Add(Me._ADRSNR_VALUEDBColumn)
      Me._ADRSNR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSNR_VALUEFIC", cta1stufe.VALUEFICColumn)
      Me.Columns.Add(Me._ADRSNR_VALUEFICColumn)
      ' The group order is alphabetical by suffix, so VALUEINFOCONDPARAM comes before VALUEQMODE
      ' here. ADRSNRTable.AddColumns puts VALUEQMODE first and VALUEDB last.
      Me._ADRSNR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSNR_VALUEINFOCONDPARAM", cta1stufe.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._ADRSNR_VALUEINFOCONDPARAMColumn)
      Me._ADRSNR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSNR_VALUEQMODE", cta1stufe.VALUEQMODEColumn)
      Me.Columns.Add(Me._ADRSNR_VALUEQMODEColumn)

      ' The AKFAMSL group takes view columns 25 to 29, after the main columns (1 to 19) and ADRSNR
      ' (20 to 24). It is built from cta2stufe, so the "AKFAMSL" fetch above must have succeeded.
      Me._AKFAMSL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKFAMSL_VALUE", cta2stufe.VALUEColumn)
      Me.Columns.Add(Me._AKFAMSL_VALUEColumn)
      Me._AKFAMSL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKFAMSL_VALUEDB", cta2stufe.VALUEDBColumn)
      Me.Columns.Add(Me._AKFAMSL_VALUEDBColumn)
      Me._AKFAMSL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKFAMSL_VALUEFIC", cta2stufe.VALUEFICColumn)
      Me.Columns.Add(Me._AKFAMSL_VALUEFICColumn)
      Me._AKFAMSL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKFAMSL_VALUEINFOCONDPARAM", cta2stufe.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._AKFAMSL_VALUEINFOCONDPARAMColumn)
      Me._AKFAMSL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKFAMSL_VALUEQMODE", cta2stufe.VALUEQMODEColumn)
      Me.Columns.Add(Me._AKFAMSL_VALUEQMODEColumn)

      ' The FORMBRIEF group takes view columns 30 to 34. It has the same five suffixes in the same
      ' order as the groups before it.
      Me._FORMBRIEF_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FORMBRIEF_VALUE", cta3stufe.VALUEColumn)
      Me.Columns.Add(Me._FORMBRIEF_VALUEColumn)
      Me._FORMBRIEF_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FORMBRIEF_VALUEDB", cta3stufe.VALUEDBColumn)
      Me.Columns.Add(Me._FORMBRIEF_VALUEDBColumn)
      Me._FORMBRIEF_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FORMBRIEF_VALUEFIC", cta3stufe.VALUEFICColumn)
      Me.Columns.Add(Me._FORMBRIEF_VALUEFICColumn)
      Me._FORMBRIEF_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FORMBRIEF_VALUEINFOCONDPARAM", cta3stufe.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._FORMBRIEF_VALUEINFOCONDPARAMColumn)
      Me._FORMBRIEF_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FORMBRIEF_VALUEQMODE", cta3stufe.VALUEQMODEColumn)
      Me.Columns.Add(Me._FORMBRIEF_VALUEQMODEColumn)

      ' The P14GRUID group takes view columns 35 to 39. Its table has the same eight columns as
      ' ADRSNRTable, and PKEY, REFPKEY and IDX of those are left out of the view.
      Me._P14GRUID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P14GRUID_VALUE", cta4stufe.VALUEColumn)
      Me.Columns.Add(Me._P14GRUID_VALUEColumn)
      Me._P14GRUID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P14GRUID_VALUEDB", cta4stufe.VALUEDBColumn)
      Me.Columns.Add(Me._P14GRUID_VALUEDBColumn)
      Me._P14GRUID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P14GRUID_VALUEFIC", cta4stufe.VALUEFICColumn)
      Me.Columns.Add(Me._P14GRUID_VALUEFICColumn)
      Me._P14GRUID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P14GRUID_VALUEINFOCONDPARAM", cta4stufe.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._P14GRUID_VALUEINFOCONDPARAMColumn)
      Me._P14GRUID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("P14GRUID_VALUEQMODE", cta4stufe.VALUEQMODEColumn)
      Me.Columns.Add(Me._P14GRUID_VALUEQMODEColumn)

      ' The STANDORT group takes the last five columns, 40 to 44. Flattening another child table
      ' takes four changes: a lookup at the top, a block here, five fields with properties in the
      ' Columns region, and five matching properties in SRECRowView.
      Me._STANDORT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUE", cta5stufe.VALUEColumn)
      Me.Columns.Add(Me._STANDORT_VALUEColumn)
      Me._STANDORT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEDB", cta5stufe.VALUEDBColumn)
      Me.Columns.Add(Me._STANDORT_VALUEDBColumn)
      Me._STANDORT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEFIC", cta5stufe.VALUEFICColumn)
      Me.Columns.Add(Me._STANDORT_VALUEFICColumn)
      Me._STANDORT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEINFOCONDPARAM", cta5stufe.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._STANDORT_VALUEINFOCONDPARAMColumn)
      ' STANDORT_VALUEQMODE is added last, so it is the final column of every SRECView.
      Me._STANDORT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("STANDORT_VALUEQMODE", cta5stufe.VALUEQMODEColumn)
      Me.Columns.Add(Me._STANDORT_VALUEQMODEColumn)
    End Sub
    ''' <summary>
    ''' The inner row must be an SRECRow. CType throws for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Me is passed together with the typed row. The SRECRowView properties cast their container
      ' to SRECView and read the column fields that CreateColumns filled, so those fields must be
      ' set before any row view property is used.
      Return New SRECRowView(Me, CType(innerRow, SRECTable.SRECRow))
    End Function

    ''' <summary>
    ''' Reports the row wrapper type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' This must name the same class NewRow constructs. A subclass that wraps rows in another
        ' class has to override NewRow and RowType together.
        Return GetType(SRECRowView)
      End Get
    End Property

#Region "Columns"
    ''' <summary>
    ''' Each view column is a Protected field plus a ReadOnly property named the same without the
    ''' underscore. The field is assigned in CreateColumns; until that runs, the field and its
    ''' property both hold Nothing. Because the field is Protected, a subclass that overrides
    ''' CreateColumns can assign it.
    ''' </summary>
    Protected _SREC_ADRSSZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_ADRSSZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_ADRSSZColumn
      End Get
    End Property
    Protected _SREC_BEMTXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_BEMTXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_BEMTXTColumn
      End Get
    End Property
    ''' <summary>
    ''' The type arguments of Date fields must match the ModelColumn(Of Date, Date) assigned in
    ''' CreateColumns, or that assignment does not compile.
    ''' </summary>
    Protected _SREC_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_DATUMÄN1Column
      End Get
    End Property
    Protected _SREC_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_DATUMÄN2Column
      End Get
    End Property
    Protected _SREC_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_DATUMÄN3Column
      End Get
    End Property
    Protected _SREC_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_DATUMZUColumn
      End Get
    End Property
    ''' <summary>
    ''' This Integer column is read and written by SRECRowView.SREC_ISTTAX with Get(Of Integer) and
    ''' Set(Of Integer).
    ''' </summary>
    Protected _SREC_ISTTAXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Public ReadOnly Property SREC_ISTTAXColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _SREC_ISTTAXColumn
      End Get
    End Property
    ''' <summary>
    ''' View column over the main table's key. Child rows hold this same value in REFPKEY.
    ''' </summary>
    Protected _SREC_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_PKEYColumn
      End Get
    End Property
    ''' <summary>
    ''' RGDATUMBIS and RGDATUMVON are Date columns like the DATUMÄN ones. Their fields keep the
    ''' alphabetical order used in CreateColumns.
    ''' </summary>
    Protected _SREC_RGDATUMBISColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_RGDATUMBISColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_RGDATUMBISColumn
      End Get
    End Property
    Protected _SREC_RGDATUMVONColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_RGDATUMVONColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_RGDATUMVONColumn
      End Get
    End Property
    Protected _SREC_SORTOPTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_SORTOPTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_SORTOPTColumn
      End Get
    End Property
    Protected _SREC_STATUSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_STATUSColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_STATUSColumn
      End Get
    End Property
    Protected _SREC_STATUSDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Public ReadOnly Property SREC_STATUSDATColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _SREC_STATUSDATColumn
      End Get
    End Property
    Protected _SREC_SUBSTARTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_SUBSTARTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_SUBSTARTColumn
      End Get
    End Property
    Protected _SREC_SUBSTTEILColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_SUBSTTEILColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_SUBSTTEILColumn
      End Get
    End Property
    ''' <summary>
    ''' The fields of the three USERÄN columns and USERZU are string columns of the main table. They
    ''' have no link to the user child tables.
    ''' </summary>
    Protected _SREC_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_USERÄN1Column
      End Get
    End Property
    Protected _SREC_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_USERÄN2Column
      End Get
    End Property
    Protected _SREC_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_USERÄN3Column
      End Get
    End Property
    Protected _SREC_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property SREC_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SREC_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' Fields of the flattened child groups start with the child table name instead of SREC_.
    ''' SRECRowView's ADRSNR_* properties read them through the container cast to SRECView.
    ''' </summary>
    Protected _ADRSNR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property ADRSNR_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSNR_VALUEColumn
      End Get
    End Property
    Protected _ADRSNR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property ADRSNR_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSNR_VALUEDBColumn
      End Get
    End Property
    Protected _ADRSNR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property ADRSNR_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSNR_VALUEFICColumn
      End Get
    End Property
    ''' <summary>
    ''' The VALUEINFOCONDPARAM column of each group is filled in CreateColumns from that child
    ''' table's column of the same suffix.
    ''' </summary>
    Protected _ADRSNR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property ADRSNR_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSNR_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _ADRSNR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property ADRSNR_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _ADRSNR_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The AKFAMSL fields mirror the ADRSNR ones, one per flattened suffix, and are assigned from
    ''' cta2stufe.
    ''' </summary>
    Protected _AKFAMSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AKFAMSL_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AKFAMSL_VALUEColumn
      End Get
    End Property
    Protected _AKFAMSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AKFAMSL_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AKFAMSL_VALUEDBColumn
      End Get
    End Property
    Protected _AKFAMSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AKFAMSL_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AKFAMSL_VALUEFICColumn
      End Get
    End Property
    Protected _AKFAMSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AKFAMSL_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AKFAMSL_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _AKFAMSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property AKFAMSL_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AKFAMSL_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The FORMBRIEF fields are assigned from cta3stufe in CreateColumns.
    ''' </summary>
    Protected _FORMBRIEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property FORMBRIEF_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEColumn
      End Get
    End Property
    Protected _FORMBRIEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property FORMBRIEF_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEDBColumn
      End Get
    End Property
    Protected _FORMBRIEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property FORMBRIEF_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEFICColumn
      End Get
    End Property
    Protected _FORMBRIEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property FORMBRIEF_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _FORMBRIEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property FORMBRIEF_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _FORMBRIEF_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The P14GRUID fields are assigned from cta4stufe in CreateColumns.
    ''' </summary>
    Protected _P14GRUID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property P14GRUID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _P14GRUID_VALUEColumn
      End Get
    End Property
    Protected _P14GRUID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property P14GRUID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _P14GRUID_VALUEDBColumn
      End Get
    End Property
    Protected _P14GRUID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property P14GRUID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _P14GRUID_VALUEFICColumn
      End Get
    End Property
    Protected _P14GRUID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property P14GRUID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _P14GRUID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _P14GRUID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property P14GRUID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _P14GRUID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The STANDORT fields are assigned from cta5stufe, the last group CreateColumns builds.
    ''' </summary>
    Protected _STANDORT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property STANDORT_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _STANDORT_VALUEColumn
      End Get
    End Property
    Protected _STANDORT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property STANDORT_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _STANDORT_VALUEDBColumn
      End Get
    End Property
    Protected _STANDORT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property STANDORT_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _STANDORT_VALUEFICColumn
      End Get
    End Property
    Protected _STANDORT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property STANDORT_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _STANDORT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Last column field of the view. Its property is read by SRECRowView.STANDORT_VALUEQMODE.
    ''' </summary>
    Protected _STANDORT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property STANDORT_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _STANDORT_VALUEQMODEColumn
      End Get
    End Property

#End Region

#Region "SRECTable"
    ''' <summary>
    ''' Main record table. It holds the record's own columns and owns the child tables, which are
    ''' linked by PKEY to REFPKEY.
    ''' </summary>
    Public Class SRECTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only primary key column. Child rows point at it through REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Date columns default to Date.MinValue, not Nothing, so an unset date reads as MinValue.
      ''' </summary>
      Public ReadOnly DATUMÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
      ''' <summary>
      ''' USERÄN1 is declared next to DATUMÄN1, and AddColumns keeps that pairing. The table order
      ''' therefore alternates a date and a user column for ÄN1, ÄN2, ÄN3 and ZU.
      ''' </summary>
      Public ReadOnly USERÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
      Public ReadOnly DATUMÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
      Public ReadOnly USERÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
      Public ReadOnly DATUMÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
      Public ReadOnly USERÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
      ''' <summary>
      ''' DATUMZU and USERZU make up the fourth date and user pair.
      ''' </summary>
      Public ReadOnly DATUMZUColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Date.MinValue)
      Public ReadOnly USERZUColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
      ''' <summary>
      ''' RGDATUMVON precedes RGDATUMBIS in the table but follows it in the view, whose order is
      ''' alphabetical.
      ''' </summary>
      Public ReadOnly RGDATUMVONColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("RGDATUMVON", Date.MinValue)
      Public ReadOnly RGDATUMBISColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("RGDATUMBIS", Date.MinValue)
      Public ReadOnly STATUSColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("STATUS", Nothing)
      ''' <summary>
      ''' STATUSDAT sits right after STATUS in both the declarations and AddColumns.
      ''' </summary>
      Public ReadOnly STATUSDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("STATUSDAT", Date.MinValue)
      ''' <summary>
      ''' ISTTAX defaults to 0. String columns default to Nothing.
      ''' </summary>
      Public ReadOnly ISTTAXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTTAX", 0)
      Public ReadOnly SORTOPTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("SORTOPT", Nothing)
      Public ReadOnly SUBSTARTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("SUBSTART", Nothing)
      Public ReadOnly SUBSTTEILColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("SUBSTTEIL", Nothing)
      Public ReadOnly BEMTXTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEMTXT", Nothing)
      ''' <summary>
      ''' SORTOPT, SUBSTART, SUBSTTEIL, BEMTXT and ADRSSZ close the list. ADRSSZ is added last to
      ''' the table but is the first column of the view.
      ''' </summary>
      Public ReadOnly ADRSSZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSSZ", Nothing)

      ''' <summary>
      ''' Parameterless path used by Clone. It adds columns but creates no child tables or
      ''' relations.
      ''' </summary>
      Protected Sub New()
        ' Only the table name goes to the base constructor here. The public overload below also
        ' passes the document.
        MyBase.New("SREC")

        ' The ReadOnly column fields are already set at this point. VB runs instance field
        ' initializers right after MyBase.New returns and before the remaining constructor
        ' statements, so AddColumns adds real column objects, not Nothing.
        AddColumns()
        ' In both constructors InitClass runs after AddColumns, so it sees all nineteen columns.
        InitClass()
      End Sub
      ''' <summary>
      ''' The order matters. Own columns must exist before the relations look up "PKEY", and the
      ''' child tables must exist before the relations look up their "REFPKEY" columns. InitClass
      ''' runs last, once everything is in place.
      ''' </summary>
      Public Sub New(ByVal document As SRECDocument)
        ' The document goes to the base constructor together with the name. This is the only place
        ' in the class that uses the document.
        MyBase.New("SREC", document)
        AddColumns()
        ' Must come before the CreateRelation calls. Each Me.Column(tableName, "REFPKEY") lookup
        ' needs the child table already built.
        CreateChildTables()
        ' Each relation links PKEY to the child's REFPKEY. The table name strings must match those
        ' used in CreateChildTables and in GetSafeChildTableProperties in the row accessors. All
        ' eight relations pass True as the last argument.
        CreateRelation("SREC_BUTYPBER", Me.Columns.Column("PKEY"), Me.Column("BUTYPBER", "REFPKEY"), True)
        ' Each relation name is "SREC_" plus the child table name. The first column argument is
        ' the same PKEY column in all eight calls, so one record can own rows in every child
        ' table.
        CreateRelation("SREC_ADRSNR", Me.Columns.Column("PKEY"), Me.Column("ADRSNR", "REFPKEY"), True)
        CreateRelation("SREC_AKFAMSL", Me.Columns.Column("PKEY"), Me.Column("AKFAMSL", "REFPKEY"), True)
        CreateRelation("SREC_FORMBRIEF", Me.Columns.Column("PKEY"), Me.Column("FORMBRIEF", "REFPKEY"), True)
        CreateRelation("SREC_P14GRUID", Me.Columns.Column("PKEY"), Me.Column("P14GRUID", "REFPKEY"), True)
        CreateRelation("SREC_STANDORT", Me.Columns.Column("PKEY"), Me.Column("STANDORT", "REFPKEY"), True)
        ' The two user-table relations are created like the others, even though SRECView does not
        ' fetch those tables. SRECRow reaches them through LastModifiedBy and Author.
        CreateRelation("SREC_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("SREC_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        ' Here InitClass runs only after all eight relations exist. In the parameterless
        ' constructor it follows AddColumns directly.
        InitClass()
      End Sub
      ''' <summary>
      ''' The clone starts from the protected constructor, so it has this table's columns only.
      ''' Anything more comes from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone builds an empty SRECTable through the protected constructor and passes it to
        ' InitClone. The return value is whatever InitClone gives back, typed as ModelTable, so
        ' callers cast it to SRECTable where they need the typed columns.
        Return Me.InitClone(New SRECTable)
      End Function
      ''' <summary>
      ''' The order of addition is the column order of the table.
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY is added first and is the only column of this table flagged IsPKey.
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.DATUMÄN1Column)
        Me.Columns.Add(Me.USERÄN1Column)
        Me.Columns.Add(Me.DATUMÄN2Column)
        Me.Columns.Add(Me.USERÄN2Column)
        Me.Columns.Add(Me.DATUMÄN3Column)
        Me.Columns.Add(Me.USERÄN3Column)
        Me.Columns.Add(Me.DATUMZUColumn)
        Me.Columns.Add(Me.USERZUColumn)
        Me.Columns.Add(Me.RGDATUMVONColumn)
        Me.Columns.Add(Me.RGDATUMBISColumn)
        Me.Columns.Add(Me.STATUSColumn)
        Me.Columns.Add(Me.STATUSDATColumn)
        Me.Columns.Add(Me.ISTTAXColumn)
        Me.Columns.Add(Me.SORTOPTColumn)
        Me.Columns.Add(Me.SUBSTARTColumn)
        Me.Columns.Add(Me.SUBSTTEILColumn)
        Me.Columns.Add(Me.BEMTXTColumn)
        ' That makes nineteen columns, and SRECView.CreateColumns wraps every one of them.
        Me.Columns.Add(Me.ADRSSZColumn)
      End Sub
      ''' <summary>
      ''' The locals are never used after construction. Each table can only be reached later through
      ''' what its constructor does with Me, and the relation lookups in the constructor depend on
      ''' that.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' BUTYPBER is built from another class. The remaining tables are the nested tables of this
        ' view.
        Dim tmpBUTYPBERTable As BUTYPBERView.BUTYPBERTable = New BUTYPBERView.BUTYPBERTable(Me)
        ' Each child constructor passes its own fixed name to its base, "ADRSNR" here.
        ' CreateRelation, CreateColumns and the SRECRow accessors look the table up by that name.
        ' Renaming a table means changing the string inside its class and every lookup.
        Dim tmpADRSNRTable As ADRSNRTable = New ADRSNRTable(Me)
        Dim tmpAKFAMSLTable As AKFAMSLTable = New AKFAMSLTable(Me)
        Dim tmpFORMBRIEFTable As FORMBRIEFTable = New FORMBRIEFTable(Me)
        Dim tmpP14GRUIDTable As P14GRUIDTable = New P14GRUIDTable(Me)
        Dim tmpSTANDORTTable As STANDORTTable = New STANDORTTable(Me)
        ' The two user tables are built like the others and get relations. SRECView.CreateColumns
        ' does not fetch them.
        Dim tmpUSERDATAENIDBERTable As USERDATAENIDBERTable = New USERDATAENIDBERTable(Me)
        ' When this last constructor returns, all eight child tables have been given Me. Each of
        ' the eight CreateRelation calls in the constructor looks up one of them.
        Dim tmpUSERDATZUIDBERTable As USERDATZUIDBERTable = New USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' parentRelation and parentRow are ignored. The result is always a view over this whole
      ''' table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' SRECView(Me) is the whole-table constructor, which passes this table to ModelView under
        ' the name "SREC".
        Return New SRECView(Me)
      End Function
      ''' <summary>
      ''' Every new SREC row gets the same shared initial key value from ModelTable. Child rows use
      ''' their own RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' A new record follows this order: NewRow gives this placeholder key, the caller sets
        ' PKEY, then AddRow. Only after that should ADRSNR, Author or the other child accessors be
        ' used, because they copy PKEY into the child's REFPKEY.
        result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' NewRow only builds and initialises the row. Adding it to the table is a separate AddRow
      ''' step.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The new SRECRow goes through InitRow above, so its PKEY is the shared placeholder when
        ' it is returned.
        Return InitRow(New SRECRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Names the SRECRow class that NewRow constructs.
          Return GetType(SRECRow)
        End Get
      End Property

      ''' <summary>
      ''' Main marks this as the record table. The linked tables report SubNodeStufe1.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Main
        End Get
      End Property

      ''' <summary>
      ''' Typed row of SRECTable. The linked child values are reached through the Stufe accessors
      ''' below, not through columns of this row.
      ''' </summary>
      Public Class SRECRow
        Inherits ObroFen.Data.ModelRow
        ''' <summary>
        ''' The row gets its table through the base constructor. Every typed property below reads
        ''' and writes through the base Get and Set, using column objects of that table.
        ''' </summary>
        Public Sub New(ByVal table As SRECTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        ''' <summary>
        ''' Every typed property has the same shape. It casts _container to SRECTable, takes the
        ''' column field, and calls Get(Of T) or Set(Of T) with T equal to the column's type.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The row must belong to an SRECTable. DirectCast throws for any other container.
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Date properties use Get(Of Date) and Set(Of Date). The type argument must match the
        ''' ModelColumn(Of Date) it is given.
        ''' </summary>
        Public Property DATUMÄN1() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN1Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN1Column, value)
          End Set
        End Property
        Public Property USERÄN1() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).USERÄN1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).USERÄN1Column, value)
          End Set
        End Property
        Public Property DATUMÄN2() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN2Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN2Column, value)
          End Set
        End Property
        Public Property USERÄN2() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).USERÄN2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).USERÄN2Column, value)
          End Set
        End Property
        Public Property DATUMÄN3() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN3Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).DATUMÄN3Column, value)
          End Set
        End Property
        Public Property USERÄN3() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).USERÄN3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).USERÄN3Column, value)
          End Set
        End Property
        ''' <summary>
        ''' DATUMZU and its partner USERZU below are plain main-table columns. Author reads a child
        ''' table instead.
        ''' </summary>
        Public Property DATUMZU() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).DATUMZUColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).DATUMZUColumn, value)
          End Set
        End Property
        Public Property USERZU() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).USERZUColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).USERZUColumn, value)
          End Set
        End Property
        Public Property RGDATUMVON() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).RGDATUMVONColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).RGDATUMVONColumn, value)
          End Set
        End Property
        Public Property RGDATUMBIS() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).RGDATUMBISColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).RGDATUMBISColumn, value)
          End Set
        End Property
        Public Property STATUS() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).STATUSColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).STATUSColumn, value)
          End Set
        End Property
        Public Property STATUSDAT() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(Me._container, SRECTable).STATUSDATColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(DirectCast(Me._container, SRECTable).STATUSDATColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' ISTTAX is the only Integer property of the row.
        ''' </summary>
        Public Property ISTTAX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, SRECTable).ISTTAXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, SRECTable).ISTTAXColumn, value)
          End Set
        End Property
        Public Property SORTOPT() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).SORTOPTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).SORTOPTColumn, value)
          End Set
        End Property
        Public Property SUBSTART() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).SUBSTARTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).SUBSTARTColumn, value)
          End Set
        End Property
        Public Property SUBSTTEIL() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).SUBSTTEILColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).SUBSTTEILColumn, value)
          End Set
        End Property
        Public Property BEMTXT() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).BEMTXTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).BEMTXTColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' ADRSSZ is the last own column. The accessors that follow work on child tables, not on
        ''' columns of this row.
        ''' </summary>
        Public Property ADRSSZ() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, SRECTable).ADRSSZColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, SRECTable).ADRSSZColumn, value)
          End Set
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Positional access to the BUTYPBER child rows of this record. Index n means the n-th row
        ''' in the REFPKEY index for this PKEY; it is not the row whose IDX equals n. If IDX values
        ''' have gaps, the two differ.
        ''' </summary>
        Default Public ReadOnly Property BUTYPBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BUTYPBERView.BUTYPBERTable.BUTYPBERRow
          Get
            ' GetSafeChildTableProperties returns the child table registered as "BUTYPBER". CType
            ' throws InvalidCastException if that object is not a BUTYPBERTable.
            Dim tmpTable As BUTYPBERView.BUTYPBERTable = CType(Me.GetSafeChildTableProperties("BUTYPBER"), BUTYPBERView.BUTYPBERTable)
            ' The REFPKEY index groups child rows by the key of their record, and Rows(PKEY) is
            ' this record's group. The padding loop below reads tmpCollection.Count again after
            ' each AddRow, so it relies on this collection showing rows added later.
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            ' Any rowIndex below Count takes this branch. A negative index therefore also goes
            ' straight to the collection indexer.
            If tmpCollection.Count > rowIndex Then
              ' Positions count from 0. With two child rows, indexes 0 and 1 take this branch and
              ' index 2 goes to the Else branch.
              Return CType(tmpCollection(rowIndex), BUTYPBERView.BUTYPBERTable.BUTYPBERRow)
            Else
              ' Without ensureRow a missing position gives Nothing and the child table is not
              ' touched. With ensureRow, rows are appended until the position exists.
              If ensureRow Then
                ' Declared outside the loop so that the row from the last pass is still in scope
                ' for the Return after the loop.
                Dim tmpRow As BUTYPBERView.BUTYPBERTable.BUTYPBERRow
                Do
                  ' Each pass takes a fresh row from the child table's NewRow, so that table's own
                  ' initialisation runs before PKEY is overwritten.
                  tmpRow = CType(tmpTable.NewRow, BUTYPBERView.BUTYPBERTable.BUTYPBERRow)
                  ' A GUID in "N" format is 32 hex digits without hyphens. It replaces the key
                  ' InitRow gave the new row.
                  tmpRow.PKEY = Guid.NewGuid.ToString("N")
                  ' REFPKEY ties the row to this record. It must equal the current PKEY, because
                  ' the index lookup above is keyed on it.
                  tmpRow.REFPKEY = PKEY
                  ' IDX is read before AddRow, so each padded row gets its own position. Example:
                  ' one existing row and rowIndex 3 creates rows with IDX 1, 2 and 3, and the last
                  ' of them is returned.
                  tmpRow.IDX = tmpCollection.Count
                  ' AddRow puts the row into this record's REFPKEY group, which raises
                  ' tmpCollection.Count by one. Example with no rows and rowIndex 0: one pass
                  ' creates IDX 0, Count becomes 1, 1 <= 0 is false, and that row is returned.
                  tmpTable.AddRow(tmpRow)
                Loop While tmpCollection.Count <= rowIndex
                ' After the loop the last created row sits at position rowIndex, so it is the one
                ' the caller asked for.
                Return tmpRow
              Else
                ' Nothing marks a missing position. BUTYPEl's getter passes it on as its own
                ' Nothing.
                Return Nothing
              End If
            End If
          End Get
        End Property
        ''' <summary>
        ''' Live enumeration of this record's BUTYPBER rows in index order. It never creates rows,
        ''' so an absent child yields an empty sequence.
        ''' </summary>
        Public ReadOnly Property BUTYPBER_Rows() As IEnumerable(Of BUTYPBERView.BUTYPBERTable.BUTYPBERRow)
          Get
            ' Same table lookup as BUTYPBER_Row, so a wrong type under the name throws here too.
            Dim tmpTable As BUTYPBERView.BUTYPBERTable = CType(Me.GetSafeChildTableProperties("BUTYPBER"), BUTYPBERView.BUTYPBERTable)
            ' AsEnumerable(Of BUTYPBERRow) gives the index group a typed sequence for For Each.
            ' Its order is the index order, the same order BUTYPBER_Row counts positions in.
            Return tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BUTYPBERView.BUTYPBERTable.BUTYPBERRow)()
          End Get
        End Property
        ''' <summary>
        ''' Reading never adds a row and returns Nothing for a missing position. Writing calls
        ''' BUTYPBER_Row with ensureRow True. Example: setting index 2 on a record with no rows
        ''' creates three rows, and only the third gets the value.
        ''' </summary>
        Public Property BUTYPEl(ByVal index As Integer) As String
          Get
            ' ensureRow keeps its default of False, so a read never pads the child table.
            Dim tmpRow As BUTYPBERView.BUTYPBERTable.BUTYPBERRow = Me.BUTYPBER_Row(index)
            If tmpRow IsNot Nothing Then
              ' Returns the stored value VALUEDB, not the description VALUE.
              Return tmpRow.VALUEDB
            Else
              ' A position past the existing rows reads as Nothing.
              Return Nothing
            End If
          End Get
          Set(ByVal value As String)
            ' Only VALUEDB is written here. Unlike the single-value setters below, VALUE is left
            ' unchanged.
            Me.BUTYPBER_Row(index, True).VALUEDB = value
          End Set
        End Property

#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Returns the single ADRSNR row of this record and creates it on first access. Even a read
        ''' through ADRSNR or ADRSNR_DESC therefore adds a child row when none exists. Only position
        ''' 0 is used, and further rows with the same REFPKEY are ignored.
        ''' </summary>
        Public ReadOnly Property ADRSNR_Row() As ADRSNRTable.ADRSNRRow
          Get
            ' CType throws InvalidCastException if the table registered as "ADRSNR" is not an
            ' ADRSNRTable.
            Dim tmpTable As ADRSNRTable = CType(Me.GetSafeChildTableProperties("ADRSNR"), ADRSNRTable)
            ' The index group of this record. This accessor adds a row only when the group is
            ' empty, so rows created through it never exceed one per PKEY.
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            ' Any count of one or more takes the first branch.
            If Not tmpCollection.Count = 0 Then
              ' Position 0 of the group is returned, whatever its IDX value.
              Return CType(tmpCollection(0), ADRSNRTable.ADRSNRRow)
            Else
              ' The lazily created row keeps the default IDX of 0, which matches the single
              ' position this accessor reads.
              Dim tmpRow As ADRSNRTable.ADRSNRRow = CType(tmpTable.NewRow, ADRSNRTable.ADRSNRRow)
              ' Guid.NewGuid gives each created child row its own key, independent of the record's
              ' key. Only REFPKEY carries the link to the record.
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' If PKEY still holds the initial placeholder from SRECTable.InitRow, the child row
              ' stores that placeholder as REFPKEY. Assign the real key before touching any child
              ' accessor.
              tmpRow.REFPKEY = PKEY
              ' Adding the row puts it into the REFPKEY index, so the next call finds it in the
              ' first branch instead of creating a second one. Example: two reads of ADRSNR on a
              ' fresh record create one ADRSNR row, not two.
              tmpTable.AddRow(tmpRow)
              ' The new row's VALUE and VALUEDB are still at their defaults, so the first read of
              ' ADRSNR or ADRSNR_DESC returns Nothing.
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Stored key of the linked value (VALUEDB). Its display text is ADRSNR_DESC.
        ''' </summary>
        Public Property ADRSNR() As String
          Get
            ' Reads VALUEDB of the row ADRSNR_Row supplies, which may have just been created by
            ' this read.
            Return Me.ADRSNR_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The row is fetched once and reused by With, so the comparison and both writes hit
            ' the same row.
            With Me.ADRSNR_Row
              ' Writes happen only when Compare.String reports a difference. Setting the current
              ' value again leaves VALUE as it was, even if VALUE had been set to a different
              ' description.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' VALUEDB and VALUE are set together. After a change the description equals the
                ' raw value until something else overwrites VALUE.
                .VALUEDB = value
                ' Example: with VALUEDB "A" and VALUE "Alpha", setting "B" leaves both as "B".
                ' Setting "B" again then writes nothing.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this also creates the ADRSNR row if it is missing.
        ''' </summary>
        Public ReadOnly Property ADRSNR_DESC() As String
          Get
            ' Reads VALUE, which after any change made through the ADRSNR setter holds the same
            ' text as VALUEDB.
            Return Me.ADRSNR_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row: the first row for this PKEY is used, or a new
        ''' one is created and added on any access.
        ''' </summary>
        Public ReadOnly Property AKFAMSL_Row() As AKFAMSLTable.AKFAMSLRow
          Get
            ' The table is fetched by the fixed name "AKFAMSL", which AKFAMSLTable passes to its
            ' base constructor.
            Dim tmpTable As AKFAMSLTable = CType(Me.GetSafeChildTableProperties("AKFAMSL"), AKFAMSLTable)
            ' This record's group in the REFPKEY index of AKFAMSL, keyed by the current PKEY.
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), AKFAMSLTable.AKFAMSLRow)
            Else
              Dim tmpRow As AKFAMSLTable.AKFAMSLRow = CType(tmpTable.NewRow, AKFAMSLTable.AKFAMSLRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' REFPKEY gets this record's PKEY as it is now. A later lookup under a different
              ' PKEY value would not find this row.
              tmpRow.REFPKEY = PKEY
              ' After AddRow this row is in the group for this PKEY, so later calls return it from
              ' the first branch.
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same rule as ADRSNR: writes happen only on change, and then VALUEDB and VALUE both
        ''' receive the new value.
        ''' </summary>
        Public Property AKFAMSL() As String
          Get
            ' Returns VALUEDB. On a record without an AKFAMSL row, AKFAMSL_Row first creates one.
            Return Me.AKFAMSL_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.AKFAMSL_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE mirrors the new VALUEDB. A description written to VALUE by other code is
                ' replaced on every real change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the AKFAMSL row.
        ''' </summary>
        Public ReadOnly Property AKFAMSL_DESC() As String
          Get
            ' Reads VALUE. The row it reads comes from AKFAMSL_Row, which adds one when the group
            ' is empty.
            Return Me.AKFAMSL_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row, applied to FORMBRIEF.
        ''' </summary>
        Public ReadOnly Property FORMBRIEF_Row() As FORMBRIEFTable.FORMBRIEFRow
          Get
            ' The table registered as "FORMBRIEF" must be a FORMBRIEFTable, or CType throws.
            Dim tmpTable As FORMBRIEFTable = CType(Me.GetSafeChildTableProperties("FORMBRIEF"), FORMBRIEFTable)
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), FORMBRIEFTable.FORMBRIEFRow)
            Else
              Dim tmpRow As FORMBRIEFTable.FORMBRIEFRow = CType(tmpTable.NewRow, FORMBRIEFTable.FORMBRIEFRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' The child row points at this record through REFPKEY. Its own PKEY is the GUID set
              ' just above.
              tmpRow.REFPKEY = PKEY
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same change-only write of VALUEDB and VALUE as ADRSNR.
        ''' </summary>
        Public Property FORMBRIEF() As String
          Get
            ' The stored value VALUEDB of the record's FORMBRIEF row.
            Return Me.FORMBRIEF_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.FORMBRIEF_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is overwritten with the same text as VALUEDB whenever Compare.String
                ' reports a difference.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the FORMBRIEF row.
        ''' </summary>
        Public ReadOnly Property FORMBRIEF_DESC() As String
          Get
            ' The description column of the FORMBRIEF row. It also appears in SRECView as
            ' FORMBRIEF_VALUE.
            Return Me.FORMBRIEF_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row, applied to P14GRUID.
        ''' </summary>
        Public ReadOnly Property P14GRUID_Row() As P14GRUIDTable.P14GRUIDRow
          Get
            ' The table registered as "P14GRUID" must be a P14GRUIDTable, or CType throws.
            Dim tmpTable As P14GRUIDTable = CType(Me.GetSafeChildTableProperties("P14GRUID"), P14GRUIDTable)
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), P14GRUIDTable.P14GRUIDRow)
            Else
              Dim tmpRow As P14GRUIDTable.P14GRUIDRow = CType(tmpTable.NewRow, P14GRUIDTable.P14GRUIDRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' The REFPKEY value is what the index lookup two lines up in a later call matches
              ' against PKEY.
              tmpRow.REFPKEY = PKEY
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same change-only write of VALUEDB and VALUE as ADRSNR.
        ''' </summary>
        Public Property P14GRUID() As String
          Get
            ' The stored value VALUEDB of the record's P14GRUID row.
            Return Me.P14GRUID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.P14GRUID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' As with the other single-value setters, VALUE follows VALUEDB only on an actual
                ' change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the P14GRUID row.
        ''' </summary>
        Public ReadOnly Property P14GRUID_DESC() As String
          Get
            ' The description column of the P14GRUID row. SRECView shows it as P14GRUID_VALUE.
            Return Me.P14GRUID_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row, applied to STANDORT.
        ''' </summary>
        Public ReadOnly Property STANDORT_Row() As STANDORTTable.STANDORTRow
          Get
            ' The table registered as "STANDORT" must be a STANDORTTable, or CType throws.
            Dim tmpTable As STANDORTTable = CType(Me.GetSafeChildTableProperties("STANDORT"), STANDORTTable)
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), STANDORTTable.STANDORTRow)
            Else
              Dim tmpRow As STANDORTTable.STANDORTRow = CType(tmpTable.NewRow, STANDORTTable.STANDORTRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' Sets the link to this record before AddRow, so the row is indexed under the
              ' current PKEY.
              tmpRow.REFPKEY = PKEY
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Same change-only write of VALUEDB and VALUE as ADRSNR.
        ''' </summary>
        Public Property STANDORT() As String
          Get
            ' The stored value VALUEDB of the record's STANDORT row.
            Return Me.STANDORT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.STANDORT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is set to the same string, so STANDORT_DESC equals STANDORT right after a
                ' change.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the STANDORT row.
        ''' </summary>
        Public ReadOnly Property STANDORT_DESC() As String
          Get
            ' The description column of the STANDORT row. SRECView shows it as STANDORT_VALUE.
            Return Me.STANDORT_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row, applied to the USERDATAENIDBER child table.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' The table registered as "USERDATAENIDBER" must be a USERDATAENIDBERTable, or CType
            ' throws. SRECView does not flatten this table, so this accessor and LastModifiedBy
            ' are how a row reaches it.
            Dim tmpTable As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim tmpRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(tmpTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' Ties the new user row to this record. Its ID columns stay at their defaults.
              tmpRow.REFPKEY = PKEY
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' LastModifiedBy is stored in the USERDATAENIDBER child row, not in USERÄN1, USERÄN2 or
        ''' USERÄN3 of the main table. Only VALUEDB and VALUE are used, and the ID columns of that
        ''' table are never touched here.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            ' Returns VALUEDB of the USERDATAENIDBER row. A first read on a record creates that
            ' row.
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE follows VALUEDB on a change, just as in the ADRSNR setter.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the USERDATAENIDBER row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            ' The description column of the USERDATAENIDBER row. No SRECView column exposes it.
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property
#End Region
#Region "1. Stufe"
        ''' <summary>
        ''' Same lazy single-row rule as ADRSNR_Row, applied to the USERDATZUIDBER child table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' The table registered as "USERDATZUIDBER" must be a USERDATZUIDBERTable, or CType
            ' throws. Like the other user table, it is reached only through this accessor and
            ' Author.
            Dim tmpTable As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim tmpCollection As ObroFen.Data.Collections.ModelRowCollection = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn).Rows(PKEY)
            If Not tmpCollection.Count = 0 Then
              Return CType(tmpCollection(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim tmpRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(tmpTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
              tmpRow.PKEY = Guid.NewGuid.ToString("N")
              ' Ties the new user row to this record through REFPKEY.
              tmpRow.REFPKEY = PKEY
              tmpTable.AddRow(tmpRow)
              Return tmpRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Author is stored in the USERDATZUIDBER child row, not in USERZU of the main table. It
        ''' uses the same change-only write of VALUEDB and VALUE.
        ''' </summary>
        Public Property Author() As String
          Get
            ' Returns VALUEDB of the USERDATZUIDBER row. A first read on a record creates that
            ' row.
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE receives the same string as VALUEDB whenever Compare.String reports a
                ' difference.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reading this may create the USERDATZUIDBER row.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            ' The description column of the USERDATZUIDBER row. No SRECView column exposes it.
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "ADRSNRTable"
    ''' <summary>
    ''' Child table holding the ADRSNR value of an SREC record. Each row links to its record through
    ''' REFPKEY.
    ''' </summary>
    Public Class ADRSNRTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is set to RowIdentifier by InitRow. The SRECRow accessors then replace it with a
      ''' GUID.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning SREC record. SRECRow's index lookup is keyed on this
      ''' column, and it is the child side of the SREC_ADRSNR relation.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX defaults to 0. Rows created by the single-value accessors keep that value.
      ''' </summary>
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' VALUE is what SRECRow.ADRSNR_DESC returns. The SRECRow setter copies every new VALUEDB
      ''' into it.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      ''' <summary>
      ''' SRECRow never touches VALUEFIC, VALUEQMODE or VALUEINFOCONDPARAM. They are read and
      ''' written only through ADRSNRRow and the flattened SRECView columns.
      ''' </summary>
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' VALUEDB is the column SRECRow.ADRSNR reads and writes. It is added last in AddColumns but
      ''' comes second in the view group.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used only by Clone. This path takes no parent table.
      ''' </summary>
      Protected Sub New()
        ' Uses the one-argument base constructor, so the clone gets only the name "ADRSNR" and no
        ' parent table.
        MyBase.New("ADRSNR")

        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' The parent SRECTable is passed to the base constructor. It is the only link the table gets
      ''' to its parent here.
      ''' </summary>
      Public Sub New(ByVal parentTable As SRECTable)
        ' The name "ADRSNR" fixed here is the key every lookup of this table uses: CreateRelation,
        ' SRECView.CreateColumns and SRECRow.ADRSNR_Row.
        MyBase.New("ADRSNR", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Same clone pattern as SRECTable.Clone: an empty table from the protected constructor,
        ' finished by InitClone.
        Return Me.InitClone(New ADRSNRTable)
      End Function
      ''' <summary>
      ''' Eight columns in this order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
      ''' VALUEINFOCONDPARAM, VALUEDB. SRECView flattens the last five, in alphabetical order.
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
      ''' The key starts as the row's RowIdentifier, so a freshly created row has a distinct key
      ''' before any GUID is assigned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' SRECTable.InitRow gives every record the same placeholder. Here each child row starts
        ' with its own RowIdentifier as key.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' NewRow only builds the row and runs InitRow. The SRECRow accessors then set PKEY and
        ' REFPKEY and call AddRow.
        Return InitRow(New ADRSNRRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Names the ADRSNRRow class that NewRow constructs.
          Return GetType(ADRSNRRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a first-level child of the main table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ADRSNRTable. Each property casts _container to ADRSNRTable with DirectCast,
      ''' which throws if the row belongs to another table class.
      ''' </summary>
      Public Class ADRSNRRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As ADRSNRTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        ''' <summary>
        ''' The key column. SRECRow writes a GUID here when it creates the row.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' SRECRow writes the parent record's PKEY here before AddRow, so the row lands in the
        ''' right index group.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Integer column, read and written with Get(Of Integer) and Set(Of Integer).
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSNRTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, ADRSNRTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The description value, exposed on SRECRow as ADRSNR_DESC.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The stored value, exposed on SRECRow as ADRSNR.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, ADRSNRTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "AKFAMSLTable"
    ''' <summary>
    ''' Child table for AKFAMSL. Its layout and rules are identical to ADRSNRTable.
    ''' </summary>
    Public Class AKFAMSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same eight columns and defaults as ADRSNRTable. Only the table name and the row class
      ''' differ.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("AKFAMSL")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' The name "AKFAMSL" is what SRECView.CreateColumns, the SREC_AKFAMSL relation and
        ' SRECRow.AKFAMSL_Row look up.
        MyBase.New("AKFAMSL", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty AKFAMSLTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New AKFAMSLTable)
      End Function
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds an AKFAMSLRow and gives it its RowIdentifier key. Adding it to the table is left
        ' to the caller.
        Return InitRow(New AKFAMSLRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKFAMSLRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for AKFAMSL. Its properties cast _container to AKFAMSLTable.
      ''' </summary>
      Public Class AKFAMSLRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As AKFAMSLTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' SRECRow.AKFAMSL_Row fills this with the record's PKEY.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, AKFAMSLTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, AKFAMSLTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.AKFAMSL. The view shows it as AKFAMSL_VALUEDB.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, AKFAMSLTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "FORMBRIEFTable"
    ''' <summary>
    ''' Child table for FORMBRIEF. Its layout and rules are identical to ADRSNRTable.
    ''' </summary>
    Public Class FORMBRIEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same eight columns and defaults as ADRSNRTable, under the name "FORMBRIEF".
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("FORMBRIEF")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' "FORMBRIEF" is the lookup key for CreateColumns, the SREC_FORMBRIEF relation and
        ' SRECRow.FORMBRIEF_Row.
        MyBase.New("FORMBRIEF", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty FORMBRIEFTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New FORMBRIEFTable)
      End Function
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds a FORMBRIEFRow and gives it its RowIdentifier key.
        Return InitRow(New FORMBRIEFRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FORMBRIEFRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for FORMBRIEF. Its properties cast _container to FORMBRIEFTable.
      ''' </summary>
      Public Class FORMBRIEFRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As FORMBRIEFTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the owning record's PKEY, set by SRECRow.FORMBRIEF_Row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, FORMBRIEFTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, FORMBRIEFTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.FORMBRIEF. The view shows it as FORMBRIEF_VALUEDB.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, FORMBRIEFTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "P14GRUIDTable"
    ''' <summary>
    ''' Child table for P14GRUID. Its layout and rules are identical to ADRSNRTable.
    ''' </summary>
    Public Class P14GRUIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same eight columns and defaults as ADRSNRTable, under the name "P14GRUID".
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("P14GRUID")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' "P14GRUID" is the lookup key for CreateColumns, the SREC_P14GRUID relation and
        ' SRECRow.P14GRUID_Row.
        MyBase.New("P14GRUID", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty P14GRUIDTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New P14GRUIDTable)
      End Function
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds a P14GRUIDRow and gives it its RowIdentifier key.
        Return InitRow(New P14GRUIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(P14GRUIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for P14GRUID. Its properties cast _container to P14GRUIDTable.
      ''' </summary>
      Public Class P14GRUIDRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As P14GRUIDTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the owning record's PKEY, set by SRECRow.P14GRUID_Row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, P14GRUIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, P14GRUIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.P14GRUID_DESC. The view shows it as P14GRUID_VALUE.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, P14GRUIDTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "STANDORTTable"
    ''' <summary>
    ''' Child table for STANDORT. Its layout and rules are identical to ADRSNRTable.
    ''' </summary>
    Public Class STANDORTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same eight columns and defaults as ADRSNRTable, under the name "STANDORT".
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("STANDORT")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' "STANDORT" is the lookup key for CreateColumns, the SREC_STANDORT relation and
        ' SRECRow.STANDORT_Row.
        MyBase.New("STANDORT", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty STANDORTTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New STANDORTTable)
      End Function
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds a STANDORTRow and gives it its RowIdentifier key.
        Return InitRow(New STANDORTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(STANDORTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for STANDORT. Its properties cast _container to STANDORTTable.
      ''' </summary>
      Public Class STANDORTRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As STANDORTTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the owning record's PKEY, set by SRECRow.STANDORT_Row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, STANDORTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, STANDORTTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.STANDORT_DESC. The view shows it as STANDORT_VALUE.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.STANDORT. The view shows it as STANDORT_VALUEDB.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, STANDORTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, STANDORTTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "USERDATAENIDBERTable"
    ''' <summary>
    ''' User child table. It has an ID column group next to the VALUE group. The SRECRow accessors
    ''' read and write only VALUEDB and VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Thirteen columns in all: the same PKEY, REFPKEY and IDX as the other children, then five
      ''' ID columns, then five VALUE columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Filled by SRECRow.USERDATAENIDBER_Row with the record's PKEY, and the child side of the
      ''' SREC_USERDATAENIDBER relation.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The ID columns are carried in the table but never set by the accessors of SRECRow.
      ''' </summary>
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      ''' <summary>
      ''' VALUE and VALUEDB are the two columns LastModifiedBy_DESC and LastModifiedBy use.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' "USERDATAENIDBER" is the lookup key for the relation and for
        ' SRECRow.USERDATAENIDBER_Row. SRECView never fetches it.
        MyBase.New("USERDATAENIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty USERDATAENIDBERTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New USERDATAENIDBERTable)
      End Function
      ''' <summary>
      ''' The ID group is added before the VALUE group, so VALUEDB is the thirteenth and last
      ''' column.
      ''' </summary>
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds a USERDATAENIDBERRow and gives it its RowIdentifier key.
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for USERDATAENIDBER, with a typed property for each of the thirteen columns.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.LastModifiedBy.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "USERDATZUIDBERTable"
    ''' <summary>
    ''' Second user child table. It has the same layout as USERDATAENIDBERTable and backs
    ''' SRECRow.Author.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same thirteen-column layout as USERDATAENIDBERTable, under the name "USERDATZUIDBER".
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The ID columns are carried in the table but never set by the accessors of SRECRow.
      ''' </summary>
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      ''' <summary>
      ''' VALUE and VALUEDB are the two columns Author_DESC and Author use.
      ''' </summary>
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("USERDATZUIDBER")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal parentTable As SRECTable)
        ' "USERDATZUIDBER" is the lookup key for the relation and for SRECRow.USERDATZUIDBER_Row.
        MyBase.New("USERDATZUIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' An empty USERDATZUIDBERTable from the protected constructor, passed to InitClone.
        Return Me.InitClone(New USERDATZUIDBERTable)
      End Function
      ''' <summary>
      ''' PKEY, REFPKEY and IDX first, then the five ID columns, then the five VALUE columns.
      ''' </summary>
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
      ''' The key starts as RowIdentifier, as in ADRSNRTable.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Builds a USERDATZUIDBERRow and gives it its RowIdentifier key.
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubNodeStufe1
        End Get
      End Property

      ''' <summary>
      ''' Row class for USERDATZUIDBER. Its properties cast _container to USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Columns"
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the owning record's PKEY, set by SRECRow.USERDATZUIDBER_Row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backs SRECRow.Author.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class
#End Region
#Region "SRECRowView"
    Partial Public Class SRECRowView
      Inherits ObroFen.Data.ModelRowView

#Region "Columns"
      ''' <summary>
      ''' System.ComponentModel.DisplayName sets the name that TypeDescriptor-based consumers, such
      ''' as bound grids, show for the property. Here it drops the SREC_ prefix, so the column reads
      ''' ADRSSZ.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSSZ")> _
      Public Property SREC_ADRSSZ() As String
        Get
          ' The container must be an SRECView, because each property reads the column field of
          ' that class.
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_ADRSSZColumn)
        End Get
        Set(ByVal value As String)
          ' The setter goes through the same view column as the getter, which CreateColumns built
          ' over ct.ADRSSZColumn.
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_ADRSSZColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("BEMTXT")> _
      Public Property SREC_BEMTXT() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_BEMTXTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_BEMTXTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Date properties use Get(Of Date) and Set(Of Date), matching the ModelColumn(Of Date, Date)
      ''' view columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATUMÄN1")> _
      Public Property SREC_DATUMÄN1() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN1Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN2")> _
      Public Property SREC_DATUMÄN2() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN2Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMÄN3")> _
      Public Property SREC_DATUMÄN3() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN3Column)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_DATUMÄN3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATUMZU")> _
      Public Property SREC_DATUMZU() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_DATUMZUColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_DATUMZUColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The only Integer property of the row view. Its type argument matches SREC_ISTTAXColumn.
      ''' </summary>
      <System.ComponentModel.DisplayName("ISTTAX")> _
      Public Property SREC_ISTTAX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, SRECView).SREC_ISTTAXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(Me._container, SRECView).SREC_ISTTAXColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Exposes the record key as an editable property under the display name PKEY.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property SREC_PKEY() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_PKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' RGDATUMBIS comes before RGDATUMVON here, following the alphabetical order of
      ''' CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayName("RGDATUMBIS")> _
      Public Property SREC_RGDATUMBIS() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_RGDATUMBISColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_RGDATUMBISColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("RGDATUMVON")> _
      Public Property SREC_RGDATUMVON() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_RGDATUMVONColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_RGDATUMVONColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("SORTOPT")> _
      Public Property SREC_SORTOPT() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_SORTOPTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_SORTOPTColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("STATUS")> _
      Public Property SREC_STATUS() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_STATUSColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_STATUSColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("STATUSDAT")> _
      Public Property SREC_STATUSDAT() As Date
        Get
          Return Me.Get(Of Date)(CType(Me._container, SRECView).SREC_STATUSDATColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(CType(Me._container, SRECView).SREC_STATUSDATColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("SUBSTART")> _
      Public Property SREC_SUBSTART() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_SUBSTARTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_SUBSTARTColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("SUBSTTEIL")> _
      Public Property SREC_SUBSTTEIL() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_SUBSTTEILColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_SUBSTTEILColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' USERÄN1 through USERÄN3 and USERZU are main-table strings with no link to the user child
      ''' tables.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERÄN1")> _
      Public Property SREC_USERÄN1() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_USERÄN1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_USERÄN1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN2")> _
      Public Property SREC_USERÄN2() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_USERÄN2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_USERÄN2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERÄN3")> _
      Public Property SREC_USERÄN3() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_USERÄN3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_USERÄN3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("USERZU")> _
      Public Property SREC_USERZU() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).SREC_USERZUColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).SREC_USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is ADRSNR_DESC, matching the SRECRow property that reads VALUE. The
      ''' VALUEDB column below is shown as plain ADRSNR. The other groups follow the same pairing.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSNR_DESC")> _
      Public Property ADRSNR_VALUE() As String
        Get
          ' Reads through the view column that wraps ADRSNRTable's VALUE. Unlike
          ' SRECRow.ADRSNR_DESC, it never goes through ADRSNR_Row, so it adds no child row.
          Return Me.Get(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name matches SRECRow.ADRSNR, which reads and writes VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSNR")> _
      Public Property ADRSNR_VALUEDB() As String
        Get
          ' Writes only VALUEDB. VALUE is left as it is, unlike SRECRow.ADRSNR, which copies the
          ' new value into both.
          Return Me.Get(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The remaining three suffixes keep the prefixed name as their display name. Only VALUE and
      ''' VALUEDB are renamed to match SRECRow.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSNR_VALUEFIC")> _
      Public Property ADRSNR_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEFICColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Maps to the child's VALUEINFOCONDPARAM, which SRECRow itself never reads.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSNR_VALUEINFOCONDPARAM")> _
      Public Property ADRSNR_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The last ADRSNR property, mapping the child's VALUEQMODE.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSNR_VALUEQMODE")> _
      Public Property ADRSNR_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).ADRSNR_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as AKFAMSL_DESC, the name under which SRECRow exposes VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKFAMSL_DESC")> _
      Public Property AKFAMSL_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as AKFAMSL, matching SRECRow.AKFAMSL. Setting it here writes VALUEDB alone.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKFAMSL")> _
      Public Property AKFAMSL_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The prefixed display name is kept, as for every VALUEFIC property.
      ''' </summary>
      <System.ComponentModel.DisplayName("AKFAMSL_VALUEFIC")> _
      Public Property AKFAMSL_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AKFAMSL_VALUEINFOCONDPARAM")> _
      Public Property AKFAMSL_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AKFAMSL_VALUEQMODE")> _
      Public Property AKFAMSL_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).AKFAMSL_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as FORMBRIEF_DESC, the name under which SRECRow exposes VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("FORMBRIEF_DESC")> _
      Public Property FORMBRIEF_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as FORMBRIEF, matching SRECRow.FORMBRIEF. Setting it here writes VALUEDB alone.
      ''' </summary>
      <System.ComponentModel.DisplayName("FORMBRIEF")> _
      Public Property FORMBRIEF_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The prefixed display name is kept for FORMBRIEF's VALUEFIC.
      ''' </summary>
      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEFIC")> _
      Public Property FORMBRIEF_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEINFOCONDPARAM")> _
      Public Property FORMBRIEF_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEQMODE")> _
      Public Property FORMBRIEF_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).FORMBRIEF_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as P14GRUID_DESC, the name under which SRECRow exposes VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("P14GRUID_DESC")> _
      Public Property P14GRUID_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as P14GRUID, matching SRECRow.P14GRUID. Setting it here writes VALUEDB alone.
      ''' </summary>
      <System.ComponentModel.DisplayName("P14GRUID")> _
      Public Property P14GRUID_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The prefixed display name is kept for P14GRUID's VALUEFIC.
      ''' </summary>
      <System.ComponentModel.DisplayName("P14GRUID_VALUEFIC")> _
      Public Property P14GRUID_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("P14GRUID_VALUEINFOCONDPARAM")> _
      Public Property P14GRUID_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("P14GRUID_VALUEQMODE")> _
      Public Property P14GRUID_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).P14GRUID_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as STANDORT_DESC, the name under which SRECRow exposes VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT_DESC")> _
      Public Property STANDORT_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).STANDORT_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).STANDORT_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as STANDORT, matching SRECRow.STANDORT. Setting it here writes VALUEDB alone.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT")> _
      Public Property STANDORT_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).STANDORT_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).STANDORT_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The prefixed display name is kept for STANDORT's VALUEFIC.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT_VALUEFIC")> _
      Public Property STANDORT_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).STANDORT_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).STANDORT_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("STANDORT_VALUEINFOCONDPARAM")> _
      Public Property STANDORT_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).STANDORT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).STANDORT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The last property of the row view. It maps the final view column that CreateColumns adds.
      ''' </summary>
      <System.ComponentModel.DisplayName("STANDORT_VALUEQMODE")> _
      Public Property STANDORT_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, SRECView).STANDORT_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(Me._container, SRECView).STANDORT_VALUEQMODEColumn, value)
        End Set
      End Property

#End Region
    End Class
#End Region

  End Class
End Namespace
