' Models the LKOSST02 segment as a head table, eight child tables and a flat view over both.
' LKOSST02Table keeps sixteen columns. Its public constructor builds eight child tables and links
' each child's REFPKEY to the head's PKEY. LKOSST02Row shows each child as a code string that
' reads and writes the first child row whose REFPKEY equals the head row's PKEY, and creates that
' row on first access. LKOSST02View wraps 55 of these columns under names of the form
' <table>_<column> and finds the tables by the names they were built with, so those strings must
' stay in step.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections.ModelRowCollection
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.ModelTable

Namespace BaseTypes.P6.LKOS
    
    Partial Public Class LKOSST02View
        Inherits ObroFen.Data.Specialized.ModelView
#Region "class-code "
#Region "Constructors"
        ''' <summary>
        ''' Returns a new instance of <see cref="LKOSST02View">view</see>.
        ''' </summary>
        Public Sub New(ByVal mt As LKOSST02Table)
            ' Every constructor passes the same view name "LKOS_LKOSST02"; only the parent
            ' argument differs. This overload binds the view straight to the table mt with no
            ' relation, and it is the one CreateView uses when it gets no parent row.
            MyBase.New("LKOS_LKOSST02", mt)
        End Sub
        ''' <summary>
        ''' Returns a new instance of <see cref="LKOSST02View">view</see> coupled with parent view/row of type <see cref="LKOSView.LKOSRowView"/>.
        '''  </summary>
        Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            ' Used when the parent is a row view of the LKOS view. The relation is the one
            ' CreateView received, passed on unchanged.
            MyBase.New("LKOS_LKOSST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns a new instance of <see cref="LKOSST02View">view</see> coupled with parent row of type <see cref="LKOSView.LKOSTable.LKOSRow"/>.
        '''  </summary>
        Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
            ' Same as the overload above, but for a plain LKOSRow taken from the LKOS table rather
            ' than through a view.
            MyBase.New("LKOS_LKOSST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns a new instance of <see cref="LKOSST02View">view</see> coupled with parent view/row of type <see cref="LKOSST02View.LKOSST02RowView"/>.
        '''  </summary>
        Public Sub New(ByVal parentRow As LKOSST02View.LKOSST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            ' A view can also hang under another LKOSST02 row, so this overload and the next
            ' accept LKOSST02 rows as parents. CreateView tests for these two types after the two
            ' LKOS types.
            MyBase.New("LKOS_LKOSST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns a new instance of <see cref="LKOSST02View">view</see> coupled with parent row of type <see cref="LKOSST02View.LKOSST02Table.LKOSST02Row"/>.
        '''  </summary>
        Public Sub New(ByVal parentRow As LKOSST02View.LKOSST02Table.LKOSST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            ' Raw-row counterpart of the LKOSST02RowView overload; CreateView tries it last,
            ' before falling back to the base class.
            MyBase.New("LKOS_LKOSST02", parentRow, relation)
        End Sub

#End Region
        ''' <summary>
        ''' Builds the flat column list of the view. Each ModelColumn(Of T, T) gets a view name made
        ''' from table name, underscore and column name, plus the source column of the typed table.
        ''' For example, LKOSST02_FAKTOR reads FAKTOR of the head table and ABRCODE_VALUEDB reads
        ''' VALUEDB of ABRCODE. The order of the Columns.Add calls is the column order of the view:
        ''' twelve head columns, then the children in the order ABRCODE, BEAGRU, FREMDWSL, IDCODE,
        ''' KNDAKTIVCD, KNDCODE, SECID, UIDBEA.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys looked up in _tables are the same strings each table class passes to
            ' MyBase.New. If the entry under a key is of another class, DirectCast throws
            ' InvalidCastException instead of converting it. Renaming a table therefore means
            ' changing both places.
            Dim t0 As LKOSST02View.LKOSST02Table = DirectCast(_tables.Value("LKOSST02"), LKOSST02View.LKOSST02Table)
            ' Only the head table and the eight child tables whose columns the view exposes are
            ' fetched here. The LKOS parent table adds no columns to this view.
            Dim t3 As LKOSST02View.ABRCODETable = DirectCast(_tables.Value("ABRCODE"), LKOSST02View.ABRCODETable)
            Dim t4 As LKOSST02View.BEAGRUTable = DirectCast(_tables.Value("BEAGRU"), LKOSST02View.BEAGRUTable)
            Dim t5 As LKOSST02View.FREMDWSLTable = DirectCast(_tables.Value("FREMDWSL"), LKOSST02View.FREMDWSLTable)
            Dim t6 As LKOSST02View.IDCODETable = DirectCast(_tables.Value("IDCODE"), LKOSST02View.IDCODETable)
            Dim t7 As LKOSST02View.KNDAKTIVCDTable = DirectCast(_tables.Value("KNDAKTIVCD"), LKOSST02View.KNDAKTIVCDTable)
            Dim t8 As LKOSST02View.KNDCODETable = DirectCast(_tables.Value("KNDCODE"), LKOSST02View.KNDCODETable)
            Dim t9 As LKOSST02View.SECIDTable = DirectCast(_tables.Value("SECID"), LKOSST02View.SECIDTable)
            Dim t10 As LKOSST02View.UIDBEATable = DirectCast(_tables.Value("UIDBEA"), LKOSST02View.UIDBEATable)
            ' Head-table columns come first. PKEY, REFPKEY, REFPKEYMAIN and IDX are left out, so
            ' only the twelve data columns from FAKTOR to RGWBTR appear. Each pair of lines stores
            ' the column in its protected field and then adds it. The public ...Column properties
            ' below return those fields, so they stay Nothing until this method has run.
            _LKOSST02_FAKTORColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_FAKTOR", t0.FAKTORColumn)
            Columns.Add(_LKOSST02_FAKTORColumn)
            _LKOSST02_BTRCODEColumn = New ModelColumn(Of System.String, System.String)("LKOSST02_BTRCODE", t0.BTRCODEColumn)
            Columns.Add(_LKOSST02_BTRCODEColumn)
            _LKOSST02_FREMDWBTRColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_FREMDWBTR", t0.FREMDWBTRColumn)
            Columns.Add(_LKOSST02_FREMDWBTRColumn)
            _LKOSST02_OPWBTRColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_OPWBTR", t0.OPWBTRColumn)
            Columns.Add(_LKOSST02_OPWBTRColumn)
            ' WKURSNACHEURO and WKURSVONEURO are Double, while the other numeric head columns are
            ' Decimal. A view column keeps the type of its source, so changing a type means
            ' changing LKOSST02Table, LKOSST02Row, this line and the matching LKOSST02RowView
            ' property together.
            _LKOSST02_WKURSNACHEUROColumn = New ModelColumn(Of System.Double, System.Double)("LKOSST02_WKURSNACHEURO", t0.WKURSNACHEUROColumn)
            Columns.Add(_LKOSST02_WKURSNACHEUROColumn)
            _LKOSST02_WFAKTORNACHEUROColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_WFAKTORNACHEURO", t0.WFAKTORNACHEUROColumn)
            Columns.Add(_LKOSST02_WFAKTORNACHEUROColumn)
            _LKOSST02_WKURSVONEUROColumn = New ModelColumn(Of System.Double, System.Double)("LKOSST02_WKURSVONEURO", t0.WKURSVONEUROColumn)
            Columns.Add(_LKOSST02_WKURSVONEUROColumn)
            _LKOSST02_WFAKTORVONEUROColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_WFAKTORVONEURO", t0.WFAKTORVONEUROColumn)
            Columns.Add(_LKOSST02_WFAKTORVONEUROColumn)
            _LKOSST02_AUSLFKTColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_AUSLFKT", t0.AUSLFKTColumn)
            Columns.Add(_LKOSST02_AUSLFKTColumn)
            _LKOSST02_RABATTColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_RABATT", t0.RABATTColumn)
            Columns.Add(_LKOSST02_RABATTColumn)
            ' PREISST and BTRCODE are the only String columns among the twelve head columns.
            _LKOSST02_PREISSTColumn = New ModelColumn(Of System.String, System.String)("LKOSST02_PREISST", t0.PREISSTColumn)
            Columns.Add(_LKOSST02_PREISSTColumn)
            _LKOSST02_RGWBTRColumn = New ModelColumn(Of System.Decimal, System.Decimal)("LKOSST02_RGWBTR", t0.RGWBTRColumn)
            Columns.Add(_LKOSST02_RGWBTRColumn)
            ' ABRCODE adds six columns: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB
            ' and VALUE1. Its PKEY, REFPKEY and IDX stay hidden, as they do for every child table.
            _ABRCODE_VALUEColumn = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUE", t3.VALUEColumn)
            Columns.Add(_ABRCODE_VALUEColumn)
            _ABRCODE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUEFIC", t3.VALUEFICColumn)
            Columns.Add(_ABRCODE_VALUEFICColumn)
            _ABRCODE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUEQMODE", t3.VALUEQMODEColumn)
            Columns.Add(_ABRCODE_VALUEQMODEColumn)
            _ABRCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ABRCODE_VALUEINFOCONDPARAMColumn)
            _ABRCODE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUEDB", t3.VALUEDBColumn)
            Columns.Add(_ABRCODE_VALUEDBColumn)
            _ABRCODE_VALUE1Column = New ModelColumn(Of System.String, System.String)("ABRCODE_VALUE1", t3.VALUE1Column)
            Columns.Add(_ABRCODE_VALUE1Column)
            ' BEAGRU has the same six-column shape as ABRCODE, VALUE1 included, because
            ' BEAGRUTable also declares VALUE1Column.
            _BEAGRU_VALUEColumn = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUE", t4.VALUEColumn)
            Columns.Add(_BEAGRU_VALUEColumn)
            _BEAGRU_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUEFIC", t4.VALUEFICColumn)
            Columns.Add(_BEAGRU_VALUEFICColumn)
            _BEAGRU_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUEQMODE", t4.VALUEQMODEColumn)
            Columns.Add(_BEAGRU_VALUEQMODEColumn)
            _BEAGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BEAGRU_VALUEINFOCONDPARAMColumn)
            _BEAGRU_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUEDB", t4.VALUEDBColumn)
            Columns.Add(_BEAGRU_VALUEDBColumn)
            _BEAGRU_VALUE1Column = New ModelColumn(Of System.String, System.String)("BEAGRU_VALUE1", t4.VALUE1Column)
            Columns.Add(_BEAGRU_VALUE1Column)
            ' FREMDWSLTable declares no VALUE1Column, so only five view columns are made for
            ' FREMDWSL. Adding a VALUE1 line here would not compile, because t5 has no such
            ' member.
            _FREMDWSL_VALUEColumn = New ModelColumn(Of System.String, System.String)("FREMDWSL_VALUE", t5.VALUEColumn)
            Columns.Add(_FREMDWSL_VALUEColumn)
            _FREMDWSL_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("FREMDWSL_VALUEFIC", t5.VALUEFICColumn)
            Columns.Add(_FREMDWSL_VALUEFICColumn)
            _FREMDWSL_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("FREMDWSL_VALUEQMODE", t5.VALUEQMODEColumn)
            Columns.Add(_FREMDWSL_VALUEQMODEColumn)
            _FREMDWSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("FREMDWSL_VALUEINFOCONDPARAM", t5.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FREMDWSL_VALUEINFOCONDPARAMColumn)
            _FREMDWSL_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("FREMDWSL_VALUEDB", t5.VALUEDBColumn)
            Columns.Add(_FREMDWSL_VALUEDBColumn)
            ' IDCODE follows the five-column FREMDWSL pattern. KNDAKTIVCD, KNDCODE and SECID below
            ' do the same, since none of their tables has VALUE1.
            _IDCODE_VALUEColumn = New ModelColumn(Of System.String, System.String)("IDCODE_VALUE", t6.VALUEColumn)
            Columns.Add(_IDCODE_VALUEColumn)
            _IDCODE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("IDCODE_VALUEFIC", t6.VALUEFICColumn)
            Columns.Add(_IDCODE_VALUEFICColumn)
            _IDCODE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("IDCODE_VALUEQMODE", t6.VALUEQMODEColumn)
            Columns.Add(_IDCODE_VALUEQMODEColumn)
            _IDCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("IDCODE_VALUEINFOCONDPARAM", t6.VALUEINFOCONDPARAMColumn)
            Columns.Add(_IDCODE_VALUEINFOCONDPARAMColumn)
            _IDCODE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("IDCODE_VALUEDB", t6.VALUEDBColumn)
            Columns.Add(_IDCODE_VALUEDBColumn)
            ' KNDAKTIVCD: five columns read from t7, VALUE through VALUEDB.
            _KNDAKTIVCD_VALUEColumn = New ModelColumn(Of System.String, System.String)("KNDAKTIVCD_VALUE", t7.VALUEColumn)
            Columns.Add(_KNDAKTIVCD_VALUEColumn)
            _KNDAKTIVCD_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("KNDAKTIVCD_VALUEFIC", t7.VALUEFICColumn)
            Columns.Add(_KNDAKTIVCD_VALUEFICColumn)
            _KNDAKTIVCD_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("KNDAKTIVCD_VALUEQMODE", t7.VALUEQMODEColumn)
            Columns.Add(_KNDAKTIVCD_VALUEQMODEColumn)
            _KNDAKTIVCD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("KNDAKTIVCD_VALUEINFOCONDPARAM", t7.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KNDAKTIVCD_VALUEINFOCONDPARAMColumn)
            _KNDAKTIVCD_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("KNDAKTIVCD_VALUEDB", t7.VALUEDBColumn)
            Columns.Add(_KNDAKTIVCD_VALUEDBColumn)
            ' KNDCODE: five columns read from t8.
            _KNDCODE_VALUEColumn = New ModelColumn(Of System.String, System.String)("KNDCODE_VALUE", t8.VALUEColumn)
            Columns.Add(_KNDCODE_VALUEColumn)
            _KNDCODE_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("KNDCODE_VALUEFIC", t8.VALUEFICColumn)
            Columns.Add(_KNDCODE_VALUEFICColumn)
            _KNDCODE_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("KNDCODE_VALUEQMODE", t8.VALUEQMODEColumn)
            Columns.Add(_KNDCODE_VALUEQMODEColumn)
            _KNDCODE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("KNDCODE_VALUEINFOCONDPARAM", t8.VALUEINFOCONDPARAMColumn)
            Columns.Add(_KNDCODE_VALUEINFOCONDPARAMColumn)
            _KNDCODE_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("KNDCODE_VALUEDB", t8.VALUEDBColumn)
            Columns.Add(_KNDCODE_VALUEDBColumn)
            ' SECID: five columns read from t9, the last of the five-column children.
            _SECID_VALUEColumn = New ModelColumn(Of System.String, System.String)("SECID_VALUE", t9.VALUEColumn)
            Columns.Add(_SECID_VALUEColumn)
            _SECID_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("SECID_VALUEFIC", t9.VALUEFICColumn)
            Columns.Add(_SECID_VALUEFICColumn)
            _SECID_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("SECID_VALUEQMODE", t9.VALUEQMODEColumn)
            Columns.Add(_SECID_VALUEQMODEColumn)
            _SECID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("SECID_VALUEINFOCONDPARAM", t9.VALUEINFOCONDPARAMColumn)
            Columns.Add(_SECID_VALUEINFOCONDPARAMColumn)
            _SECID_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("SECID_VALUEDB", t9.VALUEDBColumn)
            Columns.Add(_SECID_VALUEDBColumn)
            ' UIDBEA is the last child and has VALUE1 again, so it gets six columns. Totals: 12
            ' head + 6 ABRCODE + 6 BEAGRU + 5 each for FREMDWSL, IDCODE, KNDAKTIVCD, KNDCODE and
            ' SECID + 6 UIDBEA = 55 view columns.
            _UIDBEA_VALUEColumn = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUE", t10.VALUEColumn)
            Columns.Add(_UIDBEA_VALUEColumn)
            _UIDBEA_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUEFIC", t10.VALUEFICColumn)
            Columns.Add(_UIDBEA_VALUEFICColumn)
            _UIDBEA_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUEQMODE", t10.VALUEQMODEColumn)
            Columns.Add(_UIDBEA_VALUEQMODEColumn)
            _UIDBEA_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUEINFOCONDPARAM", t10.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UIDBEA_VALUEINFOCONDPARAMColumn)
            _UIDBEA_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUEDB", t10.VALUEDBColumn)
            Columns.Add(_UIDBEA_VALUEDBColumn)
            ' The last view column added, so it is also the last in column order.
            _UIDBEA_VALUE1Column = New ModelColumn(Of System.String, System.String)("UIDBEA_VALUE1", t10.VALUE1Column)
            Columns.Add(_UIDBEA_VALUE1Column)
        End Sub

#Region "Overrides"

        ''' <summary>
        ''' Wraps each inner row of the head table in an LKOSST02RowView bound to this view. The
        ''' CType expects the inner row to be an LKOSST02Row. An inner row of any other class, such
        ''' as a child-table row, makes this line throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New LKOSST02RowView(Me, CType(innerRow, LKOSST02Table.LKOSST02Row))
        End Function

        ''' <summary>
        ''' Reports LKOSST02RowView, the class NewRow above creates. The two must be changed
        ''' together so that the reported type matches the rows the view hands out.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LKOSST02RowView)
            End Get
        End Property
#End Region
        ''' <summary>
        ''' Backing field of the FAKTOR view column. It is Nothing until CreateColumns assigns it,
        ''' and it is Protected, so a subclass can reach it directly. Every field below follows the
        ''' same pattern.
        ''' </summary>
        Protected _LKOSST02_FAKTORColumn As ModelColumn(Of System.Decimal, System.Decimal)
        ''' <summary>
        ''' LKOSST02RowView reaches the FAKTOR view column through this property. The same
        ''' field-and-property pair repeats for each of the 55 view columns, in the order
        ''' CreateColumns creates them.
        ''' </summary>
        Public ReadOnly Property LKOSST02_FAKTORColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_FAKTORColumn
            End Get
        End Property
        Protected _LKOSST02_BTRCODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property LKOSST02_BTRCODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _LKOSST02_BTRCODEColumn
            End Get
        End Property
        Protected _LKOSST02_FREMDWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_FREMDWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_FREMDWBTRColumn
            End Get
        End Property
        Protected _LKOSST02_OPWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_OPWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_OPWBTRColumn
            End Get
        End Property
        ''' <summary>
        ''' Double-typed, like the WKURSVONEURO pair further down. The other numeric pairs in this
        ''' list are Decimal.
        ''' </summary>
        Protected _LKOSST02_WKURSNACHEUROColumn As ModelColumn(Of System.Double, System.Double)
        Public ReadOnly Property LKOSST02_WKURSNACHEUROColumn As ModelColumn(Of System.Double, System.Double)
            Get
                Return _LKOSST02_WKURSNACHEUROColumn
            End Get
        End Property
        Protected _LKOSST02_WFAKTORNACHEUROColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_WFAKTORNACHEUROColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_WFAKTORNACHEUROColumn
            End Get
        End Property
        ''' <summary>
        ''' Second of the two Double-typed head columns of the view.
        ''' </summary>
        Protected _LKOSST02_WKURSVONEUROColumn As ModelColumn(Of System.Double, System.Double)
        Public ReadOnly Property LKOSST02_WKURSVONEUROColumn As ModelColumn(Of System.Double, System.Double)
            Get
                Return _LKOSST02_WKURSVONEUROColumn
            End Get
        End Property
        Protected _LKOSST02_WFAKTORVONEUROColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_WFAKTORVONEUROColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_WFAKTORVONEUROColumn
            End Get
        End Property
        Protected _LKOSST02_AUSLFKTColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_AUSLFKTColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_AUSLFKTColumn
            End Get
        End Property
        Protected _LKOSST02_RABATTColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_RABATTColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_RABATTColumn
            End Get
        End Property
        ''' <summary>
        ''' String-typed, like BTRCODE. PREISST and BTRCODE are the only non-numeric head columns in
        ''' the view.
        ''' </summary>
        Protected _LKOSST02_PREISSTColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property LKOSST02_PREISSTColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _LKOSST02_PREISSTColumn
            End Get
        End Property
        Protected _LKOSST02_RGWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
        Public ReadOnly Property LKOSST02_RGWBTRColumn As ModelColumn(Of System.Decimal, System.Decimal)
            Get
                Return _LKOSST02_RGWBTRColumn
            End Get
        End Property
        ''' <summary>
        ''' The fields from here on wrap child-table columns. For each child, the VALUEDB column
        ''' carries the code that LKOSST02Row's plain property (for example ABRCODE) reads and
        ''' writes. The VALUE column carries the text its _DESC property returns.
        ''' </summary>
        Protected _ABRCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are passed through unchanged. LKOSST02Row
        ''' has no helper properties for them, so they are reached only through the child rows or
        ''' this view.
        ''' </summary>
        Protected _ABRCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUEFICColumn
            End Get
        End Property
        Protected _ABRCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUEQMODEColumn
            End Get
        End Property
        Protected _ABRCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _ABRCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' VALUE1 view columns exist only for ABRCODE, BEAGRU and UIDBEA, the three child tables
        ''' whose classes declare VALUE1Column.
        ''' </summary>
        Protected _ABRCODE_VALUE1Column As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property ABRCODE_VALUE1Column As ModelColumn(Of System.String, System.String)
            Get
                Return _ABRCODE_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' BEAGRU block: the same six fields as ABRCODE, in the same order.
        ''' </summary>
        Protected _BEAGRU_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUEColumn
            End Get
        End Property
        Protected _BEAGRU_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUEFICColumn
            End Get
        End Property
        Protected _BEAGRU_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUEQMODEColumn
            End Get
        End Property
        Protected _BEAGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BEAGRU_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUEDBColumn
            End Get
        End Property
        Protected _BEAGRU_VALUE1Column As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property BEAGRU_VALUE1Column As ModelColumn(Of System.String, System.String)
            Get
                Return _BEAGRU_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' FREMDWSL starts the run of five-column children, so no VALUE1 pair follows its VALUEDB
        ''' field.
        ''' </summary>
        Protected _FREMDWSL_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property FREMDWSL_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _FREMDWSL_VALUEColumn
            End Get
        End Property
        Protected _FREMDWSL_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property FREMDWSL_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _FREMDWSL_VALUEFICColumn
            End Get
        End Property
        Protected _FREMDWSL_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property FREMDWSL_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _FREMDWSL_VALUEQMODEColumn
            End Get
        End Property
        Protected _FREMDWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property FREMDWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _FREMDWSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _FREMDWSL_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property FREMDWSL_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _FREMDWSL_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' IDCODE block: five fields, ending with VALUEDB.
        ''' </summary>
        Protected _IDCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property IDCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _IDCODE_VALUEColumn
            End Get
        End Property
        Protected _IDCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property IDCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _IDCODE_VALUEFICColumn
            End Get
        End Property
        Protected _IDCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property IDCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _IDCODE_VALUEQMODEColumn
            End Get
        End Property
        Protected _IDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property IDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _IDCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _IDCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property IDCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _IDCODE_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' KNDAKTIVCD block: five fields, ending with VALUEDB.
        ''' </summary>
        Protected _KNDAKTIVCD_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDAKTIVCD_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDAKTIVCD_VALUEColumn
            End Get
        End Property
        Protected _KNDAKTIVCD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDAKTIVCD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDAKTIVCD_VALUEFICColumn
            End Get
        End Property
        Protected _KNDAKTIVCD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDAKTIVCD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDAKTIVCD_VALUEQMODEColumn
            End Get
        End Property
        Protected _KNDAKTIVCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDAKTIVCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDAKTIVCD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _KNDAKTIVCD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDAKTIVCD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDAKTIVCD_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' KNDCODE block: five fields, ending with VALUEDB.
        ''' </summary>
        Protected _KNDCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDCODE_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDCODE_VALUEColumn
            End Get
        End Property
        Protected _KNDCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDCODE_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDCODE_VALUEFICColumn
            End Get
        End Property
        Protected _KNDCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDCODE_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDCODE_VALUEQMODEColumn
            End Get
        End Property
        Protected _KNDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDCODE_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDCODE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _KNDCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property KNDCODE_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _KNDCODE_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' SECID block: five fields, ending with VALUEDB.
        ''' </summary>
        Protected _SECID_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property SECID_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _SECID_VALUEColumn
            End Get
        End Property
        Protected _SECID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property SECID_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _SECID_VALUEFICColumn
            End Get
        End Property
        Protected _SECID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property SECID_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _SECID_VALUEQMODEColumn
            End Get
        End Property
        Protected _SECID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property SECID_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _SECID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _SECID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property SECID_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _SECID_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' UIDBEA fields close the list, and its block again has six fields.
        ''' </summary>
        Protected _UIDBEA_VALUEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUEColumn
            End Get
        End Property
        Protected _UIDBEA_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUEFICColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUEFICColumn
            End Get
        End Property
        Protected _UIDBEA_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUEQMODEColumn
            End Get
        End Property
        Protected _UIDBEA_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _UIDBEA_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUEDBColumn As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Matches the VALUE1 fields of ABRCODE and BEAGRU. This is the last view column.
        ''' </summary>
        Protected _UIDBEA_VALUE1Column As ModelColumn(Of System.String, System.String)
        Public ReadOnly Property UIDBEA_VALUE1Column As ModelColumn(Of System.String, System.String)
            Get
                Return _UIDBEA_VALUE1Column
            End Get
        End Property
#Region "Inner class LKOSST02Table"
        ''' <summary>
        ''' Head table of the segment. It owns the sixteen columns declared as ReadOnly fields
        ''' below. Through its public constructor it also owns the eight child tables and the
        ''' relations that tie each child's REFPKEY to its PKEY. Its rows are LKOSST02Row.
        ''' CreateView builds LKOSST02View instances over it.
        ''' </summary>
        Public Class LKOSST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Called by Clone. It adds the columns and calls InitClass, but it gives the table no
            ''' parent, constructs no child tables and creates no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LKOSST02")
                ' In VB, field initialisers run right after MyBase.New returns. So the column
                ' fields below already hold their objects when AddColumns adds them, in this
                ' constructor and in the public one.
                AddColumns()
                Me.InitClass()
            End Sub



            ''' <summary>
            ''' Builds a head table under the LKOS parent table. The order is columns, child tables,
            ''' relations, then InitClass. The relation calls name the child tables and their
            ''' REFPKEY columns, so they come after CreateChildTables has built those tables. The
            ''' PKEY lookup needs AddColumns to have run first.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
                MyBase.New("LKOSST02", parentTable)
                AddColumns()
                ' Overridable. If a subclass builds a different set of children, the eight
                ' CreateRelation calls below still expect tables named ABRCODE through UIDBEA,
                ' each with a REFPKEY column.
                CreateChildTables()
                ' Each relation runs from this table's PKEY to the child's REFPKEY. This is the
                ' same pair the LKOSST02Row child getters match when they look up a child row.
                ' Names follow LKOSST02_<child>, and all eight pass True as the last argument.
                CreateRelation("LKOSST02_ABRCODE", Columns.Column("PKEY"), Column("ABRCODE", "REFPKEY"), True)
                CreateRelation("LKOSST02_BEAGRU", Columns.Column("PKEY"), Column("BEAGRU", "REFPKEY"), True)
                CreateRelation("LKOSST02_FREMDWSL", Columns.Column("PKEY"), Column("FREMDWSL", "REFPKEY"), True)
                CreateRelation("LKOSST02_IDCODE", Columns.Column("PKEY"), Column("IDCODE", "REFPKEY"), True)
                CreateRelation("LKOSST02_KNDAKTIVCD", Columns.Column("PKEY"), Column("KNDAKTIVCD", "REFPKEY"), True)
                CreateRelation("LKOSST02_KNDCODE", Columns.Column("PKEY"), Column("KNDCODE", "REFPKEY"), True)
                CreateRelation("LKOSST02_SECID", Columns.Column("PKEY"), Column("SECID", "REFPKEY"), True)
                CreateRelation("LKOSST02_UIDBEA", Columns.Column("PKEY"), Column("UIDBEA", "REFPKEY"), True)
                ' InitClass runs last in both constructors, after columns, and here after children
                ' and relations, have been set up.
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' The copy starts from the protected parameterless constructor, so before InitClone it
            ''' has the sixteen columns and InitClass but no child tables or relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New LKOSST02Table)
            End Function
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. Each table instance gets its own column
            ''' objects because these are instance field initialisers. The second argument to
            ''' ModelColumn is Nothing for every column here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN have no view columns in LKOSST02View. They can be reached
            ''' only through LKOSST02Row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only Int32 column. Like the three key columns, it is hidden from the
            ''' view.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            ''' <summary>
            ''' First data column. From FAKTOR on, every column here also has a view column in
            ''' CreateColumns.
            ''' </summary>
            Public ReadOnly FAKTORColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("FAKTOR", Nothing)
            Public ReadOnly BTRCODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("BTRCODE", Nothing)
            Public ReadOnly FREMDWBTRColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("FREMDWBTR", Nothing)
            Public ReadOnly OPWBTRColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("OPWBTR", Nothing)
            ''' <summary>
            ''' WKURSNACHEURO and WKURSVONEURO are Double, unlike the Decimal columns around them.
            ''' The typed properties on LKOSST02Row and LKOSST02RowView carry the same types.
            ''' </summary>
            Public ReadOnly WKURSNACHEUROColumn As ModelColumn(Of System.Double) = New ModelColumn(Of System.Double)("WKURSNACHEURO", Nothing)
            Public ReadOnly WFAKTORNACHEUROColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("WFAKTORNACHEURO", Nothing)
            Public ReadOnly WKURSVONEUROColumn As ModelColumn(Of System.Double) = New ModelColumn(Of System.Double)("WKURSVONEURO", Nothing)
            Public ReadOnly WFAKTORVONEUROColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("WFAKTORVONEURO", Nothing)
            Public ReadOnly AUSLFKTColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("AUSLFKT", Nothing)
            Public ReadOnly RABATTColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("RABATT", Nothing)
            ''' <summary>
            ''' PREISST is String, like BTRCODE. All other data columns here are numeric.
            ''' </summary>
            Public ReadOnly PREISSTColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PREISST", Nothing)
            Public ReadOnly RGWBTRColumn As ModelColumn(Of System.Decimal) = New ModelColumn(Of System.Decimal)("RGWBTR", Nothing)

            ''' <summary>
            ''' Adds all sixteen columns in declaration order, which is the table's column order.
            ''' The public constructor then looks up PKEY by name, so this must run before the
            ''' CreateRelation calls.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(FAKTORColumn)
                Columns.Add(BTRCODEColumn)
                Columns.Add(FREMDWBTRColumn)
                Columns.Add(OPWBTRColumn)
                Columns.Add(WKURSNACHEUROColumn)
                Columns.Add(WFAKTORNACHEUROColumn)
                Columns.Add(WKURSVONEUROColumn)
                Columns.Add(WFAKTORVONEUROColumn)
                Columns.Add(AUSLFKTColumn)
                Columns.Add(RABATTColumn)
                Columns.Add(PREISSTColumn)
                Columns.Add(RGWBTRColumn)
            End Sub
            ''' <summary>
            ''' Builds one instance of each child table with this table as parent, in the order
            ''' ABRCODE, BEAGRU, FREMDWSL, IDCODE, KNDAKTIVCD, KNDCODE, SECID, UIDBEA. Later code
            ''' reaches the children by name: CreateRelation, GetSafeChildTableProperties in the row
            ''' getters, and _tables in the view. The local variables are not read again.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Each child constructor passes its own name and this table to MyBase.New. That
                ' name is the string later lookups use.
                Dim childTable0 = New ABRCODETable(Me)
                Dim childTable1 = New BEAGRUTable(Me)
                Dim childTable2 = New FREMDWSLTable(Me)
                Dim childTable3 = New IDCODETable(Me)
                Dim childTable4 = New KNDAKTIVCDTable(Me)
                Dim childTable5 = New KNDCODETable(Me)
                Dim childTable6 = New SECIDTable(Me)
                Dim childTable7 = New UIDBEATable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives an
            ''' unparented view and parentRelation is ignored. The four TypeOf branches cover LKOS
            ''' and LKOSST02 parents, each as a row view or a raw row, and the first matching branch
            ''' wins. Example: an LKOSView.LKOSRowView yields New LKOSST02View(parentRow,
            ''' parentRelation). Any other type goes to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' No parent row means a root view bound directly to this table through the
                ' single-argument constructor.
                If parentRow Is Nothing Then
                    Return New LKOSST02View(Me)
                ElseIf TypeOf parentRow Is LKOSView.LKOSRowView Then
                    ' CType cannot fail here because TypeOf has just confirmed the type. The same
                    ' holds for the three branches below.
                    Return New LKOSST02View(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
                ElseIf TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then
                    Return New LKOSST02View(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
                ElseIf TypeOf parentRow Is LKOSST02View.LKOSST02RowView Then
                    Return New LKOSST02View(CType(parentRow, LKOSST02View.LKOSST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is LKOSST02View.LKOSST02Table.LKOSST02Row Then
                    Return New LKOSST02View(CType(parentRow, LKOSST02View.LKOSST02Table.LKOSST02Row), parentRelation)
                End If
                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' NewRow calls this for each new row. It writes the row's RowIdentifier into the
            ''' primary key column, so a fresh row is keyed before any caller sets PKEY. All eight
            ''' child tables carry the same override.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PrimaryKeyColumn is bracketed because it is used as an index into the row, not
                ' as a statement keyword.
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates an LKOSST02Row bound to this table and keys it through InitRow. Adding it to
            ''' the table is a separate step; the child getters in LKOSST02Row show the pattern,
            ''' calling AddRow after NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LKOSST02Row(Me))
            End Function

            ''' <summary>
            ''' Must name the class NewRow creates, so LKOSST02Row and this property change
            ''' together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LKOSST02Row)
                End Get
            End Property

            ''' <summary>
            ''' The head table reports OrdinarySegmentHead. Each of the eight child tables reports
            ''' Mutterhead instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.OrdinarySegmentHead
                End Get
            End Property


#Region "Inner class RowView LKOSST02Row"
            ''' <summary>
            ''' Typed row of the head table. Its column properties go through [Get]/[Set] using the
            ''' owning table's column objects. For each child table it offers three members: a _Row
            ''' getter that finds or creates the matching child row, a code property mapped to the
            ''' child's VALUEDB, and a read-only _DESC property returning the child's VALUE.
            ''' </summary>
            Public Class LKOSST02Row
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' The table passed here becomes the container that every accessor below casts back
                ''' to LKOSST02Table.
                ''' </summary>
                Public Sub New(ByVal table As LKOSST02Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Each accessor casts _container to LKOSST02Table to reach the column object, and
                ''' CType throws InvalidCastException if the container is another class. PKEY is
                ''' also the value every child getter looks up in the child's REFPKEY. If PKEY
                ''' changes after children exist, the next getter call finds none and creates a new
                ''' empty child row.
                ''' </summary>
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, LKOSST02Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY of a head row is not set anywhere in this class. The child rows'
                ''' REFPKEY, by contrast, is set by the getters below.
                ''' </summary>
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, LKOSST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEYMAIN is String-typed like the other key columns and has no counterpart in
                ''' the child tables.
                ''' </summary>
                Public Property REFPKEYMAIN As System.String
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, LKOSST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32-typed, unlike every other property of this row.
                ''' </summary>
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, LKOSST02Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The numeric properties from here to RGWBTR are Decimal, except the two KURS
                ''' properties, which are Double.
                ''' </summary>
                Public Property FAKTOR As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).FAKTORColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).FAKTORColumn, value)
                    End Set
                End Property
                Public Property BTRCODE As System.String
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).BTRCODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, LKOSST02Table).BTRCODEColumn, value)
                    End Set
                End Property
                Public Property FREMDWBTR As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).FREMDWBTRColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).FREMDWBTRColumn, value)
                    End Set
                End Property
                Public Property OPWBTR As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).OPWBTRColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).OPWBTRColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Double, the same type as WKURSNACHEUROColumn, so no conversion happens in [Get]
                ''' or [Set].
                ''' </summary>
                Public Property WKURSNACHEURO As System.Double
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).WKURSNACHEUROColumn)
                    End Get
                    Set(ByVal value As System.Double)
                        [Set](CType(Me._container, LKOSST02Table).WKURSNACHEUROColumn, value)
                    End Set
                End Property
                Public Property WFAKTORNACHEURO As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).WFAKTORNACHEUROColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).WFAKTORNACHEUROColumn, value)
                    End Set
                End Property
                Public Property WKURSVONEURO As System.Double
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).WKURSVONEUROColumn)
                    End Get
                    Set(ByVal value As System.Double)
                        [Set](CType(Me._container, LKOSST02Table).WKURSVONEUROColumn, value)
                    End Set
                End Property
                Public Property WFAKTORVONEURO As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).WFAKTORVONEUROColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).WFAKTORVONEUROColumn, value)
                    End Set
                End Property
                Public Property AUSLFKT As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).AUSLFKTColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).AUSLFKTColumn, value)
                    End Set
                End Property
                Public Property RABATT As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).RABATTColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).RABATTColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' String-typed like BTRCODE; the remaining data properties are numeric.
                ''' </summary>
                Public Property PREISST As System.String
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).PREISSTColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, LKOSST02Table).PREISSTColumn, value)
                    End Set
                End Property
                Public Property RGWBTR As System.Decimal
                    Get
                        Return [Get](CType(Me._container, LKOSST02Table).RGWBTRColumn)
                    End Get
                    Set(ByVal value As System.Decimal)
                        [Set](CType(Me._container, LKOSST02Table).RGWBTRColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Finds the ABRCODE row belonging to this head row, or creates it. The child table
                ''' comes from GetSafeChildTableProperties("ABRCODE"), and its REFPKEY index is
                ''' queried with this row's PKEY. If rows match, the first is returned and any
                ''' others are ignored. Otherwise a new keyed row is added, so even a pure read has
                ''' a side effect: ABRCODE_DESC on a row with no ABRCODE child adds one row.
                ''' </summary>
                Public ReadOnly Property ABRCODE_Row As ABRCODETable.ABRCODERow
                    Get
                        ' The string must match the name ABRCODETable passes to MyBase.New. The
                        ' CType needs the returned table to be an ABRCODETable.
                        Dim cTable As ABRCODETable = CType(GetSafeChildTableProperties("ABRCODE"), ABRCODETable)
                        ' Rows(Me.PKEY) returns a collection that may be empty, which is why Count
                        ' is checked next instead of testing for Nothing.
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' With two or more matches, the getter uses the first row in the
                        ' collection and leaves the rest untouched.
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), ABRCODETable.ABRCODERow)
                        Else
                            ' NewRow hands back a ModelRowBase. ABRCODETable.NewRow always
                            ' constructs an ABRCODERow, so this cast holds.
                            Dim item As ABRCODETable.ABRCODERow = CType(cTable.NewRow(), ABRCODETable.ABRCODERow)
                            ' ToString("N") formats the GUID as 32 hexadecimal digits with no
                            ' hyphens, instead of the 36-character default. PKEY is set here after
                            ' NewRow, so it holds this string rather than anything InitRow wrote
                            ' to it.
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY is the column the lookup above matches on. Without it, the
                            ' next call would not find this row and would add another child.
                            item.REFPKEY = Me.PKEY
                            ' Only after AddRow does the table hold the row. From then on the
                            ' index lookup above can return it.
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Shows the child's VALUEDB as this row's ABRCODE value. Reads go through
                ''' ABRCODE_Row, so a read can add an empty ABRCODE row. A write touches the child
                ''' only when Compare.String reports the stored and new values as not equal.
                ''' </summary>
                Public Property ABRCODE As System.String
                    Get
                        Return Me.ABRCODE_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As ABRCODETable.ABRCODERow = Me.ABRCODE_Row
                        ' Example: VALUEDB "A", VALUE "Text A", VALUE1 "x". Assigning "B" leaves
                        ' VALUEDB = "B", VALUE = "B", VALUE1 = Nothing. Assigning "B" again writes
                        ' nothing, so text placed in VALUE after the first assignment survives.
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                            ' VALUE1 is cleared only for ABRCODE, BEAGRU and UIDBEA, the children
                            ' whose tables have that column.
                            childRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the ABRCODE setter overwrites with the code itself. Any
                ''' other text in VALUE has to be written to ABRCODE_Row directly. Like the setter,
                ''' this goes through ABRCODE_Row and may create the child row.
                ''' </summary>
                Public ReadOnly Property ABRCODE_DESC As System.String
                    Get
                        Return Me.ABRCODE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic as ABRCODE_Row, applied to BEAGRU. The first row whose
                ''' REFPKEY equals this row's PKEY is returned; if none exists, one is created with
                ''' a new 32-digit GUID as PKEY and added.
                ''' </summary>
                Public ReadOnly Property BEAGRU_Row As BEAGRUTable.BEAGRURow
                    Get
                        Dim cTable As BEAGRUTable = CType(GetSafeChildTableProperties("BEAGRU"), BEAGRUTable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), BEAGRUTable.BEAGRURow)
                        Else
                            Dim item As BEAGRUTable.BEAGRURow = CType(cTable.NewRow(), BEAGRUTable.BEAGRURow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Works like ABRCODE: a changed value goes into VALUEDB and VALUE, and VALUE1 is
                ''' cleared.
                ''' </summary>
                Public Property BEAGRU As System.String
                    Get
                        Return Me.BEAGRU_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As BEAGRUTable.BEAGRURow = Me.BEAGRU_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                            childRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns BEAGRU's VALUE; the read can create the child row through BEAGRU_Row.
                ''' </summary>
                Public ReadOnly Property BEAGRU_DESC As System.String
                    Get
                        Return Me.BEAGRU_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over the FREMDWSL table, keyed by this row's PKEY in the child's
                ''' REFPKEY.
                ''' </summary>
                Public ReadOnly Property FREMDWSL_Row As FREMDWSLTable.FREMDWSLRow
                    Get
                        Dim cTable As FREMDWSLTable = CType(GetSafeChildTableProperties("FREMDWSL"), FREMDWSLTable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), FREMDWSLTable.FREMDWSLRow)
                        Else
                            Dim item As FREMDWSLTable.FREMDWSLRow = CType(cTable.NewRow(), FREMDWSLTable.FREMDWSLRow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Unlike the ABRCODE, BEAGRU and UIDBEA setters, this one writes only VALUEDB and
                ''' VALUE, because FREMDWSLRow has no VALUE1 property. IDCODE, KNDAKTIVCD, KNDCODE
                ''' and SECID behave the same way.
                ''' </summary>
                Public Property FREMDWSL As System.String
                    Get
                        Return Me.FREMDWSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As FREMDWSLTable.FREMDWSLRow = Me.FREMDWSL_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the FREMDWSL child; equals the code after any changing assignment to
                ''' FREMDWSL.
                ''' </summary>
                Public ReadOnly Property FREMDWSL_DESC As System.String
                    Get
                        Return Me.FREMDWSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over IDCODE. The GUID and REFPKEY steps match ABRCODE_Row.
                ''' </summary>
                Public ReadOnly Property IDCODE_Row As IDCODETable.IDCODERow
                    Get
                        Dim cTable As IDCODETable = CType(GetSafeChildTableProperties("IDCODE"), IDCODETable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), IDCODETable.IDCODERow)
                        Else
                            Dim item As IDCODETable.IDCODERow = CType(cTable.NewRow(), IDCODETable.IDCODERow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Writes VALUEDB and VALUE only when the value changes, as the IDCODE table has no
                ''' VALUE1.
                ''' </summary>
                Public Property IDCODE As System.String
                    Get
                        Return Me.IDCODE_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As IDCODETable.IDCODERow = Me.IDCODE_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reading the description can add an IDCODE row when none exists for this PKEY.
                ''' </summary>
                Public ReadOnly Property IDCODE_DESC As System.String
                    Get
                        Return Me.IDCODE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over KNDAKTIVCD, matched on REFPKEY equal to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property KNDAKTIVCD_Row As KNDAKTIVCDTable.KNDAKTIVCDRow
                    Get
                        Dim cTable As KNDAKTIVCDTable = CType(GetSafeChildTableProperties("KNDAKTIVCD"), KNDAKTIVCDTable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), KNDAKTIVCDTable.KNDAKTIVCDRow)
                        Else
                            Dim item As KNDAKTIVCDTable.KNDAKTIVCDRow = CType(cTable.NewRow(), KNDAKTIVCDTable.KNDAKTIVCDRow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The two-column update pattern of FREMDWSL; nothing happens when Compare.String
                ''' reports old and new values as equal.
                ''' </summary>
                Public Property KNDAKTIVCD As System.String
                    Get
                        Return Me.KNDAKTIVCD_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As KNDAKTIVCDTable.KNDAKTIVCDRow = Me.KNDAKTIVCD_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property KNDAKTIVCD_DESC As System.String
                    Get
                        Return Me.KNDAKTIVCD_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over KNDCODE, matched the same way.
                ''' </summary>
                Public ReadOnly Property KNDCODE_Row As KNDCODETable.KNDCODERow
                    Get
                        Dim cTable As KNDCODETable = CType(GetSafeChildTableProperties("KNDCODE"), KNDCODETable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), KNDCODETable.KNDCODERow)
                        Else
                            Dim item As KNDCODETable.KNDCODERow = CType(cTable.NewRow(), KNDCODETable.KNDCODERow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Two-column update; KNDCODETable has no VALUE1 to clear.
                ''' </summary>
                Public Property KNDCODE As System.String
                    Get
                        Return Me.KNDCODE_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As KNDCODETable.KNDCODERow = Me.KNDCODE_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property KNDCODE_DESC As System.String
                    Get
                        Return Me.KNDCODE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over SECID, matched on REFPKEY equal to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property SECID_Row As SECIDTable.SECIDRow
                    Get
                        Dim cTable As SECIDTable = CType(GetSafeChildTableProperties("SECID"), SECIDTable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), SECIDTable.SECIDRow)
                        Else
                            Dim item As SECIDTable.SECIDRow = CType(cTable.NewRow(), SECIDTable.SECIDRow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Two-column update, the last child with this shape.
                ''' </summary>
                Public Property SECID As System.String
                    Get
                        Return Me.SECID_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As SECIDTable.SECIDRow = Me.SECID_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property

                Public ReadOnly Property SECID_DESC As System.String
                    Get
                        Return Me.SECID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create over UIDBEA, the eighth child.
                ''' </summary>
                Public ReadOnly Property UIDBEA_Row As UIDBEATable.UIDBEARow
                    Get
                        Dim cTable As UIDBEATable = CType(GetSafeChildTableProperties("UIDBEA"), UIDBEATable)
                        Dim cTableChildRow As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(Me.PKEY)
                        If cTableChildRow.Count <> 0 Then
                            Return CType(cTableChildRow(0), UIDBEATable.UIDBEARow)
                        Else
                            Dim item As UIDBEATable.UIDBEARow = CType(cTable.NewRow(), UIDBEATable.UIDBEARow)
                            item.PKEY = System.Guid.NewGuid.ToString("N")
                            item.REFPKEY = Me.PKEY
                            cTable.AddRow(item)
                            Return item
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns to the three-column pattern of ABRCODE and BEAGRU, because UIDBEARow has
                ''' VALUE1.
                ''' </summary>
                Public Property UIDBEA As System.String
                    Get
                        Return Me.UIDBEA_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim childRow As UIDBEATable.UIDBEARow = Me.UIDBEA_Row
                        If Not Compare.String(childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                            ' Runs only inside the change test, so an assignment of an equal value
                            ' leaves an existing VALUE1 in place.
                            childRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the UIDBEA child; like every _DESC property, a read may create that
                ''' child row.
                ''' </summary>
                Public ReadOnly Property UIDBEA_DESC As System.String
                    Get
                        Return Me.UIDBEA_Row.VALUE
                    End Get
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class ABRCODETable"
        ''' <summary>
        ''' Child table holding the ABRCODE entry of head rows, each linked to its head row through
        ''' REFPKEY. Its nine columns include VALUE1, which LKOSST02Row.ABRCODE clears on change. It
        ''' reports TableKind Mutterhead and builds no children of its own.
        ''' </summary>
        Public Class ABRCODETable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Called by Clone: an unparented table with the same nine columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ABRCODE")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' LKOSST02Table.CreateChildTables calls this with the head table as parent. "ABRCODE"
            ''' here is the name used by CreateRelation, GetSafeChildTableProperties and the view's
            ''' _tables lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("ABRCODE", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' The copy comes from the parameterless constructor, so it starts unparented.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New ABRCODETable)
            End Function
            ''' <summary>
            ''' For rows created by LKOSST02Row.ABRCODE_Row, PKEY holds a 32-digit GUID string and
            ''' REFPKEY holds the head row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is the column whose index ABRCODE_Row queries through
            ''' IndexContainer.GetIndex.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is what LKOSST02Row.ABRCODE reads and writes. VALUE, above, is what
            ''' ABRCODE_DESC returns.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Present in ABRCODE, BEAGRU and UIDBEA only.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE1", Nothing)

            ''' <summary>
            ''' Adds nine columns in declaration order. The view wraps all of them except PKEY,
            ''' REFPKEY and IDX.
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

            ''' <summary>
            ''' Keys each new row with its RowIdentifier, exactly as LKOSST02Table.InitRow does.
            ''' ABRCODE_Row then sets PKEY to a GUID of its own.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' ABRCODE_Row casts this result back to ABRCODERow, so it must keep returning that
            ''' class.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ABRCODERow(Me))
            End Function

            ''' <summary>
            ''' Matches the class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ABRCODERow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead, the kind every child table in this class reports.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView ABRCODERow"
            ''' <summary>
            ''' Typed accessors over the nine ABRCODE columns. Each casts _container to ABRCODETable
            ''' to reach its column object.
            ''' </summary>
            Public Class ABRCODERow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As ABRCODETable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, ABRCODETable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' LKOSST02Row.ABRCODE copies the code into this property whenever the code
                ''' changes.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the value LKOSST02Row.ABRCODE returns. It is written only when the new
                ''' value differs.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' LKOSST02Row.ABRCODE sets this to Nothing whenever the code changes.
                ''' </summary>
                Public Property VALUE1 As System.String
                    Get
                        Return [Get](CType(Me._container, ABRCODETable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, ABRCODETable).VALUE1Column, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class BEAGRUTable"
        ''' <summary>
        ''' Child table for BEAGRU, the same nine-column shape as ABRCODETable, VALUE1 included.
        ''' </summary>
        Public Class BEAGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Used by Clone; no parent is attached.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BEAGRU")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built by CreateChildTables under the head table. The name "BEAGRU" must match the
            ''' relation and lookup strings.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("BEAGRU", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Copies start from the unparented constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New BEAGRUTable)
            End Function
            ''' <summary>
            ''' PKEY is flagged IsPKey. REFPKEY points at the head row's PKEY, as in ABRCODETable.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB backs LKOSST02Row.BEAGRU.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE1", Nothing)

            ''' <summary>
            ''' Nine columns, the same order as ABRCODETable.AddColumns.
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

            ''' <summary>
            ''' Same keying step as the other tables: RowIdentifier goes into the primary key
            ''' column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' BEAGRU_Row relies on this returning a BEAGRURow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New BEAGRURow(Me))
            End Function

            ''' <summary>
            ''' Names the class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BEAGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead, like every child table here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView BEAGRURow"
            ''' <summary>
            ''' Typed accessors over the nine BEAGRU columns, cast through BEAGRUTable.
            ''' </summary>
            Public Class BEAGRURow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BEAGRUTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, BEAGRUTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Overwritten with the code by LKOSST02Row.BEAGRU on change.
                ''' </summary>
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The stored code of the BEAGRU entry.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Cleared to Nothing by LKOSST02Row.BEAGRU on change.
                ''' </summary>
                Public Property VALUE1 As System.String
                    Get
                        Return [Get](CType(Me._container, BEAGRUTable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, BEAGRUTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class FREMDWSLTable"
        ''' <summary>
        ''' Child table for FREMDWSL. It has eight columns and no VALUE1, which is why its setter in
        ''' LKOSST02Row writes only two columns and the view wraps five.
        ''' </summary>
        Public Class FREMDWSLTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Parameterless constructor for Clone; unparented.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FREMDWSL")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructed by CreateChildTables; "FREMDWSL" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("FREMDWSL", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Same cloning path as the other child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New FREMDWSLTable)
            End Function
            ''' <summary>
            ''' Key columns: PKEY flagged IsPKey, REFPKEY linking to the head row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Last column of this table; VALUEDB backs LKOSST02Row.FREMDWSL.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Eight columns, the same as ABRCODE minus VALUE1.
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
            ''' Keys new rows with their RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' FREMDWSL_Row casts the result to FREMDWSLRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New FREMDWSLRow(Me))
            End Function

            ''' <summary>
            ''' Reports FREMDWSLRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FREMDWSLRow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView FREMDWSLRow"
            ''' <summary>
            ''' Typed accessors over the eight FREMDWSL columns; there is no VALUE1 property.
            ''' </summary>
            Public Class FREMDWSLRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As FREMDWSLTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, FREMDWSLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written by LKOSST02Row.FREMDWSL.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, FREMDWSLTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, FREMDWSLTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class IDCODETable"
        ''' <summary>
        ''' Child table for IDCODE, with the same eight-column shape as FREMDWSLTable.
        ''' </summary>
        Public Class IDCODETable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("IDCODE")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built under the head table; "IDCODE" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("IDCODE", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Cloned through the parameterless constructor, which gives no parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New IDCODETable)
            End Function
            ''' <summary>
            ''' PKEY and REFPKEY play the same roles as in the other child tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Eight columns, no VALUE1.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' IDCODE_Row casts the result to IDCODERow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New IDCODERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(IDCODERow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView IDCODERow"
            ''' <summary>
            ''' Typed accessors over the eight IDCODE columns.
            ''' </summary>
            Public Class IDCODERow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As IDCODETable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, IDCODETable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, IDCODETable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs LKOSST02Row.IDCODE.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, IDCODETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, IDCODETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class KNDAKTIVCDTable"
        ''' <summary>
        ''' Child table for KNDAKTIVCD, eight columns without VALUE1.
        ''' </summary>
        Public Class KNDAKTIVCDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("KNDAKTIVCD")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built under the head table; "KNDAKTIVCD" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("KNDAKTIVCD", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Cloned through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New KNDAKTIVCDTable)
            End Function
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Eight columns in the shared child order.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' KNDAKTIVCD_Row casts the result to KNDAKTIVCDRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New KNDAKTIVCDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KNDAKTIVCDRow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView KNDAKTIVCDRow"
            ''' <summary>
            ''' Typed accessors over the eight KNDAKTIVCD columns.
            ''' </summary>
            Public Class KNDAKTIVCDRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As KNDAKTIVCDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, KNDAKTIVCDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs LKOSST02Row.KNDAKTIVCD.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, KNDAKTIVCDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDAKTIVCDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class KNDCODETable"
        ''' <summary>
        ''' Child table for KNDCODE, eight columns without VALUE1.
        ''' </summary>
        Public Class KNDCODETable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("KNDCODE")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built under the head table; "KNDCODE" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("KNDCODE", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Cloned through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New KNDCODETable)
            End Function
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Eight columns in the shared child order.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' KNDCODE_Row casts the result to KNDCODERow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New KNDCODERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KNDCODERow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView KNDCODERow"
            ''' <summary>
            ''' Typed accessors over the eight KNDCODE columns.
            ''' </summary>
            Public Class KNDCODERow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As KNDCODETable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, KNDCODETable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs LKOSST02Row.KNDCODE.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, KNDCODETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, KNDCODETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class SECIDTable"
        ''' <summary>
        ''' Child table for SECID, eight columns without VALUE1.
        ''' </summary>
        Public Class SECIDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("SECID")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built under the head table; "SECID" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("SECID", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Cloned through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SECIDTable)
            End Function
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Eight columns in the shared child order.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' SECID_Row casts the result to SECIDRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New SECIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(SECIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView SECIDRow"
            ''' <summary>
            ''' Typed accessors over the eight SECID columns.
            ''' </summary>
            Public Class SECIDRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As SECIDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, SECIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, SECIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs LKOSST02Row.SECID.
                ''' </summary>
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, SECIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, SECIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#Region "Inner class UIDBEATable"
        ''' <summary>
        ''' Child table for UIDBEA, nine columns with VALUE1 like ABRCODE and BEAGRU. It is the last
        ''' child built by CreateChildTables.
        ''' </summary>
        Public Class UIDBEATable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("UIDBEA")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Built under the head table; "UIDBEA" must match the other lookups.
            ''' </summary>
            Public Sub New(ByVal parentTable As LKOSST02View.LKOSST02Table)
                MyBase.New("UIDBEA", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Cloned through the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New UIDBEATable)
            End Function
            Public ReadOnly PKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of System.Int32) = New ModelColumn(Of System.Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is the reason LKOSST02Row.UIDBEA clears a third column on change.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of System.String) = New ModelColumn(Of System.String)("VALUE1", Nothing)

            ''' <summary>
            ''' Nine columns, the same order as ABRCODETable.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result([PrimaryKeyColumn]) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' UIDBEA_Row casts the result to UIDBEARow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New UIDBEARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(UIDBEARow)
                End Get
            End Property

            ''' <summary>
            ''' Mutterhead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Mutterhead
                End Get
            End Property


#Region "Inner class RowView UIDBEARow"
            ''' <summary>
            ''' Typed accessors over the nine UIDBEA columns.
            ''' </summary>
            Public Class UIDBEARow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As UIDBEATable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).PKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As System.Int32
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).IDXColumn)
                    End Get
                    Set(ByVal value As System.Int32)
                        [Set](CType(Me._container, UIDBEATable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' LKOSST02Row.UIDBEA sets this to Nothing whenever the code changes.
                ''' </summary>
                Public Property VALUE1 As System.String
                    Get
                        Return [Get](CType(Me._container, UIDBEATable).VALUE1Column)
                    End Get
                    Set(ByVal value As System.String)
                        [Set](CType(Me._container, UIDBEATable).VALUE1Column, value)
                    End Set
                End Property

            End Class

#End Region


        End Class

#End Region
        
#End Region
#Region "Class-View RowView"

        Partial Public Class LKOSST02RowView
            Inherits ModelRowView

#Region "ModelColumns"
            ''' <summary>
            ''' LKOSST02RowView exposes each of the 55 view columns as a typed property. Each
            ''' accessor casts _container to LKOSST02View and passes that view's column object to
            ''' [Get]/[Set](Of T), so the row view works only inside an LKOSST02View whose
            ''' CreateColumns has run. DisplayName is the label System.ComponentModel gives the
            ''' property; for head columns it is the bare column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FAKTOR")> _
            Public Property LKOSST02_FAKTOR As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_FAKTORColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_FAKTORColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BTRCODE")> _
            Public Property LKOSST02_BTRCODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).LKOSST02_BTRCODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).LKOSST02_BTRCODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FREMDWBTR")> _
            Public Property LKOSST02_FREMDWBTR As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_FREMDWBTRColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_FREMDWBTRColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("OPWBTR")> _
            Public Property LKOSST02_OPWBTR As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_OPWBTRColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_OPWBTRColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Double-typed, matching WKURSNACHEUROColumn of the head table.
            ''' </summary>
            <System.ComponentModel.DisplayName("WKURSNACHEURO")> _
            Public Property LKOSST02_WKURSNACHEURO As System.Double
                Get
                    Return Me.[Get](Of System.Double)(CType(_container, LKOSST02View).LKOSST02_WKURSNACHEUROColumn)
                End Get
                Set(ByVal value As System.Double)
                    Me.[Set](Of System.Double)(CType(_container, LKOSST02View).LKOSST02_WKURSNACHEUROColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WFAKTORNACHEURO")> _
            Public Property LKOSST02_WFAKTORNACHEURO As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_WFAKTORNACHEUROColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_WFAKTORNACHEUROColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The other Double-typed property; the remaining numeric ones are Decimal.
            ''' </summary>
            <System.ComponentModel.DisplayName("WKURSVONEURO")> _
            Public Property LKOSST02_WKURSVONEURO As System.Double
                Get
                    Return Me.[Get](Of System.Double)(CType(_container, LKOSST02View).LKOSST02_WKURSVONEUROColumn)
                End Get
                Set(ByVal value As System.Double)
                    Me.[Set](Of System.Double)(CType(_container, LKOSST02View).LKOSST02_WKURSVONEUROColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("WFAKTORVONEURO")> _
            Public Property LKOSST02_WFAKTORVONEURO As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_WFAKTORVONEUROColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_WFAKTORVONEUROColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("AUSLFKT")> _
            Public Property LKOSST02_AUSLFKT As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_AUSLFKTColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_AUSLFKTColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RABATT")> _
            Public Property LKOSST02_RABATT As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_RABATTColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_RABATTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String-typed, like BTRCODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("PREISST")> _
            Public Property LKOSST02_PREISST As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).LKOSST02_PREISSTColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).LKOSST02_PREISSTColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RGWBTR")> _
            Public Property LKOSST02_RGWBTR As System.Decimal
                Get
                    Return Me.[Get](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_RGWBTRColumn)
                End Get
                Set(ByVal value As System.Decimal)
                    Me.[Set](Of System.Decimal)(CType(_container, LKOSST02View).LKOSST02_RGWBTRColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUE column is labelled &lt;child&gt;_DESC, and the VALUEDB column carries the
            ''' plain child name. This matches LKOSST02Row, where ABRCODE returns VALUEDB and
            ''' ABRCODE_DESC returns VALUE. Every other child property uses its own name as label.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCODE_DESC")> _
            Public Property ABRCODE_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Passed through as is; no row helper derives or updates it.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCODE_VALUEFIC")> _
            Public Property ABRCODE_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ABRCODE_VALUEQMODE")> _
            Public Property ABRCODE_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ABRCODE_VALUEINFOCONDPARAM")> _
            Public Property ABRCODE_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled ABRCODE. This setter only passes the value to [Set] for the VALUEDB view
            ''' column. It does not copy the value into VALUE or clear VALUE1 the way
            ''' LKOSST02Row.ABRCODE does.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCODE")> _
            Public Property ABRCODE_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Exists only for the three children with VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("ABRCODE_VALUE1")> _
            Public Property ABRCODE_VALUE1 As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUE1Column)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).ABRCODE_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled BEAGRU_DESC, the same convention as ABRCODE_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAGRU_DESC")> _
            Public Property BEAGRU_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAGRU_VALUEFIC")> _
            Public Property BEAGRU_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAGRU_VALUEQMODE")> _
            Public Property BEAGRU_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("BEAGRU_VALUEINFOCONDPARAM")> _
            Public Property BEAGRU_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled BEAGRU. As with ABRCODE_VALUEDB, writing here does not touch VALUE or
            ''' VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAGRU")> _
            Public Property BEAGRU_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 of BEAGRU.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEAGRU_VALUE1")> _
            Public Property BEAGRU_VALUE1 As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUE1Column)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).BEAGRU_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled FREMDWSL_DESC; FREMDWSL has five properties here and no VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("FREMDWSL_DESC")> _
            Public Property FREMDWSL_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FREMDWSL_VALUEFIC")> _
            Public Property FREMDWSL_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FREMDWSL_VALUEQMODE")> _
            Public Property FREMDWSL_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FREMDWSL_VALUEINFOCONDPARAM")> _
            Public Property FREMDWSL_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled FREMDWSL, and a plain single-column write.
            ''' </summary>
            <System.ComponentModel.DisplayName("FREMDWSL")> _
            Public Property FREMDWSL_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).FREMDWSL_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled IDCODE_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDCODE_DESC")> _
            Public Property IDCODE_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDCODE_VALUEFIC")> _
            Public Property IDCODE_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDCODE_VALUEQMODE")> _
            Public Property IDCODE_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDCODE_VALUEINFOCONDPARAM")> _
            Public Property IDCODE_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled IDCODE; it writes VALUEDB alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDCODE")> _
            Public Property IDCODE_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).IDCODE_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled KNDAKTIVCD_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("KNDAKTIVCD_DESC")> _
            Public Property KNDAKTIVCD_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDAKTIVCD_VALUEFIC")> _
            Public Property KNDAKTIVCD_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDAKTIVCD_VALUEQMODE")> _
            Public Property KNDAKTIVCD_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDAKTIVCD_VALUEINFOCONDPARAM")> _
            Public Property KNDAKTIVCD_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled KNDAKTIVCD; it writes VALUEDB alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("KNDAKTIVCD")> _
            Public Property KNDAKTIVCD_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDAKTIVCD_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled KNDCODE_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("KNDCODE_DESC")> _
            Public Property KNDCODE_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDCODE_VALUEFIC")> _
            Public Property KNDCODE_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDCODE_VALUEQMODE")> _
            Public Property KNDCODE_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDCODE_VALUEINFOCONDPARAM")> _
            Public Property KNDCODE_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled KNDCODE; it writes VALUEDB alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("KNDCODE")> _
            Public Property KNDCODE_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).KNDCODE_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled SECID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("SECID_DESC")> _
            Public Property SECID_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("SECID_VALUEFIC")> _
            Public Property SECID_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("SECID_VALUEQMODE")> _
            Public Property SECID_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("SECID_VALUEINFOCONDPARAM")> _
            Public Property SECID_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled SECID; it writes VALUEDB alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("SECID")> _
            Public Property SECID_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).SECID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled UIDBEA_DESC; UIDBEA is back to six properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("UIDBEA_DESC")> _
            Public Property UIDBEA_VALUE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UIDBEA_VALUEFIC")> _
            Public Property UIDBEA_VALUEFIC As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEFICColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UIDBEA_VALUEQMODE")> _
            Public Property UIDBEA_VALUEQMODE As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEQMODEColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("UIDBEA_VALUEINFOCONDPARAM")> _
            Public Property UIDBEA_VALUEINFOCONDPARAM As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Labelled UIDBEA. Unlike LKOSST02Row.UIDBEA, it does not clear VALUE1.
            ''' </summary>
            <System.ComponentModel.DisplayName("UIDBEA")> _
            Public Property UIDBEA_VALUEDB As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEDBColumn)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last property of the row view, matching the last column CreateColumns adds.
            ''' </summary>
            <System.ComponentModel.DisplayName("UIDBEA_VALUE1")> _
            Public Property UIDBEA_VALUE1 As System.String
                Get
                    Return Me.[Get](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUE1Column)
                End Get
                Set(ByVal value As System.String)
                    Me.[Set](Of System.String)(CType(_container, LKOSST02View).UIDBEA_VALUE1Column, value)
                End Set
            End Property
#End Region


        End Class
        
#End Region
    End Class
End Namespace
