' Models one record type as a table that owns seven single-record text child tables, plus a
' flattened view that shows those children's columns side by side. BV_BETRAEGETable is built under
' a P5RENNETO table, creates its seven children and relates its PKEY to each child's REFPKEY. A
' BV_BETRAEGERow reaches each child through an _Row property that finds the child by REFPKEY or
' creates one, and the paired value properties read VALUEDB and write both VALUEDB and VALUE.
' BV_BETRAEGEView maps five columns from each child into 35 prefixed view columns, which its row
' view reads and writes.
Imports PO7DataClassLibrary.BaseTypes.PW
Imports Data = ObroFen.Data

Namespace BaseTypes.PW.RENNETO

'Generated View class with code for table BV_BETRAEGE'
Partial Public Class BV_BETRAEGEView

    Inherits Data.Specialized.ModelView

#Region "Generated code"
#Region "Field declarations"

    ''' <summary>
    ''' First of 35 view column fields: seven groups of five, one group per child table, each group
    ''' in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Every field stays
    ''' Nothing until CreateColumns assigns it, so the matching read-only property returns Nothing
    ''' if it is read before that method has run.
    ''' </summary>
    Protected _EWNETTOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWNETTOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The DB field of each group maps the child's VALUEDB column, which is the column that the
    ''' base row's plain property, here EWNETTO, returns and compares against before it writes.
    ''' </summary>
    Protected _EWNETTOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The EWBRUTTOBER group repeats the same five-column layout over the EWBRUTTOBER child table;
    ''' only the source table differs from the group above.
    ''' </summary>
    Protected _EWBRUTTOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWBRUTTOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' FWBRUTTOBER group. Like every group, its field names are the child table name, an underscore
    ''' and the source column name, and CreateColumns passes that same text as the view column name.
    ''' </summary>
    Protected _FWBRUTTOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWBRUTTOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' FWNETTOBER group, sourced from FWNETTOBERTable; its DB field backs the base row's FWNETTO
    ''' property in the same way EWNETTOBER_VALUEDB backs EWNETTO.
    ''' </summary>
    Protected _FWNETTOBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWNETTOBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' USTSLBER group, sourced from USTSLBERTable; the base row exposes the matching pair as USTSL
    ''' and USTSL_DESC.
    ''' </summary>
    Protected _USTSLBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' EWUSTBETRAGBER group, sourced from EWUSTBETRAGBERTable and paired with the base row's
    ''' EWUSTBETRAG and EWUSTBETRAG_DESC.
    ''' </summary>
    Protected _EWUSTBETRAGBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _EWUSTBETRAGBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' FWUSTBETRAGBER group, the last one added by CreateColumns and therefore the last five
    ''' columns of the view.
    ''' </summary>
    Protected _FWUSTBETRAGBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _FWUSTBETRAGBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

#End Region
    'Constructor for view based on BV_BETRAEGEView.BV_BETRAEGETable typed table'
    Public Sub New(mt As BV_BETRAEGETable)
        ' Every constructor passes the same view name "P5RENNETO_BV_BETRAEGE", which differs from the
        ' table name "BV_BETRAEGE". This overload wraps the table with no parent row, and
        ' CreateView uses it when parentRow is Nothing.
        MyBase.New("P5RENNETO_BV_BETRAEGE", mt)
    End Sub

    'Constructor for child view tables'
    Public Sub New(parentRow As P5RENNETOView.P5RENNETORowView, relation As Data.ModelRelation)
        ' Used when the parent is a P5RENNETO row view. The relation is handed on unchanged.
        MyBase.New("P5RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub

    'Constructor for child view tables (BaseTable)'
    Public Sub New(parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, relation As Data.ModelRelation)
        ' Same as the row-view overload, but for the underlying P5RENNETO table row.
        MyBase.New("P5RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub

    'Constructor for child view tables'
    Public Sub New(parentRow As BV_BETRAEGEView.BV_BETRAEGERowView, relation As Data.ModelRelation)
        ' Nests this view under a row of its own type, the case CreateView picks when the parent
        ' row is a BV_BETRAEGERowView; the view name is the same as in every other overload.
        MyBase.New("P5RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub

    'Constructor for child view tables (BaseTable)'
    Public Sub New(parentRow As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow, relation As Data.ModelRelation)
        ' Counterpart for a plain BV_BETRAEGERow parent, which CreateView selects when the parent
        ' is a table row of this type rather than a row view.
        MyBase.New("P5RENNETO_BV_BETRAEGE", parentRow, relation)
    End Sub

    'Populates ColumnsCollection'
    Protected Overrides Sub CreateColumns()
        ' Looks up each child table by the exact name its constructor passes to the base, such as
        ' EWNETTOBER, and casts it to its typed class. A renamed child table needs the matching
        ' key changed here, and CType throws InvalidCastException if the entry found under a name
        ' is of another table type.
        Dim sourceTable_EWNETTOBERTable As EWNETTOBERTable = CType(Me._tables.Value("EWNETTOBER"), EWNETTOBERTable)
        Dim sourceTable_EWBRUTTOBERTable As EWBRUTTOBERTable = CType(Me._tables.Value("EWBRUTTOBER"), EWBRUTTOBERTable)
        Dim sourceTable_FWBRUTTOBERTable As FWBRUTTOBERTable = CType(Me._tables.Value("FWBRUTTOBER"), FWBRUTTOBERTable)
        Dim sourceTable_FWNETTOBERTable As FWNETTOBERTable = CType(Me._tables.Value("FWNETTOBER"), FWNETTOBERTable)
        Dim sourceTable_USTSLBERTable As USTSLBERTable = CType(Me._tables.Value("USTSLBER"), USTSLBERTable)
        Dim sourceTable_EWUSTBETRAGBERTable As EWUSTBETRAGBERTable = CType(Me._tables.Value("EWUSTBETRAGBER"), EWUSTBETRAGBERTable)
        ' The seven locals live only for this method; they give typed access to each child's
        ' column fields, such as VALUEColumn, which serve as the source columns of the view
        ' columns built below.
        Dim sourceTable_FWUSTBETRAGBERTable As FWUSTBETRAGBERTable = CType(Me._tables.Value("FWUSTBETRAGBER"), FWUSTBETRAGBERTable)
        'View Fields'
        Me._EWNETTOBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("EWNETTOBER_VALUE", sourceTable_EWNETTOBERTable.VALUEColumn, Nothing, Nothing)
        ' Adds the column just built. Assigning the field before adding it means the property and
        ' the Columns collection hold the same object. The order of Add calls sets the column
        ' order: all five EWNETTOBER columns come first, then each other child table in the order
        ' of the field declarations.
        Me.Columns.Add(Me._EWNETTOBER_VALUEColumn)
        ' The view name EWNETTOBER_VALUEFIC is the table name, an underscore and the source column
        ' VALUEFIC. The two trailing Nothing arguments are passed the same way for all 35 columns
        ' built in this method.
        Me._EWNETTOBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("EWNETTOBER_VALUEFIC", sourceTable_EWNETTOBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWNETTOBER_VALUEFICColumn)
        ' The QMODE column of each child is mapped into the view like the others; the parent row
        ' never writes it, so it changes only through the view or the child row.
        Me._EWNETTOBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("EWNETTOBER_VALUEQMODE", sourceTable_EWNETTOBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWNETTOBER_VALUEQMODEColumn)
        ' VALUEINFOCONDPARAM keeps its full source name after the prefix, giving
        ' EWNETTOBER_VALUEINFOCONDPARAM, the longest pattern among the five.
        Me._EWNETTOBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("EWNETTOBER_VALUEINFOCONDPARAM", sourceTable_EWNETTOBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWNETTOBER_VALUEINFOCONDPARAMColumn)
        ' The VALUEDB mapping closes each group of five; this is the column the base row's EWNETTO
        ' property reads, so view and base row see the same stored value.
        Me._EWNETTOBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("EWNETTOBER_VALUEDB", sourceTable_EWNETTOBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWNETTOBER_VALUEDBColumn)
        ' The EWBRUTTOBER block starts here and takes the next five positions after the EWNETTOBER
        ' block, built from sourceTable_EWBRUTTOBERTable.
        Me._EWBRUTTOBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("EWBRUTTOBER_VALUE", sourceTable_EWBRUTTOBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWBRUTTOBER_VALUEColumn)
        Me._EWBRUTTOBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("EWBRUTTOBER_VALUEFIC", sourceTable_EWBRUTTOBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWBRUTTOBER_VALUEFICColumn)
        Me._EWBRUTTOBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("EWBRUTTOBER_VALUEQMODE", sourceTable_EWBRUTTOBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWBRUTTOBER_VALUEQMODEColumn)
        Me._EWBRUTTOBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("EWBRUTTOBER_VALUEINFOCONDPARAM", sourceTable_EWBRUTTOBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWBRUTTOBER_VALUEINFOCONDPARAMColumn)
        ' VALUEDB of EWBRUTTOBER, the value behind the base row's EWBRUTTO property.
        Me._EWBRUTTOBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("EWBRUTTOBER_VALUEDB", sourceTable_EWBRUTTOBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWBRUTTOBER_VALUEDBColumn)
        ' The FWBRUTTOBER block starts; each pair of lines builds a column over the FWBRUTTOBER
        ' source table and adds it immediately, keeping the field and collection in step.
        Me._FWBRUTTOBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("FWBRUTTOBER_VALUE", sourceTable_FWBRUTTOBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWBRUTTOBER_VALUEColumn)
        Me._FWBRUTTOBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("FWBRUTTOBER_VALUEFIC", sourceTable_FWBRUTTOBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWBRUTTOBER_VALUEFICColumn)
        Me._FWBRUTTOBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("FWBRUTTOBER_VALUEQMODE", sourceTable_FWBRUTTOBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWBRUTTOBER_VALUEQMODEColumn)
        Me._FWBRUTTOBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("FWBRUTTOBER_VALUEINFOCONDPARAM", sourceTable_FWBRUTTOBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWBRUTTOBER_VALUEINFOCONDPARAMColumn)
        Me._FWBRUTTOBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("FWBRUTTOBER_VALUEDB", sourceTable_FWBRUTTOBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWBRUTTOBER_VALUEDBColumn)
        ' The FWNETTOBER block starts; same five source columns, read from
        ' sourceTable_FWNETTOBERTable.
        Me._FWNETTOBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("FWNETTOBER_VALUE", sourceTable_FWNETTOBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWNETTOBER_VALUEColumn)
        Me._FWNETTOBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("FWNETTOBER_VALUEFIC", sourceTable_FWNETTOBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWNETTOBER_VALUEFICColumn)
        Me._FWNETTOBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("FWNETTOBER_VALUEQMODE", sourceTable_FWNETTOBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWNETTOBER_VALUEQMODEColumn)
        Me._FWNETTOBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("FWNETTOBER_VALUEINFOCONDPARAM", sourceTable_FWNETTOBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWNETTOBER_VALUEINFOCONDPARAMColumn)
        Me._FWNETTOBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("FWNETTOBER_VALUEDB", sourceTable_FWNETTOBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWNETTOBER_VALUEDBColumn)
        ' The USTSLBER block starts, the fifth of seven, built from sourceTable_USTSLBERTable.
        Me._USTSLBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("USTSLBER_VALUE", sourceTable_USTSLBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._USTSLBER_VALUEColumn)
        Me._USTSLBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("USTSLBER_VALUEFIC", sourceTable_USTSLBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._USTSLBER_VALUEFICColumn)
        Me._USTSLBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("USTSLBER_VALUEQMODE", sourceTable_USTSLBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._USTSLBER_VALUEQMODEColumn)
        Me._USTSLBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("USTSLBER_VALUEINFOCONDPARAM", sourceTable_USTSLBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._USTSLBER_VALUEINFOCONDPARAMColumn)
        Me._USTSLBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("USTSLBER_VALUEDB", sourceTable_USTSLBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._USTSLBER_VALUEDBColumn)
        ' The EWUSTBETRAGBER block starts, the sixth of seven, built from
        ' sourceTable_EWUSTBETRAGBERTable.
        Me._EWUSTBETRAGBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUE", sourceTable_EWUSTBETRAGBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWUSTBETRAGBER_VALUEColumn)
        Me._EWUSTBETRAGBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEFIC", sourceTable_EWUSTBETRAGBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWUSTBETRAGBER_VALUEFICColumn)
        Me._EWUSTBETRAGBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEQMODE", sourceTable_EWUSTBETRAGBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWUSTBETRAGBER_VALUEQMODEColumn)
        Me._EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEINFOCONDPARAM", sourceTable_EWUSTBETRAGBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
        Me._EWUSTBETRAGBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("EWUSTBETRAGBER_VALUEDB", sourceTable_EWUSTBETRAGBERTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._EWUSTBETRAGBER_VALUEDBColumn)
        ' The FWUSTBETRAGBER block starts, the seventh and last, built from
        ' sourceTable_FWUSTBETRAGBERTable.
        Me._FWUSTBETRAGBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUE", sourceTable_FWUSTBETRAGBERTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWUSTBETRAGBER_VALUEColumn)
        Me._FWUSTBETRAGBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEFIC", sourceTable_FWUSTBETRAGBERTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWUSTBETRAGBER_VALUEFICColumn)
        Me._FWUSTBETRAGBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEQMODE", sourceTable_FWUSTBETRAGBERTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWUSTBETRAGBER_VALUEQMODEColumn)
        Me._FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEINFOCONDPARAM", sourceTable_FWUSTBETRAGBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
        Me._FWUSTBETRAGBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("FWUSTBETRAGBER_VALUEDB", sourceTable_FWUSTBETRAGBERTable.VALUEDBColumn, Nothing, Nothing)
        ' Last of 35 Add calls: seven child tables times five columns each. The IDX, PKEY and
        ' REFPKEY columns of the child tables are not mapped into the view, so rows of the view
        ' expose only value columns.
        Me.Columns.Add(Me._FWUSTBETRAGBER_VALUEDBColumn)
    End Sub

    'Create properties to allow access to columns
    Public ReadOnly Property EWNETTOBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Returns the field that CreateColumns filled in; the row view's accessors fetch their
            ' column through these properties rather than the fields, so the same
            ' Nothing-before-CreateColumns rule applies to them.
            Return Me._EWNETTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWNETTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWNETTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWNETTOBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWNETTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' This property and the other four VALUEDB properties below correspond to the columns whose
    ''' row view DisplayName is the bare child table name without a suffix.
    ''' </summary>
    Public ReadOnly Property EWNETTOBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWNETTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' From here each group of five properties mirrors one child table, in the same order as the
    ''' field declarations and the Add calls.
    ''' </summary>
    Public ReadOnly Property EWBRUTTOBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWBRUTTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWBRUTTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWBRUTTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWBRUTTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EWBRUTTOBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWBRUTTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' FWBRUTTOBER column properties; like all others they are read-only and never replace the
    ''' column object once CreateColumns has set it.
    ''' </summary>
    Public ReadOnly Property FWBRUTTOBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWBRUTTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWBRUTTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWBRUTTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWBRUTTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWBRUTTOBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWBRUTTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' FWNETTOBER column properties, returned by the row view's FWNETTOBER accessors on every get
    ''' and set.
    ''' </summary>
    Public ReadOnly Property FWNETTOBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWNETTOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWNETTOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWNETTOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWNETTOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWNETTOBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWNETTOBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' USTSLBER column properties, returned by the row view's USTSLBER accessors.
    ''' </summary>
    Public ReadOnly Property USTSLBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._USTSLBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._USTSLBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._USTSLBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._USTSLBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property USTSLBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._USTSLBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' EWUSTBETRAGBER column properties, returned by the row view's EWUSTBETRAGBER accessors.
    ''' </summary>
    Public ReadOnly Property EWUSTBETRAGBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWUSTBETRAGBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWUSTBETRAGBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWUSTBETRAGBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property EWUSTBETRAGBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._EWUSTBETRAGBER_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' FWUSTBETRAGBER column properties, the last group.
    ''' </summary>
    Public ReadOnly Property FWUSTBETRAGBER_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWUSTBETRAGBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWUSTBETRAGBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWUSTBETRAGBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FWUSTBETRAGBER_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._FWUSTBETRAGBER_VALUEDBColumn
        End Get
    End Property

    'Creates RowView for View Table'
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' Wraps an inner table row in a typed row view owned by this view. The CType requires a
        ' BV_BETRAEGERow and throws InvalidCastException for any other row type.
        Return New BV_BETRAEGERowView(Me, CType(innerRow, BV_BETRAEGETable.BV_BETRAEGERow))
    End Function

    'Returns the row type of the view table'
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Reports BV_BETRAEGERowView, the same type that NewRow produces, so both agree on the
            ' row type of this view.
            Return GetType(BV_BETRAEGERowView)
        End Get
    End Property

    'Generated RowView Class'
    'BV_BETRAEGERowView contains read-access to columns that are accessible through relations'
    Partial Public Class BV_BETRAEGERowView
        Inherits Data.ModelRowView
        ''' <summary>
        ''' The VALUE-backed property is shown as EWNETTOBER_DESC while the VALUEDB-backed one is
        ''' shown as EWNETTOBER. This mirrors the base row, where EWNETTO_DESC reads VALUE and
        ''' EWNETTO reads VALUEDB. The three other properties of each group use their own names as
        ''' DisplayName.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWNETTOBER_DESC")> _
        Public Property EWNETTOBER_VALUE() As String
            Get
                ' Casts the owning container to BV_BETRAEGEView to reach the typed column; a row
                ' view whose container is another view type throws InvalidCastException here.
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' Writes through the view column that CreateColumns built over
                ' EWNETTOBERTable.VALUEColumn. Unlike the base row's EWNETTO setter, this setter
                ' writes only this one column and does not compare with the stored value first.
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWNETTOBER_VALUEFIC")> _
        Public Property EWNETTOBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                ' FIC values are exposed only through the view; the base row has no property that
                ' reads or writes them.
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWNETTOBER_VALUEQMODE")> _
        Public Property EWNETTOBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWNETTOBER_VALUEINFOCONDPARAM")> _
        Public Property EWNETTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB carries the bare table name EWNETTOBER as DisplayName, matching the base row's
        ''' plain EWNETTO property that reads the same column.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWNETTOBER")> _
        Public Property EWNETTOBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This setter itself writes only VALUEDB; the base row's EWNETTO setter instead
                ' writes VALUEDB and VALUE together. For example, setting 50 here when VALUE holds
                ' 40 leaves VALUE at 40, so EWNETTO_DESC and EWNETTO then differ.
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWNETTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Same DisplayName pattern for EWBRUTTOBER: the VALUE property is labelled with the _DESC
        ''' suffix.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWBRUTTOBER_DESC")> _
        Public Property EWBRUTTOBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWBRUTTOBER_VALUEFIC")> _
        Public Property EWBRUTTOBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWBRUTTOBER_VALUEQMODE")> _
        Public Property EWBRUTTOBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWBRUTTOBER_VALUEINFOCONDPARAM")> _
        Public Property EWBRUTTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The VALUEDB property of EWBRUTTOBER is labelled with the bare name EWBRUTTOBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWBRUTTOBER")> _
        Public Property EWBRUTTOBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWBRUTTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' FWBRUTTOBER properties follow the same pattern, each casting _container to
        ''' BV_BETRAEGEView on every get and set.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWBRUTTOBER_DESC")> _
        Public Property FWBRUTTOBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWBRUTTOBER_VALUEFIC")> _
        Public Property FWBRUTTOBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWBRUTTOBER_VALUEQMODE")> _
        Public Property FWBRUTTOBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWBRUTTOBER_VALUEINFOCONDPARAM")> _
        Public Property FWBRUTTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Bare-name DisplayName on the VALUEDB property of FWBRUTTOBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWBRUTTOBER")> _
        Public Property FWBRUTTOBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWBRUTTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' FWNETTOBER properties; as with the other groups, the getter returns whatever the view
        ''' column yields, which for a child without a value is the column default Nothing.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWNETTOBER_DESC")> _
        Public Property FWNETTOBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWNETTOBER_VALUEFIC")> _
        Public Property FWNETTOBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWNETTOBER_VALUEQMODE")> _
        Public Property FWNETTOBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWNETTOBER_VALUEINFOCONDPARAM")> _
        Public Property FWNETTOBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Bare-name DisplayName on the VALUEDB property of FWNETTOBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWNETTOBER")> _
        Public Property FWNETTOBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWNETTOBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' USTSLBER properties, backed by the USTSLBER columns of the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("USTSLBER_DESC")> _
        Public Property USTSLBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USTSLBER_VALUEFIC")> _
        Public Property USTSLBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USTSLBER_VALUEQMODE")> _
        Public Property USTSLBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USTSLBER_VALUEINFOCONDPARAM")> _
        Public Property USTSLBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Bare-name DisplayName on the VALUEDB property of USTSLBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("USTSLBER")> _
        Public Property USTSLBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).USTSLBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' EWUSTBETRAGBER properties, backed by the EWUSTBETRAGBER columns of the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWUSTBETRAGBER_DESC")> _
        Public Property EWUSTBETRAGBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWUSTBETRAGBER_VALUEFIC")> _
        Public Property EWUSTBETRAGBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWUSTBETRAGBER_VALUEQMODE")> _
        Public Property EWUSTBETRAGBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("EWUSTBETRAGBER_VALUEINFOCONDPARAM")> _
        Public Property EWUSTBETRAGBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Bare-name DisplayName on the VALUEDB property of EWUSTBETRAGBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("EWUSTBETRAGBER")> _
        Public Property EWUSTBETRAGBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).EWUSTBETRAGBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' FWUSTBETRAGBER properties, the last group of the row view.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWUSTBETRAGBER_DESC")> _
        Public Property FWUSTBETRAGBER_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWUSTBETRAGBER_VALUEFIC")> _
        Public Property FWUSTBETRAGBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWUSTBETRAGBER_VALUEQMODE")> _
        Public Property FWUSTBETRAGBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FWUSTBETRAGBER_VALUEINFOCONDPARAM")> _
        Public Property FWUSTBETRAGBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Bare-name DisplayName on the VALUEDB property of FWUSTBETRAGBER.
        ''' </summary>
        <System.ComponentModel.DisplayName("FWUSTBETRAGBER")> _
        Public Property FWUSTBETRAGBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, BV_BETRAEGEView).FWUSTBETRAGBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class

#End Region

End Class

Partial Public Class BV_BETRAEGEView

    'Generated BaseTable Class'
    Public Class BV_BETRAEGETable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' IDX defaults to 0 and is the only integer column. The table has no value columns of its
        ''' own; its values live in the seven child tables and are reached through the row's
        ''' properties.
        ''' </summary>
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' PKEY is the only column flagged IsPKey, so the PrimaryKeyColumn write in InitRow lands
        ''' here; each child row finds its parent by holding this value in REFPKEY.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY defaults to Nothing; in the code here it is read and written only through the
        ''' row's REFPKEY property.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

        ''' <summary>
        ''' Used by Clone. It adds the three columns and calls InitClass, but creates neither the
        ''' seven child tables nor the seven relations, so a table built this way has no children
        ''' for the _Row properties to look up by name.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_BETRAEGE")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
            ' Registers this table under the given P5RENNETO table with the name BV_BETRAEGE. The
            ' steps must stay in this order: columns first, then child tables, then relations,
            ' since each CreateRelation looks up a child table and its REFPKEY column by name,
            ' which exist only after CreateChildTables.
            MyBase.New("BV_BETRAEGE", parentTable)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to EWNETTOBER.REFPKEY under the name BV_BETRAEGE_EWNETTOBER;
            ' each relation name is BV_BETRAEGE, an underscore and the child name, and the final
            ' True is passed for all seven.
            Me.CreateRelation("BV_BETRAEGE_EWNETTOBER", Me.Columns.Column("PKEY"), Me.Column("EWNETTOBER", "REFPKEY"), True)
            ' The six remaining relations repeat the same PKEY to REFPKEY link, one per child, in
            ' the same order as CreateChildTables builds them.
            Me.CreateRelation("BV_BETRAEGE_EWBRUTTOBER", Me.Columns.Column("PKEY"), Me.Column("EWBRUTTOBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BETRAEGE_FWBRUTTOBER", Me.Columns.Column("PKEY"), Me.Column("FWBRUTTOBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BETRAEGE_FWNETTOBER", Me.Columns.Column("PKEY"), Me.Column("FWNETTOBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BETRAEGE_USTSLBER", Me.Columns.Column("PKEY"), Me.Column("USTSLBER", "REFPKEY"), True)
            Me.CreateRelation("BV_BETRAEGE_EWUSTBETRAGBER", Me.Columns.Column("PKEY"), Me.Column("EWUSTBETRAGBER", "REFPKEY"), True)
            ' The last relation, to FWUSTBETRAGBER; after it every child table is linked.
            Me.CreateRelation("BV_BETRAEGE_FWUSTBETRAGBER", Me.Columns.Column("PKEY"), Me.Column("FWUSTBETRAGBER", "REFPKEY"), True)
            ' InitClass runs only after all relations exist, matching the child constructors where
            ' it also comes last.
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            ' Builds an empty table through the protected constructor and copies only Expressions
            ' and ExtendedProperties; this method carries over no rows, no parent link, no child
            ' tables and no relations.
            Dim result As Data.ModelTable = New BV_BETRAEGETable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
        Protected Sub AddColumns()
            ' Adds IDX, PKEY and REFPKEY in that order; the child tables add the same three in the
            ' order PKEY, REFPKEY, IDX before their value columns.
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
        End Sub
        'Create child Tables if this table is base master table'
        Protected Overridable Sub CreateChildTables()
            ' Each child table receives this table as its parent. The locals are discarded because
            ' the children are reached later only by name, through Me.Column in the relations and
            ' GetSafeChildTableProperties in the _Row properties. An override must still produce
            ' children under these seven names, or those name lookups will not find them.
            Dim EWNETTOBER_child_table As New EWNETTOBERTable(Me)
            Dim EWBRUTTOBER_child_table As New EWBRUTTOBERTable(Me)
            Dim FWBRUTTOBER_child_table As New FWBRUTTOBERTable(Me)
            Dim FWNETTOBER_child_table As New FWNETTOBERTable(Me)
            Dim USTSLBER_child_table As New USTSLBERTable(Me)
            Dim EWUSTBETRAGBER_child_table As New EWUSTBETRAGBERTable(Me)
            Dim FWUSTBETRAGBER_child_table As New FWUSTBETRAGBERTable(Me)
        End Sub
        'Creates view for BV_BETRAEGEView.BV_BETRAEGETable related to P5RENNETOView.P5RENNETORowView'
        'parentRelation can be nothing for collecting views'
        Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
            ' A missing parent row yields a root view over this table, and parentRelation is not
            ' used in that case.
            If parentRow Is Nothing Then
                Return New BV_BETRAEGEView(Me)
            ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
                Return New BV_BETRAEGEView(CType(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
            ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
                Return New BV_BETRAEGEView(CType(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BETRAEGEView.BV_BETRAEGERowView Then
                ' A parent row of this same type nests the view under another BV_BETRAEGE row.
                Return New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGEView.BV_BETRAEGERowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow Then
                Return New BV_BETRAEGEView(CType(parentRow, BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow), parentRelation)
            End If
            ' Any parent row type not listed above is handed to the base implementation with both
            ' arguments unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' Sets PKEY, the IsPKey column, to the row's RowIdentifier, so a new row has a key
            ' before any caller assigns one.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            ' Creates and initializes the row but does not add it to the table; callers add it
            ' themselves, as the _Row properties do with AddRow for child rows.
            Return InitRow(New BV_BETRAEGERow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports BV_BETRAEGERow, the type NewRow builds.
                Return GetType(BV_BETRAEGERow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reports the Base kind; each of the seven child tables reports Text instead.
                Return PatConstants.enumTableKind.Base
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        'Child rows mapped as properties'
        Public Class BV_BETRAEGERow
            Inherits Data.ModelRow

#Region "Generated code"
            ''' <summary>
            ''' The row keeps a reference to its table as _container, which every accessor below
            ''' casts back to BV_BETRAEGETable.
            ''' </summary>
            Public Sub New(table As BV_BETRAEGETable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' Each accessor casts _container to BV_BETRAEGETable to reach its typed column field,
            ''' so the row must belong to such a table.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, BV_BETRAEGETable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, BV_BETRAEGETable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY is what each _Row property looks up in the child tables' REFPKEY index.
            ''' Changing it after children exist leaves them holding the old key, so the next _Row
            ''' read finds nothing and creates a new child.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, BV_BETRAEGETable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, BV_BETRAEGETable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY of the base row, stored like any other string column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, BV_BETRAEGETable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, BV_BETRAEGETable).REFPKEYColumn, Value)
                End Set
            End Property
#End Region
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [EWNETTOBER_Row]() As EWNETTOBERTable.EWNETTOBERRow
                Get
                    ' Find-or-create accessor: returns the EWNETTOBER child whose REFPKEY equals
                    ' this row's PKEY, creating, keying and adding one when none exists. Every
                    ' value property of this group goes through it, so each read may add a row.
                    Dim result As EWNETTOBERTable.EWNETTOBERRow
                    ' Finds the child table by name; the name must equal the one EWNETTOBERTable
                    ' passes to its base constructor.
                    Dim childTable As EWNETTOBERTable = CType(Me.GetSafeChildTableProperties("EWNETTOBER"), EWNETTOBERTable)
                    ' Uses the child table's index on REFPKEY to fetch all rows whose REFPKEY
                    ' equals this row's PKEY.
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    ' With one or more matches the first is returned; when several share the key,
                    ' the later ones are never reached through this property.
                    If rows.Count <> 0 Then
                        result = CType(rows(0), EWNETTOBERTable.EWNETTOBERRow)
                    Else
                        ' No match: a new child row comes from NewRow, which has already set its
                        ' PKEY to the row's RowIdentifier.
                        result = CType(childTable.NewRow(), EWNETTOBERTable.EWNETTOBERRow)
                        ' Overwrites that key with a fresh GUID in N format, 32 hex digits without
                        ' hyphens, for example 3f2504e04f8911d39a0c0305e82c3301.
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Ties the new child to this row so that later reads find it through the
                        ' REFPKEY index.
                        result.REFPKEY = CType(Me.PKEY, String)
                        ' Adding the row means that even a plain read of EWNETTO or EWNETTO_DESC
                        ' changes the child table when no child exists yet.
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [EWNETTO]() As String
                Get
                    ' Reads VALUEDB of the linked child, creating the child first if it is
                    ' missing; for a newly created child the value is the column default Nothing.
                    Return Me.[EWNETTOBER_Row].VALUEDB
                End Get
                Set
                    ' Fetches the child once into tmpRow so the compare and both writes act on the
                    ' same row, which is created here if missing.
                    Dim tmpRow As EWNETTOBERTable.EWNETTOBERRow = Me.[EWNETTOBER_Row]
                    ' Writes only when Compare.String returns False for the stored VALUEDB and the
                    ' new value. For example, VALUEDB 90 and value 100 updates both columns to
                    ' 100, while value 90 writes nothing, so a VALUE that differs from VALUEDB
                    ' survives an unchanged assignment.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        ' VALUE gets the same string as VALUEDB, so after a changing write
                        ' EWNETTO_DESC returns what EWNETTO returns.
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [EWNETTO_DESC]() As String
                Get
                    ' Returns VALUE rather than VALUEDB; the two differ only when VALUE was
                    ' written separately, for example through the view's EWNETTOBER_VALUE
                    ' property.
                    Return Me.EWNETTOBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [EWBRUTTOBER_Row]() As EWBRUTTOBERTable.EWBRUTTOBERRow
                Get
                    ' Same find-or-create lookup as EWNETTOBER_Row, against the EWBRUTTOBER child
                    ' table.
                    Dim result As EWBRUTTOBERTable.EWBRUTTOBERRow
                    Dim childTable As EWBRUTTOBERTable = CType(Me.GetSafeChildTableProperties("EWBRUTTOBER"), EWBRUTTOBERTable)
                    ' Index lookup on EWBRUTTOBER.REFPKEY with this row's PKEY as key.
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), EWBRUTTOBERTable.EWBRUTTOBERRow)
                    Else
                        ' When no EWBRUTTOBER child exists, one is created and given a GUID key
                        ' and this row's PKEY as REFPKEY, then added.
                        result = CType(childTable.NewRow(), EWBRUTTOBERTable.EWBRUTTOBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [EWBRUTTO]() As String
                Get
                    ' Reads EWBRUTTOBER VALUEDB, creating the child on first access.
                    Return Me.[EWBRUTTOBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As EWBRUTTOBERTable.EWBRUTTOBERRow = Me.[EWBRUTTOBER_Row]
                    ' Same compare-then-write rule as EWNETTO: both columns change only when the
                    ' stored VALUEDB differs from the new value.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [EWBRUTTO_DESC]() As String
                Get
                    ' Returns the EWBRUTTOBER VALUE column, which the EWBRUTTO setter keeps equal
                    ' to VALUEDB after each changing write.
                    Return Me.EWBRUTTOBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [FWBRUTTOBER_Row]() As FWBRUTTOBERTable.FWBRUTTOBERRow
                Get
                    ' Find-or-create accessor for the FWBRUTTOBER child; the first matching row
                    ' wins and a missing one is created and added.
                    Dim result As FWBRUTTOBERTable.FWBRUTTOBERRow
                    Dim childTable As FWBRUTTOBERTable = CType(Me.GetSafeChildTableProperties("FWBRUTTOBER"), FWBRUTTOBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), FWBRUTTOBERTable.FWBRUTTOBERRow)
                    Else
                        result = CType(childTable.NewRow(), FWBRUTTOBERTable.FWBRUTTOBERRow)
                        ' A fresh GUID key in N format replaces the RowIdentifier key that the
                        ' child table's InitRow set.
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [FWBRUTTO]() As String
                Get
                    ' Reads FWBRUTTOBER VALUEDB through the accessor, so it shares the side effect
                    ' of adding a missing child.
                    Return Me.[FWBRUTTOBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As FWBRUTTOBERTable.FWBRUTTOBERRow = Me.[FWBRUTTOBER_Row]
                    ' Both FWBRUTTOBER columns are written only when Compare.String returns False
                    ' for the stored VALUEDB and the new value.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [FWBRUTTO_DESC]() As String
                Get
                    ' Returns the FWBRUTTOBER VALUE column, the one labelled FWBRUTTOBER_DESC in
                    ' the view.
                    Return Me.FWBRUTTOBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [FWNETTOBER_Row]() As FWNETTOBERTable.FWNETTOBERRow
                Get
                    ' Find-or-create accessor for the FWNETTOBER child, matched on REFPKEY equal
                    ' to this row's PKEY.
                    Dim result As FWNETTOBERTable.FWNETTOBERRow
                    Dim childTable As FWNETTOBERTable = CType(Me.GetSafeChildTableProperties("FWNETTOBER"), FWNETTOBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), FWNETTOBERTable.FWNETTOBERRow)
                    Else
                        result = CType(childTable.NewRow(), FWNETTOBERTable.FWNETTOBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        ' The new FWNETTOBER child joins its table here, so the next lookup with
                        ' the same PKEY returns it instead of creating another.
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [FWNETTO]() As String
                Get
                    ' Reads FWNETTOBER VALUEDB, creating the child on first access.
                    Return Me.[FWNETTOBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As FWNETTOBERTable.FWNETTOBERRow = Me.[FWNETTOBER_Row]
                    ' Same compare-then-write rule; an unchanged value leaves both FWNETTOBER
                    ' columns as they are.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [FWNETTO_DESC]() As String
                Get
                    ' Returns the FWNETTOBER VALUE column.
                    Return Me.FWNETTOBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [USTSLBER_Row]() As USTSLBERTable.USTSLBERRow
                Get
                    ' Find-or-create accessor for the USTSLBER child, keyed through the child
                    ' table's REFPKEY index.
                    Dim result As USTSLBERTable.USTSLBERRow
                    Dim childTable As USTSLBERTable = CType(Me.GetSafeChildTableProperties("USTSLBER"), USTSLBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), USTSLBERTable.USTSLBERRow)
                    Else
                        result = CType(childTable.NewRow(), USTSLBERTable.USTSLBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        ' The new USTSLBER child is added to its table, so reading USTSL on a row
                        ' without a child creates one.
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [USTSL]() As String
                Get
                    ' Reads USTSLBER VALUEDB, creating the child on first access.
                    Return Me.[USTSLBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As USTSLBERTable.USTSLBERRow = Me.[USTSLBER_Row]
                    ' Same compare-then-write rule; a changing write sets USTSLBER VALUEDB and
                    ' VALUE to the same string.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [USTSL_DESC]() As String
                Get
                    ' Returns the USTSLBER VALUE column.
                    Return Me.USTSLBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [EWUSTBETRAGBER_Row]() As EWUSTBETRAGBERTable.EWUSTBETRAGBERRow
                Get
                    ' Find-or-create accessor for the EWUSTBETRAGBER child.
                    Dim result As EWUSTBETRAGBERTable.EWUSTBETRAGBERRow
                    Dim childTable As EWUSTBETRAGBERTable = CType(Me.GetSafeChildTableProperties("EWUSTBETRAGBER"), EWUSTBETRAGBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), EWUSTBETRAGBERTable.EWUSTBETRAGBERRow)
                    Else
                        result = CType(childTable.NewRow(), EWUSTBETRAGBERTable.EWUSTBETRAGBERRow)
                        ' Fresh GUID key for a newly created EWUSTBETRAGBER child, 32 hex
                        ' characters without hyphens.
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [EWUSTBETRAG]() As String
                Get
                    ' Reads EWUSTBETRAGBER VALUEDB, creating the child on first access.
                    Return Me.[EWUSTBETRAGBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As EWUSTBETRAGBERTable.EWUSTBETRAGBERRow = Me.[EWUSTBETRAGBER_Row]
                    ' Same compare-then-write rule applied to the EWUSTBETRAGBER child.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [EWUSTBETRAG_DESC]() As String
                Get
                    ' Returns the EWUSTBETRAGBER VALUE column.
                    Return Me.EWUSTBETRAGBER_Row.VALUE
                End Get
            End Property
            'Generated code for LinkChildRow depends on defined Column Types'
            Public ReadOnly Property [FWUSTBETRAGBER_Row]() As FWUSTBETRAGBERTable.FWUSTBETRAGBERRow
                Get
                    ' Find-or-create accessor for the FWUSTBETRAGBER child, the last of the seven.
                    Dim result As FWUSTBETRAGBERTable.FWUSTBETRAGBERRow
                    Dim childTable As FWUSTBETRAGBERTable = CType(Me.GetSafeChildTableProperties("FWUSTBETRAGBER"), FWUSTBETRAGBERTable)
                    Dim rows As Data.Collections.ModelRowCollection = CType(childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY), Data.Collections.ModelRowCollection)
                    If rows.Count <> 0 Then
                        result = CType(rows(0), FWUSTBETRAGBERTable.FWUSTBETRAGBERRow)
                    Else
                        result = CType(childTable.NewRow(), FWUSTBETRAGBERTable.FWUSTBETRAGBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = CType(Me.PKEY, String)
                        ' Adds the new FWUSTBETRAGBER child, completing the same create path as
                        ' the other six accessors.
                        childTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            Public Property [FWUSTBETRAG]() As String
                Get
                    ' Reads FWUSTBETRAGBER VALUEDB, creating the child on first access.
                    Return Me.[FWUSTBETRAGBER_Row].VALUEDB
                End Get
                Set
                    Dim tmpRow As FWUSTBETRAGBERTable.FWUSTBETRAGBERRow = Me.[FWUSTBETRAGBER_Row]
                    ' Same compare-then-write rule applied to the FWUSTBETRAGBER child.
                    If (Not ObroFen.Common.CommonFunctions.Compare.String(tmpRow.VALUEDB, [Value])) Then
                        tmpRow.VALUEDB = [Value]
                        tmpRow.VALUE = [Value]
                    End If
                    tmpRow = Nothing
                End Set
            End Property
            Public ReadOnly Property [FWUSTBETRAG_DESC]() As String
                Get
                    ' Returns the FWUSTBETRAGBER VALUE column.
                    Return Me.FWUSTBETRAGBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

#Region "GeneratedChildTables"
    'Generated BaseTable Class'
    Public Class EWNETTOBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' PKEY is the IsPKey column of this child table; REFPKEY holds the PKEY of the owning
        ''' BV_BETRAEGE row and is the column the parent's EWNETTOBER_Row lookup indexes.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX defaults to 0; the parent's find-or-create path does not set it when it creates a
        ''' child.
        ''' </summary>
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE and VALUEDB are the pair the parent row keeps in step on write; VALUEFIC,
        ''' VALUEQMODE and VALUEINFOCONDPARAM are exposed through the view and never written by the
        ''' parent row.
        ''' </summary>
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor reached through Clone; the table it builds has no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EWNETTOBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as EWNETTOBER under the BV_BETRAEGE table; that name is the key
            ' used by CreateColumns, CreateRelation and GetSafeChildTableProperties alike.
            MyBase.New("EWNETTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            ' Copies only Expressions and ExtendedProperties into a new parentless table; rows are
            ' not copied here.
            Dim result As Data.ModelTable = New EWNETTOBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
        Protected Sub AddColumns()
            ' The columns are added in declaration order, PKEY first and VALUEDB last.
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' Sets PKEY to the RowIdentifier; when the parent row creates a child, this key is
            ' replaced right away by a GUID string.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            ' Returns a new keyed row that is not yet in the table; the parent's accessor adds it
            ' with AddRow.
            Return InitRow(New EWNETTOBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EWNETTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reports the Text kind, as every child table here does, against Base for the
                ' parent.
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class EWNETTOBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            ''' <summary>
            ''' The row's _container is this table, which each accessor below casts to
            ''' EWNETTOBERTable.
            ''' </summary>
            Public Sub New(table As EWNETTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is the link field: the parent sets it to its own PKEY when it creates the
            ''' child.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).IDXColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE is what the parent's EWNETTO_DESC returns and what the view maps as
            ''' EWNETTOBER_VALUE.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what the parent's EWNETTO reads and compares before writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, EWNETTOBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWNETTOBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class EWBRUTTOBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same eight-column layout as EWNETTOBERTable: PKEY as key, REFPKEY as the link to the
        ''' parent, IDX defaulting to 0, then five string value columns defaulting to Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("EWBRUTTOBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as EWBRUTTOBER under the BV_BETRAEGE table.
            MyBase.New("EWBRUTTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            ' Schema-only copy through the parameterless constructor.
            Dim result As Data.ModelTable = New EWBRUTTOBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier and is replaced by a GUID when the parent creates
            ' the child.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New EWBRUTTOBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EWBRUTTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Text kind, like the other child tables.
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class EWBRUTTOBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As EWBRUTTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's EWBRUTTOBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's EWBRUTTO property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, EWBRUTTOBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWBRUTTOBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class FWBRUTTOBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same layout again; the FWBRUTTOBER child differs from the others only in its name.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("FWBRUTTOBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as FWBRUTTOBER under the BV_BETRAEGE table.
            MyBase.New("FWBRUTTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            Dim result As Data.ModelTable = New FWBRUTTOBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New FWBRUTTOBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWBRUTTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class FWBRUTTOBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As FWBRUTTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's FWBRUTTOBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's FWBRUTTO property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, FWBRUTTOBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWBRUTTOBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class FWNETTOBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same layout for the FWNETTOBER child.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("FWNETTOBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as FWNETTOBER under the BV_BETRAEGE table.
            MyBase.New("FWNETTOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            Dim result As Data.ModelTable = New FWNETTOBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New FWNETTOBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWNETTOBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class FWNETTOBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As FWNETTOBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's FWNETTOBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's FWNETTO property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, FWNETTOBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWNETTOBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class USTSLBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same layout for the USTSLBER child.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USTSLBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as USTSLBER under the BV_BETRAEGE table.
            MyBase.New("USTSLBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            Dim result As Data.ModelTable = New USTSLBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New USTSLBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USTSLBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class USTSLBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As USTSLBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's USTSLBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's USTSL property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, USTSLBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, USTSLBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class EWUSTBETRAGBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same layout for the EWUSTBETRAGBER child.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("EWUSTBETRAGBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as EWUSTBETRAGBER under the BV_BETRAEGE table.
            MyBase.New("EWUSTBETRAGBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            Dim result As Data.ModelTable = New EWUSTBETRAGBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New EWUSTBETRAGBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(EWUSTBETRAGBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class EWUSTBETRAGBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As EWUSTBETRAGBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's EWUSTBETRAGBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's EWUSTBETRAG property.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, EWUSTBETRAGBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, EWUSTBETRAGBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class

    'Generated BaseTable Class'
    Public Class FWUSTBETRAGBERTable
        Inherits Data.Specialized.ModelTable

#Region "Generated code"
        ''' <summary>
        ''' Same layout for the FWUSTBETRAGBER child, the last of the seven.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("FWUSTBETRAGBER")
            AddColumns()
            InitClass()
        End Sub
        'Constructor for child tables'
        Public Sub New(parentTable As BV_BETRAEGETable)
            ' Registers this table as FWUSTBETRAGBER under the BV_BETRAEGE table.
            MyBase.New("FWUSTBETRAGBER", parentTable)
            AddColumns()
            InitClass()
        End Sub
        'Clones this table (schema only) '
        Public Overrides Function Clone() As Data.ModelTable
            Dim result As Data.ModelTable = New FWUSTBETRAGBERTable
            Me.Expressions.CopyTo(result.Expressions)
            Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
        'Creates columns for this table'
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
        'InitRow is called for every row that is needed, e.g. after a new row was generated'
        Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
            ' PKEY starts as the RowIdentifier.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        'NewRow Function to return a typed Row'
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New FWUSTBETRAGBERRow(Me))
        End Function
        'Returns the row type of this table'
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FWUSTBETRAGBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Text
            End Get
        End Property

#End Region

        'Generated RowClass Class'
        Public Class FWUSTBETRAGBERRow
            Inherits Data.ModelRow

#Region "Generated code"
            Public Sub New(table As FWUSTBETRAGBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).PKEYColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Set by the parent's FWUSTBETRAGBER_Row accessor to the parent's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).IDXColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB, read by the parent's FWUSTBETRAG property and mapped into the view as
            ''' FWUSTBETRAGBER_VALUEDB.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(Me._container, FWUSTBETRAGBERTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FWUSTBETRAGBERTable).VALUEDBColumn, Value)
                End Set
            End Property
#End Region
        End Class

    End Class
#End Region

End Class

End Namespace
