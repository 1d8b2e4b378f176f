Option Strict On
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K033

Partial Public Class BV_STORTRGEINBERView

    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Five columns per entry, assigned only in CreateColumns. Until that runs, these fields and
    ''' the properties returning them are Nothing.
    ''' </summary>
    Protected _STORTRGEINBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The VALUEFIC view column of the STORTRGEINBER entry. CreateColumns builds it from
    ''' storTable.VALUEFICColumn, and the row view's STORTRGEINBER_VALUEFIC property reads and
    ''' writes through it by way of the public property below.
    ''' </summary>
    Protected _STORTRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _STORTRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _STORTRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _STORTRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The next five fields belong to the VGRU12RGEINBER entry. CreateColumns fills them from the
    ''' table stored under "VGRU12RGEINBER" in _tables, so they carry that child table's data, not
    ''' STORTRGEINBER's, even though the layout repeats.
    ''' </summary>
    Protected _VGRU12RGEINBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VGRU12RGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VGRU12RGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VGRU12RGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VGRU12RGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields form the KTOIDRGEINBER block. Each view column is named "KTOIDRGEINBER_"
    ''' plus the source column name, and each is backed by the matching column of the KTOIDRGEINBER
    ''' child table.
    ''' </summary>
    Protected _KTOIDRGEINBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _KTOIDRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KTOIDRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KTOIDRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KTOIDRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields form the KTONRRGEINBER block, built in CreateColumns from ktonrTable in
    ''' the same five-column order as every other entry.
    ''' </summary>
    Protected _KTONRRGEINBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _KTONRRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KTONRRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KTONRRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KTONRRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The KSTNRRGEINBER block is the last of the five. The field order here follows the order in
    ''' which CreateColumns adds the columns to Columns.
    ''' </summary>
    Protected _KSTNRRGEINBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _KSTNRRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _KSTNRRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _KSTNRRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _KSTNRRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the same view name. The overloads differ only in the kind of parent
    ''' row or table the view is built from.
    ''' </summary>
    Public Sub New(ByVal mt As BV_STORTRGEINBERTable)
        ' This overload gives a view with no parent row. BV_STORTRGEINBERTable.CreateView takes
        ' this path when it receives Nothing, and the table mt goes straight to the base
        ' constructor.
        MyBase.New("K033_BV_STORTRGEINBER", mt)
    End Sub

    ''' <summary>
    ''' CreateView picks this overload when the parent row is a K033RowView. The relation is passed
    ''' to the base class unchanged, together with the fixed view name.
    ''' </summary>
    Public Sub New(ByVal parentRow As K033View.K033RowView, ByVal relation As ModelRelation)
        MyBase.New("K033_BV_STORTRGEINBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the counterpart of the previous overload for a raw K033Row rather than its row view
    ''' wrapper. CreateView checks for the row view before the raw row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K033View.K033Table.K033Row, ByVal relation As ModelRelation)
        MyBase.New("K033_BV_STORTRGEINBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent can itself be a row view of this type, so a BV_STORTRGEINBER view can sit under
    ''' another one through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_STORTRGEINBERRowView, ByVal relation As ModelRelation)
        MyBase.New("K033_BV_STORTRGEINBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the raw-row counterpart of the previous overload. It is the last typed branch
    ''' CreateView tries before it falls back to the base implementation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_STORTRGEINBERTable.BV_STORTRGEINBERRow, ByVal relation As ModelRelation)
        MyBase.New("K033_BV_STORTRGEINBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This builds the flat view, five columns per child table. Each key looked up in _tables must
    ''' match a child table name used in CreateChildTables. DirectCast throws InvalidCastException
    ''' if the table stored under that key has another type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Each cast target has to match the type that CreateChildTables builds under the same
        ' name. STORTRGEINBERTable, for example, passes "STORTRGEINBER" to its base constructor,
        ' and that is the key used here.
        Dim storTable As STORTRGEINBERTable = DirectCast(_tables.Value("STORTRGEINBER"), STORTRGEINBERTable)
        ' The local names are shortened, but the keys are the full child table names. A misspelt
        ' key only shows up at run time, when this method runs.
        Dim vgruTable As VGRU12RGEINBERTable = DirectCast(_tables.Value("VGRU12RGEINBER"), VGRU12RGEINBERTable)
        Dim ktoidTable As KTOIDRGEINBERTable = DirectCast(_tables.Value("KTOIDRGEINBER"), KTOIDRGEINBERTable)
        Dim ktonrTable As KTONRRGEINBERTable = DirectCast(_tables.Value("KTONRRGEINBER"), KTONRRGEINBERTable)
        Dim kstnrTable As KSTNRRGEINBERTable = DirectCast(_tables.Value("KSTNRRGEINBER"), KSTNRRGEINBERTable)
        ' Each view column name is the child table name, an underscore, then the source column
        ' name. For example, storTable.VALUEColumn becomes "STORTRGEINBER_VALUE". Every entry adds
        ' its columns in the same order: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
        _STORTRGEINBER_VALUEColumn = New ModelColumn(Of String, String)("STORTRGEINBER_VALUE", storTable.VALUEColumn, Nothing, Nothing)
        ' The field is assigned before the column is added, so STORTRGEINBER_VALUEColumn returns
        ' the same instance that Columns holds. Every column built here passes Nothing for both
        ' trailing arguments.
        Columns.Add(_STORTRGEINBER_VALUEColumn)
        _STORTRGEINBER_VALUEFICColumn = New ModelColumn(Of String, String)("STORTRGEINBER_VALUEFIC", storTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_STORTRGEINBER_VALUEFICColumn)
        _STORTRGEINBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("STORTRGEINBER_VALUEQMODE", storTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_STORTRGEINBER_VALUEQMODEColumn)
        _STORTRGEINBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("STORTRGEINBER_VALUEINFOCONDPARAM", storTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_STORTRGEINBER_VALUEINFOCONDPARAMColumn)
        _STORTRGEINBER_VALUEDBColumn = New ModelColumn(Of String, String)("STORTRGEINBER_VALUEDB", storTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_STORTRGEINBER_VALUEDBColumn)
        ' From here on the source is vgruTable. A value in these view columns therefore comes from
        ' the VGRU12RGEINBER child row of a parent, not from its STORTRGEINBER child row.
        _VGRU12RGEINBER_VALUEColumn = New ModelColumn(Of String, String)("VGRU12RGEINBER_VALUE", vgruTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_VGRU12RGEINBER_VALUEColumn)
        _VGRU12RGEINBER_VALUEFICColumn = New ModelColumn(Of String, String)("VGRU12RGEINBER_VALUEFIC", vgruTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_VGRU12RGEINBER_VALUEFICColumn)
        _VGRU12RGEINBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VGRU12RGEINBER_VALUEQMODE", vgruTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_VGRU12RGEINBER_VALUEQMODEColumn)
        _VGRU12RGEINBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VGRU12RGEINBER_VALUEINFOCONDPARAM", vgruTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_VGRU12RGEINBER_VALUEINFOCONDPARAMColumn)
        _VGRU12RGEINBER_VALUEDBColumn = New ModelColumn(Of String, String)("VGRU12RGEINBER_VALUEDB", vgruTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_VGRU12RGEINBER_VALUEDBColumn)
        ' This third block draws from ktoidTable, with the same five source columns in the same
        ' order.
        _KTOIDRGEINBER_VALUEColumn = New ModelColumn(Of String, String)("KTOIDRGEINBER_VALUE", ktoidTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_KTOIDRGEINBER_VALUEColumn)
        _KTOIDRGEINBER_VALUEFICColumn = New ModelColumn(Of String, String)("KTOIDRGEINBER_VALUEFIC", ktoidTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_KTOIDRGEINBER_VALUEFICColumn)
        _KTOIDRGEINBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KTOIDRGEINBER_VALUEQMODE", ktoidTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_KTOIDRGEINBER_VALUEQMODEColumn)
        _KTOIDRGEINBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KTOIDRGEINBER_VALUEINFOCONDPARAM", ktoidTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_KTOIDRGEINBER_VALUEINFOCONDPARAMColumn)
        _KTOIDRGEINBER_VALUEDBColumn = New ModelColumn(Of String, String)("KTOIDRGEINBER_VALUEDB", ktoidTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_KTOIDRGEINBER_VALUEDBColumn)
        ' This fourth block draws from ktonrTable. Only the table variable and the name prefix
        ' differ from the blocks above.
        _KTONRRGEINBER_VALUEColumn = New ModelColumn(Of String, String)("KTONRRGEINBER_VALUE", ktonrTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_KTONRRGEINBER_VALUEColumn)
        _KTONRRGEINBER_VALUEFICColumn = New ModelColumn(Of String, String)("KTONRRGEINBER_VALUEFIC", ktonrTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_KTONRRGEINBER_VALUEFICColumn)
        _KTONRRGEINBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KTONRRGEINBER_VALUEQMODE", ktonrTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_KTONRRGEINBER_VALUEQMODEColumn)
        _KTONRRGEINBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KTONRRGEINBER_VALUEINFOCONDPARAM", ktonrTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_KTONRRGEINBER_VALUEINFOCONDPARAMColumn)
        _KTONRRGEINBER_VALUEDBColumn = New ModelColumn(Of String, String)("KTONRRGEINBER_VALUEDB", ktonrTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_KTONRRGEINBER_VALUEDBColumn)
        ' The last block draws from kstnrTable.
        _KSTNRRGEINBER_VALUEColumn = New ModelColumn(Of String, String)("KSTNRRGEINBER_VALUE", kstnrTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_KSTNRRGEINBER_VALUEColumn)
        _KSTNRRGEINBER_VALUEFICColumn = New ModelColumn(Of String, String)("KSTNRRGEINBER_VALUEFIC", kstnrTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_KSTNRRGEINBER_VALUEFICColumn)
        _KSTNRRGEINBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("KSTNRRGEINBER_VALUEQMODE", kstnrTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_KSTNRRGEINBER_VALUEQMODEColumn)
        _KSTNRRGEINBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KSTNRRGEINBER_VALUEINFOCONDPARAM", kstnrTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_KSTNRRGEINBER_VALUEINFOCONDPARAMColumn)
        ' After this call the method has added 25 columns, five for each of the five child tables.
        ' A new entry would need its own fields, a block here, public properties and row view
        ' properties, all using the same name prefix.
        _KSTNRRGEINBER_VALUEDBColumn = New ModelColumn(Of String, String)("KSTNRRGEINBER_VALUEDB", kstnrTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_KSTNRRGEINBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The row view's STORTRGEINBER_VALUE property passes this column to [Get] and [Set]. The
    ''' column carries the display name STORTRGEINBER_DESC.
    ''' </summary>
    Public ReadOnly Property STORTRGEINBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _STORTRGEINBER_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' This column is read by the row view's STORTRGEINBER_VALUEFIC property. Its display name is
    ''' the same as the property name.
    ''' </summary>
    Public ReadOnly Property STORTRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _STORTRGEINBER_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's STORTRGEINBER_VALUEQMODE property. No property on
    ''' BV_STORTRGEINBERRow touches this source column.
    ''' </summary>
    Public ReadOnly Property STORTRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _STORTRGEINBER_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's STORTRGEINBER_VALUEINFOCONDPARAM property.
    ''' </summary>
    Public ReadOnly Property STORTRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _STORTRGEINBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' The row view labels this column "STORTRGEINBER". It holds the same VALUEDB that the
    ''' STORTRGEIN property returns on the parent row.
    ''' </summary>
    Public ReadOnly Property STORTRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _STORTRGEINBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's VGRU12RGEINBER_VALUE property, which is displayed as
    ''' VGRU12RGEINBER_DESC.
    ''' </summary>
    Public ReadOnly Property VGRU12RGEINBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _VGRU12RGEINBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VGRU12RGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _VGRU12RGEINBER_VALUEFICColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's VGRU12RGEINBER_VALUEQMODE property.
    ''' </summary>
    Public ReadOnly Property VGRU12RGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VGRU12RGEINBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VGRU12RGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VGRU12RGEINBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' This column is labelled "VGRU12RGEINBER" in the row view. It is the VALUEDB code column of
    ''' that entry.
    ''' </summary>
    Public ReadOnly Property VGRU12RGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _VGRU12RGEINBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's KTOIDRGEINBER_VALUE property, which is displayed as
    ''' KTOIDRGEINBER_DESC.
    ''' </summary>
    Public ReadOnly Property KTOIDRGEINBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _KTOIDRGEINBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property KTOIDRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KTOIDRGEINBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property KTOIDRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KTOIDRGEINBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property KTOIDRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KTOIDRGEINBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the KTOIDRGEINBER code column. The row view shows it under the bare entry name.
    ''' </summary>
    Public ReadOnly Property KTOIDRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KTOIDRGEINBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's KTONRRGEINBER_VALUE property, which is displayed as
    ''' KTONRRGEINBER_DESC.
    ''' </summary>
    Public ReadOnly Property KTONRRGEINBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _KTONRRGEINBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property KTONRRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KTONRRGEINBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property KTONRRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KTONRRGEINBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property KTONRRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KTONRRGEINBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the KTONRRGEINBER code column, labelled "KTONRRGEINBER" in the row view.
    ''' </summary>
    Public ReadOnly Property KTONRRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KTONRRGEINBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This column backs the row view's KSTNRRGEINBER_VALUE property, which is displayed as
    ''' KSTNRRGEINBER_DESC.
    ''' </summary>
    Public ReadOnly Property KSTNRRGEINBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _KSTNRRGEINBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property KSTNRRGEINBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _KSTNRRGEINBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property KSTNRRGEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _KSTNRRGEINBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property KSTNRRGEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _KSTNRRGEINBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the last of the 25 accessors. It returns the KSTNRRGEINBER code column, labelled
    ''' "KSTNRRGEINBER" in the row view.
    ''' </summary>
    Public ReadOnly Property KSTNRRGEINBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _KSTNRRGEINBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException when the inner row is not a BV_STORTRGEINBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Me is passed with the inner row. Every property of BV_STORTRGEINBERRowView casts
        ' _container to BV_STORTRGEINBERView and throws InvalidCastException if it holds another
        ' type, so this view and that row view type have to stay paired.
        Return New BV_STORTRGEINBERRowView(Me, DirectCast(innerRow, BV_STORTRGEINBERTable.BV_STORTRGEINBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            ' This matches the type NewRow creates. The parent table's RowType reports
            ' BV_STORTRGEINBERRow instead, the raw row that this view wraps.
            Return GetType(BV_STORTRGEINBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' This is the parent table of the base view. It holds only PKEY, REFPKEY and IDX; the five
    ''' coded entries live in child tables whose REFPKEY points at this table's PKEY.
    ''' </summary>
    Public Class BV_STORTRGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY defaults to Nothing. InitRow replaces it when a row is created through NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        ''' <summary>
        ''' The parent's REFPKEY is a separate column from the children's REFPKEY. The child lookups
        ''' in BV_STORTRGEINBERRow match on the children's column and on this table's PKEY, never on
        ''' this one.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        ''' <summary>
        ''' IDX is the only non-string column in this table. A row holds 0 until something sets it.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' Clone uses this constructor. It builds the three columns only, with no child tables and
        ''' no relations.
        ''' </summary>
        Protected Sub New()
            ' The name passed here must equal the one in the public constructor, so a clone
            ' reports the same table name as the table it came from.
            MyBase.New("BV_STORTRGEINBER")
            ' The columns are added before InitClass, the same order the public constructor keeps.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order of these steps matters. The columns must exist before CreateRelation looks up
        ''' PKEY, and the child tables must exist before Column(name, "REFPKEY") looks them up.
        ''' InitClass runs last.
        ''' </summary>
        Public Sub New(ByVal parentTable As K033View.K033Table)
            ' The parent table is a K033Table, which fits CreateView accepting K033 rows and row
            ' views as parents.
            MyBase.New("BV_STORTRGEINBER", parentTable)
            AddColumns()
            CreateChildTables()
            ' Each relation joins this table's PKEY to a child's REFPKEY. Its name is the parent
            ' name, an underscore, then the child name.
            CreateRelation("BV_STORTRGEINBER_STORTRGEINBER", Columns.Column("PKEY"), Column("STORTRGEINBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGEINBER_VGRU12RGEINBER", Columns.Column("PKEY"), Column("VGRU12RGEINBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGEINBER_KTOIDRGEINBER", Columns.Column("PKEY"), Column("KTOIDRGEINBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGEINBER_KTONRRGEINBER", Columns.Column("PKEY"), Column("KTONRRGEINBER", "REFPKEY"), True)
            ' The fifth relation is the last. A child table added in CreateChildTables without a
            ' matching call here would have no relation to this table.
            CreateRelation("BV_STORTRGEINBER_KSTNRRGEINBER", Columns.Column("PKEY"), Column("KSTNRRGEINBER", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parameterless constructor, which skips CreateChildTables
            ' and every CreateRelation call. InitClone receives that bare instance.
            Return InitClone(New BV_STORTRGEINBERTable())
        End Function

        Protected Sub AddColumns()
            ' Both constructors call this, so every instance, clones included, has these three
            ' columns in this order.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' The locals are never read again. What ties each child to this table is the Me passed to
        ''' its constructor, and the relation lookups in New depend on that. An override must still
        ''' create tables under these five names, because New builds relations to them right after
        ''' this call.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Each child constructor receives Me as its parent and passes a fixed name to its
            ' base. Those names are what the string keys in the relations, the view's _tables
            ' lookups and GetSafeChildTableProperties refer to.
            Dim STORTRGEINBER As STORTRGEINBERTable = New STORTRGEINBERTable(Me)
            Dim VGRU12RGEINBER As VGRU12RGEINBERTable = New VGRU12RGEINBERTable(Me)
            Dim KTOIDRGEINBER As KTOIDRGEINBERTable = New KTOIDRGEINBERTable(Me)
            Dim KTONRRGEINBER As KTONRRGEINBERTable = New KTONRRGEINBERTable(Me)
            Dim KSTNRRGEINBER As KSTNRRGEINBERTable = New KSTNRRGEINBERTable(Me)
        End Sub

        ''' <summary>
        ''' The concrete type of the parent row selects the view constructor. Nothing gives a view
        ''' over this table with no parent row. Any row type not listed here falls through to the
        ''' base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' The Nothing case is checked first, before any TypeOf test, and it gives a view built
            ' from this table alone.
            If parentRow Is Nothing Then
                Return New BV_STORTRGEINBERView(Me)
            ElseIf TypeOf parentRow Is K033View.K033RowView Then
                ' In each branch, CType runs only after TypeOf has confirmed the same type, so the
                ' conversion matches the check above it.
                Return New BV_STORTRGEINBERView(CType(parentRow, K033View.K033RowView), parentRelation)
            ElseIf TypeOf parentRow Is K033View.K033Table.K033Row Then
                Return New BV_STORTRGEINBERView(CType(parentRow, K033View.K033Table.K033Row), parentRelation)
            ElseIf TypeOf parentRow Is BV_STORTRGEINBERRowView Then
                ' When the parent row is a row view of this same type, the view nests under its
                ' own kind, using the overload that takes a BV_STORTRGEINBERRowView.
                Return New BV_STORTRGEINBERView(CType(parentRow, BV_STORTRGEINBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_STORTRGEINBERTable.BV_STORTRGEINBERRow Then
                Return New BV_STORTRGEINBERView(CType(parentRow, BV_STORTRGEINBERTable.BV_STORTRGEINBERRow), parentRelation)
            Else
                ' Any other parent row type goes to the base implementation, along with
                ' parentRelation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Each new row takes its primary key from RowIdentifier. PKEY is therefore set before any
        ''' child lookup in the row uses it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' PKEYColumn is the only column in this table declared with IsPKey = True. The value
            ' written is the row's own RowIdentifier, taken through the ModelRowBase cast.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            ' The row object that was passed in is returned, so NewRow hands out a row whose key
            ' is already set.
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow does not call AddRow. The find-or-create getters below call NewRow, set their
            ' keys and then call AddRow themselves.
            Return InitRow(New BV_STORTRGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_STORTRGEINBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The parent reports P6_BaseView, while each of the five child tables reports
        ''' P6_BaseBView.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' This value is fixed for the class and does not depend on the instance or its
                ' parent.
                Return enumTableKind.P6_BaseView
            End Get
        End Property

        ''' <summary>
        ''' Each coded entry appears here twice: a code property backed by VALUEDB and a read-only
        ''' _DESC property backed by VALUE, both on that entry's child row.
        ''' </summary>
        Public Class BV_STORTRGEINBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_STORTRGEINBERTable)
                ' The properties below reach the table passed here through _container and
                ' DirectCast to BV_STORTRGEINBERTable.
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Each of the five find-or-create getters reads this property as its lookup
                    ' key, so every access to any entry reads PKEY.
                    Return [Get](DirectCast(_container, BV_STORTRGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Changing PKEY after children exist breaks the link, because their REFPKEY
                    ' keeps the old value. Example: with PKEY "a" and a child whose REFPKEY is
                    ' "a", setting PKEY to "b" makes the next STORTRGEIN read find no match and
                    ' add a new, empty child.
                    [Set](DirectCast(_container, BV_STORTRGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, BV_STORTRGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' The parent row's REFPKEY is stored exactly as given. Nothing in this class
                    ' derives it or reads it for a lookup.
                    [Set](DirectCast(_container, BV_STORTRGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, BV_STORTRGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    ' IDX is a plain Integer column with no checks. Any value, negative ones
                    ' included, is stored unchanged.
                    [Set](DirectCast(_container, BV_STORTRGEINBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This getter has a side effect. When no child row points at this row's PKEY, it
            ''' creates one, gives it a new key and adds it to the child table. So even a plain read
            ''' through STORTRGEIN or STORTRGEIN_DESC can add a row.
            ''' </summary>
            Public ReadOnly Property STORTRGEINBER_Row As STORTRGEINBERTable.STORTRGEINBERRow
                Get
                    Dim childRow As STORTRGEINBERTable.STORTRGEINBERRow
                    ' The child table is fetched by its name. The DirectCast throws
                    ' InvalidCastException if the object returned is not a STORTRGEINBERTable.
                    Dim childTable As STORTRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("STORTRGEINBER"), STORTRGEINBERTable)
                    ' The child row is found by matching its REFPKEY against this row's PKEY
                    ' through the child table's index. PKEY therefore has to be set first, which
                    ' NewRow does through InitRow.
                    Dim matches As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' If several child rows share this REFPKEY, only the first match is used and
                    ' the rest are ignored here.
                    If matches.Count <> 0 Then
                        ' No ordering is given, so "first" means whatever position the index's
                        ' Rows collection puts at 0.
                        childRow = DirectCast(matches(0), STORTRGEINBERTable.STORTRGEINBERRow)
                    Else
                        ' NewRow runs the child's InitRow, which sets PKEY from RowIdentifier. The
                        ' following line replaces that value.
                        childRow = DirectCast(childTable.NewRow(), STORTRGEINBERTable.STORTRGEINBERRow)
                        ' The "N" format gives 32 hexadecimal digits with no hyphens or braces. It
                        ' replaces the key InitRow assigned from RowIdentifier.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY must equal PKEY because the lookup above matches on it. A row
                        ' added without it would never be found, and every read would add another.
                        childRow.REFPKEY = PKEY
                        ' Both keys are set before AddRow, so the row enters the table already
                        ' carrying this parent's PKEY in REFPKEY.
                        DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
                    End If
                    ' Both branches end with childRow set, either to the matched row or to the row
                    ' just added, so the callers below read and write it directly.
                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' The code and its description share one child row. This property reads and writes
            ''' VALUEDB, and STORTRGEIN_DESC reads VALUE of the same row.
            ''' </summary>
            Public Property STORTRGEIN As String
                Get
                    ' Example: on a parent row with no STORTRGEINBER child yet, this read adds one
                    ' through STORTRGEINBER_Row and returns its VALUEDB, which still holds the
                    ' column default vbNullString.
                    Return STORTRGEINBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The child row is fetched once and reused for the comparison and both writes,
                    ' so all three touch the same row. The fetch itself may add that row.
                    Dim pkRow As STORTRGEINBERTable.STORTRGEINBERRow = STORTRGEINBER_Row
                    ' Both fields are written only when Compare.String reports a difference, so
                    ' assigning the stored code again keeps whatever VALUE holds. Example: with
                    ' VALUEDB "4711", setting "4711" leaves VALUE alone, while setting "4712" puts
                    ' "4712" into both VALUEDB and VALUE.
                    If Compare.String(pkRow.VALUEDB, value) = False Then
                        ' VALUEDB is written before VALUE. Both are written, or neither is.
                        pkRow.VALUEDB = value
                        ' VALUE receives the code itself, so any description held there is
                        ' replaced.
                        pkRow.VALUE = value
                    End If
                    ' pkRow is a local, so setting it to Nothing leaves the stored child row
                    ' untouched.
                    pkRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' This returns VALUE of the child row. That is the description unless the STORTRGEIN
            ''' setter last replaced it with the code.
            ''' </summary>
            Public ReadOnly Property STORTRGEIN_DESC As String
                Get
                    ' Like the code getter, this read goes through STORTRGEINBER_Row and may add a
                    ' child row when none is linked yet.
                    Return STORTRGEINBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This uses the same find-or-create logic as STORTRGEINBER_Row, against the
            ''' VGRU12RGEINBER child table. A read can add a row.
            ''' </summary>
            Public ReadOnly Property VGRU12RGEINBER_Row As VGRU12RGEINBERTable.VGRU12RGEINBERRow
                Get
                    Dim childRow As VGRU12RGEINBERTable.VGRU12RGEINBERRow
                    ' This key must equal the name that VGRU12RGEINBERTable passes to its base
                    ' constructor.
                    Dim childTable As VGRU12RGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("VGRU12RGEINBER"), VGRU12RGEINBERTable)
                    ' The index is built on the child's REFPKEY column and queried with this
                    ' parent row's PKEY. It is the same key pairing that the relation created in
                    ' the parent table's constructor uses.
                    Dim matches As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If matches.Count <> 0 Then
                        ' When several children share the key, only the first is used, as in the
                        ' STORTRGEINBER getter.
                        childRow = DirectCast(matches(0), VGRU12RGEINBERTable.VGRU12RGEINBERRow)
                    Else
                        childRow = DirectCast(childTable.NewRow(), VGRU12RGEINBERTable.VGRU12RGEINBERRow)
                        ' The GUID string replaces the key that InitRow assigned, so the child's
                        ' own key never comes from RowIdentifier.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        ' The REFPKEY written here is what the lookup above matches on the next
                        ' read of any VGRU12RGEIN property.
                        childRow.REFPKEY = PKEY
                        DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' This behaves like STORTRGEIN. A changed code is written to both VALUEDB and VALUE.
            ''' </summary>
            Public Property VGRU12RGEIN As String
                Get
                    ' When a linked child already exists, this read adds nothing and returns that
                    ' child's VALUEDB.
                    Return VGRU12RGEINBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The child row is resolved once, and the comparison and both writes use that
                    ' one row.
                    Dim pkRow As VGRU12RGEINBERTable.VGRU12RGEINBERRow = VGRU12RGEINBER_Row
                    ' When Compare.String finds no change, nothing is written and VALUE keeps its
                    ' description.
                    If Compare.String(pkRow.VALUEDB, value) = False Then
                        pkRow.VALUEDB = value
                        ' Example: with VALUEDB "A1" and VALUE "some text", setting "A2" leaves
                        ' both columns at "A2", and VGRU12RGEIN_DESC then returns "A2".
                        pkRow.VALUE = value
                    End If
                    pkRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' This returns VALUE, which the VGRU12RGEIN setter overwrites with the code on change.
            ''' </summary>
            Public ReadOnly Property VGRU12RGEIN_DESC As String
                Get
                    ' A read can add a child row here as well, because it goes through
                    ' VGRU12RGEINBER_Row.
                    Return VGRU12RGEINBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This uses the same find-or-create logic as STORTRGEINBER_Row, against the
            ''' KTOIDRGEINBER child table. A read can add a row.
            ''' </summary>
            Public ReadOnly Property KTOIDRGEINBER_Row As KTOIDRGEINBERTable.KTOIDRGEINBERRow
                Get
                    Dim childRow As KTOIDRGEINBERTable.KTOIDRGEINBERRow
                    ' The key "KTOIDRGEINBER" must match the name KTOIDRGEINBERTable gives its
                    ' base, or the cast and lookup operate on the wrong table.
                    Dim childTable As KTOIDRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("KTOIDRGEINBER"), KTOIDRGEINBERTable)
                    ' The lookup uses PKEY, so it only finds children whose REFPKEY was written
                    ' while PKEY had its present value.
                    Dim matches As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If matches.Count <> 0 Then
                        childRow = DirectCast(matches(0), KTOIDRGEINBERTable.KTOIDRGEINBERRow)
                    Else
                        childRow = DirectCast(childTable.NewRow(), KTOIDRGEINBERTable.KTOIDRGEINBERRow)
                        ' The child's primary key is a fresh 32-digit GUID string, independent of
                        ' the parent's key.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        ' AddRow runs after both keys are set. A second read with the same PKEY
                        ' then finds this row instead of adding another.
                        DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' This behaves like STORTRGEIN. A changed code is written to both VALUEDB and VALUE.
            ''' </summary>
            Public Property KTOIDRGEIN As String
                Get
                    ' This returns the KTOIDRGEINBER child's VALUEDB, and it may add that child
                    ' first.
                    Return KTOIDRGEINBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim pkRow As KTOIDRGEINBERTable.KTOIDRGEINBERRow = KTOIDRGEINBER_Row
                    ' When Compare.String finds no change, nothing is written and VALUE keeps its
                    ' description.
                    If Compare.String(pkRow.VALUEDB, value) = False Then
                        pkRow.VALUEDB = value
                        pkRow.VALUE = value
                    End If
                    pkRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' This returns VALUE, which the KTOIDRGEIN setter overwrites with the code on change.
            ''' </summary>
            Public ReadOnly Property KTOIDRGEIN_DESC As String
                Get
                    ' After a changed code has been set through KTOIDRGEIN, this returns the code
                    ' and not a description.
                    Return KTOIDRGEINBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This uses the same find-or-create logic as STORTRGEINBER_Row, against the
            ''' KTONRRGEINBER child table. A read can add a row.
            ''' </summary>
            Public ReadOnly Property KTONRRGEINBER_Row As KTONRRGEINBERTable.KTONRRGEINBERRow
                Get
                    Dim childRow As KTONRRGEINBERTable.KTONRRGEINBERRow
                    ' The cast targets KTONRRGEINBERTable, and the name passed must be the one
                    ' that table's constructor uses.
                    Dim childTable As KTONRRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("KTONRRGEINBER"), KTONRRGEINBERTable)
                    ' The child is matched on REFPKEY equal to this row's PKEY, using the child
                    ' table's index.
                    Dim matches As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If matches.Count <> 0 Then
                        childRow = DirectCast(matches(0), KTONRRGEINBERTable.KTONRRGEINBERRow)
                    Else
                        childRow = DirectCast(childTable.NewRow(), KTONRRGEINBERTable.KTONRRGEINBERRow)
                        ' The fresh GUID string replaces the RowIdentifier key that InitRow set.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        ' The row is added with its keys already set, so later reads of KTONRRGEIN
                        ' or KTONRRGEIN_DESC find it.
                        DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' This behaves like STORTRGEIN. A changed code is written to both VALUEDB and VALUE.
            ''' </summary>
            Public Property KTONRRGEIN As String
                Get
                    ' This reads the KTONRRGEINBER child's VALUEDB and may create the child first.
                    Return KTONRRGEINBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim pkRow As KTONRRGEINBERTable.KTONRRGEINBERRow = KTONRRGEINBER_Row
                    ' When Compare.String finds no change, nothing is written and VALUE keeps its
                    ' description.
                    If Compare.String(pkRow.VALUEDB, value) = False Then
                        pkRow.VALUEDB = value
                        ' VALUE gets the same string as VALUEDB, so the two columns hold the same
                        ' text after a change.
                        pkRow.VALUE = value
                    End If
                    pkRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' This returns VALUE, which the KTONRRGEIN setter overwrites with the code on change.
            ''' </summary>
            Public ReadOnly Property KTONRRGEIN_DESC As String
                Get
                    ' This returns VALUE of the KTONRRGEINBER child, resolved through the
                    ' find-or-create getter.
                    Return KTONRRGEINBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' This uses the same find-or-create logic as STORTRGEINBER_Row, against the
            ''' KSTNRRGEINBER child table. A read can add a row.
            ''' </summary>
            Public ReadOnly Property KSTNRRGEINBER_Row As KSTNRRGEINBERTable.KSTNRRGEINBERRow
                Get
                    Dim childRow As KSTNRRGEINBERTable.KSTNRRGEINBERRow
                    ' The name "KSTNRRGEINBER" must agree with KSTNRRGEINBERTable's constructor
                    ' and with the view's _tables key.
                    Dim childTable As KSTNRRGEINBERTable = DirectCast(MyBase.GetSafeChildTableProperties("KSTNRRGEINBER"), KSTNRRGEINBERTable)
                    ' The child table's REFPKEY index is queried with this row's PKEY.
                    Dim matches As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If matches.Count <> 0 Then
                        childRow = DirectCast(matches(0), KSTNRRGEINBERTable.KSTNRRGEINBERRow)
                    Else
                        childRow = DirectCast(childTable.NewRow(), KSTNRRGEINBERTable.KSTNRRGEINBERRow)
                        ' The KSTNRRGEINBER child gets its own GUID-string key in place of the one
                        ' InitRow gave it.
                        childRow.PKEY = Guid.NewGuid().ToString("N")
                        childRow.REFPKEY = PKEY
                        ' With this last getter, each of the five entries follows the same order:
                        ' set PKEY, set REFPKEY, then AddRow.
                        DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' This behaves like STORTRGEIN. A changed code is written to both VALUEDB and VALUE.
            ''' </summary>
            Public Property KSTNRRGEIN As String
                Get
                    ' This reads VALUEDB of the KSTNRRGEINBER child and may add that child if none
                    ' is linked.
                    Return KSTNRRGEINBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim pkRow As KSTNRRGEINBERTable.KSTNRRGEINBERRow = KSTNRRGEINBER_Row
                    ' When Compare.String finds no change, nothing is written and VALUE keeps its
                    ' description.
                    If Compare.String(pkRow.VALUEDB, value) = False Then
                        pkRow.VALUEDB = value
                        ' VALUE is overwritten with the code, so a description stored earlier is
                        ' lost once the code changes.
                        pkRow.VALUE = value
                    End If
                    pkRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' This returns VALUE, which the KSTNRRGEIN setter overwrites with the code on change.
            ''' </summary>
            Public ReadOnly Property KSTNRRGEIN_DESC As String
                Get
                    ' This returns VALUE of the KSTNRRGEINBER child, which equals the code after
                    ' any changing write through KSTNRRGEIN.
                    Return KSTNRRGEINBER_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This is the child table for one coded entry. The other four child tables have the same
    ''' columns and differ only in name. A row belongs to a parent row through REFPKEY.
    ''' </summary>
    Public Class STORTRGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' This column is the child's own key. The parent's getters set it to a GUID string when
        ''' they create the row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        ''' <summary>
        ''' This column holds the PKEY of the owning BV_STORTRGEINBER row. The parent's
        ''' find-or-create getter matches on it through the index.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        ''' <summary>
        ''' IDX defaults to 0. Nothing in the parent row sets it on child rows.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' This column holds the description side of the entry. STORTRGEIN_DESC reads it, and the
        ''' STORTRGEIN setter overwrites it with the code on change.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", vbNullString)

        ''' <summary>
        ''' No property of the parent row touches VALUEFIC. It is reached through the view column
        ''' STORTRGEINBER_VALUEFIC or through this row's own property.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", vbNullString)

        ''' <summary>
        ''' Like VALUEFIC, this column is only reachable through the view column or the child row
        ''' property, not through the parent row.
        ''' </summary>
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", vbNullString)

        ''' <summary>
        ''' Like VALUEFIC, this column is only reachable through the view column or the child row
        ''' property.
        ''' </summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)

        ''' <summary>
        ''' This column holds the code of the entry. STORTRGEIN reads and writes it, and the view
        ''' labels its column with the bare entry name.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", vbNullString)

        ''' <summary>
        ''' Clone uses this constructor. It creates the table without a parent.
        ''' </summary>
        Protected Sub New()
            ' The name here has to match the public constructor so that clones keep the name the
            ' lookups use.
            MyBase.New("STORTRGEINBER")
            AddColumns()
            ' InitClass runs after AddColumns in both constructors of this class.
            InitClass()
        End Sub

        ''' <summary>
        ''' The parent calls this constructor from CreateChildTables. The name passed here must stay
        ''' equal to the string the parent's relations and the view's CreateColumns look this table
        ''' up by.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGEINBERTable)
            ' The parent table passed in is the BV_STORTRGEINBERTable whose CreateChildTables is
            ' running, so this table exists before the parent builds its relations.
            MyBase.New("STORTRGEINBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built without a parent table, through the protected constructor.
            Return InitClone(New STORTRGEINBERTable())
        End Function

        Protected Sub AddColumns()
            ' This adds the same eight columns, in the same order, as every other child table in
            ' the file. The first three match the parent table's columns.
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
            ' Child rows created by the parent's find-or-create getters have this key overwritten
            ' right away with a GUID string.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            ' The row passed in is returned after its key is written.
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' A row made here is not yet in the table. The parent's getter adds it after setting
            ' its keys.
            Return InitRow(New STORTRGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STORTRGEINBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Every child table reports P6_BaseBView, which tells them apart from the parent's
                ' P6_BaseView.
                Return enumTableKind.P6_BaseBView
            End Get
        End Property

        Public Class STORTRGEINBERRow

            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here is what every property of this row reaches through _container.
            ''' </summary>
            Public Sub New(ByVal table As STORTRGEINBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' The DirectCast requires _container to be a STORTRGEINBERTable and throws
                    ' InvalidCastException otherwise.
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STORTRGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Changing REFPKEY moves this row to another parent, or to none, as far as the
                    ' parent's index lookup is concerned.
                    [Set](DirectCast(_container, STORTRGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, STORTRGEINBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is shared by STORTRGEIN_DESC, which reads it, and the STORTRGEIN
            ''' setter, which writes it.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STORTRGEINBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STORTRGEINBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STORTRGEINBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STORTRGEINBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, STORTRGEINBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The parent's STORTRGEIN property reads and writes this column. Writing it
                    ' here directly does not touch VALUE.
                    [Set](DirectCast(_container, STORTRGEINBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This table has the same layout and rules as STORTRGEINBERTable. Its name must match the
    ''' "VGRU12RGEINBER" lookups in the parent and the view.
    ''' </summary>
    Public Class VGRU12RGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", vbNullString)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", vbNullString)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", vbNullString)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", vbNullString)

        Protected Sub New()
            ' This name is the key the parent's relation, the view's _tables lookup and the
            ' VGRU12RGEINBER_Row getter all depend on.
            MyBase.New("VGRU12RGEINBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_STORTRGEINBERTable)
            ' The parent's CreateChildTables calls this with Me, right after the
            ' STORTRGEINBERTable constructor.
            MyBase.New("VGRU12RGEINBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone has the eight columns and no parent table.
            Return InitClone(New VGRU12RGEINBERTable())
        End Function

        Protected Sub AddColumns()
            ' The column order matches the other child tables, which lets CreateColumns treat
            ' every entry the same way.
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
            ' The RowIdentifier key set here lasts only until VGRU12RGEINBER_Row overwrites it
            ' with a GUID string.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' This does not add the row. VGRU12RGEINBER_Row calls AddRow after setting the keys.
            Return InitRow(New VGRU12RGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VGRU12RGEINBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Like the other four child tables, this one reports P6_BaseBView.
                Return enumTableKind.P6_BaseBView
            End Get
        End Property

        Public Class VGRU12RGEINBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VGRU12RGEINBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' VGRU12RGEINBER_Row writes this property once, right after NewRow.
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' The value here must equal the parent's PKEY for VGRU12RGEINBER_Row to find
                    ' this row.
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    ' This column is read by VGRU12RGEIN_DESC and through the view column
                    ' VGRU12RGEINBER_VALUE.
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, VGRU12RGEINBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The parent's VGRU12RGEIN property reads this column and writes it together
                    ' with VALUE.
                    [Set](DirectCast(_container, VGRU12RGEINBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This table has the same layout and rules as STORTRGEINBERTable. Its name must match the
    ''' "KTOIDRGEINBER" lookups in the parent and the view.
    ''' </summary>
    Public Class KTOIDRGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", vbNullString)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", vbNullString)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", vbNullString)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", vbNullString)

        Protected Sub New()
            ' The parameterless constructor is used only by Clone and keeps the same table name.
            MyBase.New("KTOIDRGEINBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_STORTRGEINBERTable)
            ' This is built from the parent's CreateChildTables, third of the five.
            MyBase.New("KTOIDRGEINBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy comes from the protected constructor, without a parent table.
            Return InitClone(New KTOIDRGEINBERTable())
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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' KTOIDRGEINBER_Row replaces this RowIdentifier key with a GUID string before the row
            ' is added.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is returned unattached. The caller decides when it goes into the table.
            Return InitRow(New KTOIDRGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(KTOIDRGEINBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' This reports the same kind as the other child tables.
                Return enumTableKind.P6_BaseBView
            End Get
        End Property

        Public Class KTOIDRGEINBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KTOIDRGEINBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' This is set from a GUID string when the parent creates the row.
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing VALUE here directly changes what KTOIDRGEIN_DESC returns, without
                    ' touching VALUEDB.
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KTOIDRGEINBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The parent's KTOIDRGEIN setter writes this column and VALUE together when
                    ' the code changes.
                    [Set](DirectCast(_container, KTOIDRGEINBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This table has the same layout and rules as STORTRGEINBERTable. Its name must match the
    ''' "KTONRRGEINBER" lookups in the parent and the view.
    ''' </summary>
    Public Class KTONRRGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", vbNullString)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", vbNullString)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", vbNullString)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", vbNullString)

        Protected Sub New()
            ' This name must stay equal to the "KTONRRGEINBER" keys in the parent and the view.
            MyBase.New("KTONRRGEINBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_STORTRGEINBERTable)
            ' This is the fourth child created by the parent's CreateChildTables.
            MyBase.New("KTONRRGEINBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New KTONRRGEINBERTable())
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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The key set here is temporary for rows created by KTONRRGEINBER_Row.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' No AddRow happens here. KTONRRGEINBER_Row adds the row after linking it.
            Return InitRow(New KTONRRGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(KTONRRGEINBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' This reports P6_BaseBView, like the other child tables.
                Return enumTableKind.P6_BaseBView
            End Get
        End Property

        Public Class KTONRRGEINBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KTONRRGEINBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTONRRGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' REFPKEY links this row to its parent. A value that matches no parent PKEY
                    ' leaves the row unfound by the parent's getter.
                    [Set](DirectCast(_container, KTONRRGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, KTONRRGEINBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' This column is read by KTONRRGEIN_DESC and by the view column
                    ' KTONRRGEINBER_VALUE.
                    [Set](DirectCast(_container, KTONRRGEINBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTONRRGEINBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTONRRGEINBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KTONRRGEINBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KTONRRGEINBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This column holds the code that KTONRRGEIN returns.
                    [Set](DirectCast(_container, KTONRRGEINBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' This table has the same layout and rules as STORTRGEINBERTable. Its name must match the
    ''' "KSTNRRGEINBER" lookups in the parent and the view.
    ''' </summary>
    Public Class KSTNRRGEINBERTable

        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", vbNullString)

        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", vbNullString)

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", vbNullString)

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", vbNullString)

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", vbNullString)

        Protected Sub New()
            ' The protected constructor keeps the name "KSTNRRGEINBER" so clones match the
            ' parent's lookups.
            MyBase.New("KSTNRRGEINBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_STORTRGEINBERTable)
            ' This is the last child created in CreateChildTables, just before the parent builds
            ' its five relations.
            MyBase.New("KSTNRRGEINBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone is built without a parent table.
            Return InitClone(New KSTNRRGEINBERTable())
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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' KSTNRRGEINBER_Row overwrites this key with a GUID string for every row it creates.
            result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is returned without AddRow. Linking and adding are left to the caller.
            Return InitRow(New KSTNRRGEINBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(KSTNRRGEINBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' This reports the same P6_BaseBView kind as the four sibling tables.
                Return enumTableKind.P6_BaseBView
            End Get
        End Property

        Public Class KSTNRRGEINBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As KSTNRRGEINBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' The DirectCast requires _container to be a KSTNRRGEINBERTable.
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' This must equal the parent's PKEY for KSTNRRGEINBER_Row to return this row.
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' The KSTNRRGEIN setter overwrites this column with the code whenever the code
                    ' changes.
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, KSTNRRGEINBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' This is the code column that KSTNRRGEIN reads, and the view exposes it as
                    ' KSTNRRGEINBER.
                    [Set](DirectCast(_container, KSTNRRGEINBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class BV_STORTRGEINBERRowView

        Inherits ModelRowView

        ''' <summary>
        ''' The display names are crossed over on purpose. The VALUE column is labelled with the
        ''' _DESC suffix, matching the row's _DESC property, and the VALUEDB column carries the bare
        ''' entry name, matching the code property.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGEINBER_DESC")>
        Public Property STORTRGEINBER_VALUE As String
            Get
                ' The column comes from the view's field, which is Nothing until CreateColumns has
                ' run. The DirectCast throws if _container is not a BV_STORTRGEINBERView.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This writes the view column directly and does not go through STORTRGEIN, so the
                ' rule that copies the code into VALUE does not apply here.
                [Set](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("STORTRGEINBER_VALUEFIC")>
        Public Property STORTRGEINBER_VALUEFIC As String
            Get
                ' This reads the view column that CreateColumns built from STORTRGEINBER's
                ' VALUEFIC.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("STORTRGEINBER_VALUEQMODE")>
        Public Property STORTRGEINBER_VALUEQMODE As String
            Get
                ' This is backed by the view column built from STORTRGEINBER's VALUEQMODE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("STORTRGEINBER_VALUEINFOCONDPARAM")>
        Public Property STORTRGEINBER_VALUEINFOCONDPARAM As String
            Get
                ' This is backed by the view column built from STORTRGEINBER's VALUEINFOCONDPARAM.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This column is labelled with the bare entry name because VALUEDB holds the code, the
        ''' same value the STORTRGEIN property returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGEINBER")>
        Public Property STORTRGEINBER_VALUEDB As String
            Get
                ' This reads the code column. It shows the same value STORTRGEIN returns on the
                ' parent row, but without the find-or-create step.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Setting the code here leaves VALUE as it was, unlike the STORTRGEIN setter on
                ' the parent row.
                [Set](DirectCast(_container, BV_STORTRGEINBERView).STORTRGEINBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with STORTRGEINBER, the VALUE column carries the _DESC label and the VALUEDB column
        ''' the bare entry name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGRU12RGEINBER_DESC")>
        Public Property VGRU12RGEINBER_VALUE As String
            Get
                ' This is backed by the view column built from vgruTable's VALUE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGEINBER_VALUEFIC")>
        Public Property VGRU12RGEINBER_VALUEFIC As String
            Get
                ' This is backed by the view column built from vgruTable's VALUEFIC.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGEINBER_VALUEQMODE")>
        Public Property VGRU12RGEINBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGEINBER_VALUEINFOCONDPARAM")>
        Public Property VGRU12RGEINBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGEINBER")>
        Public Property VGRU12RGEINBER_VALUEDB As String
            Get
                ' This reads the VGRU12RGEINBER code column through the view, and it is not tied
                ' to the VGRU12RGEIN setter's copy into VALUE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).VGRU12RGEINBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with STORTRGEINBER, the VALUE column carries the _DESC label and the VALUEDB column
        ''' the bare entry name.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTOIDRGEINBER_DESC")>
        Public Property KTOIDRGEINBER_VALUE As String
            Get
                ' This is backed by the view column built from ktoidTable's VALUE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGEINBER_VALUEFIC")>
        Public Property KTOIDRGEINBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGEINBER_VALUEQMODE")>
        Public Property KTOIDRGEINBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGEINBER_VALUEINFOCONDPARAM")>
        Public Property KTOIDRGEINBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGEINBER")>
        Public Property KTOIDRGEINBER_VALUEDB As String
            Get
                ' This writes through the view column, so VALUE is not updated to match, as it
                ' would be through KTOIDRGEIN.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTOIDRGEINBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with STORTRGEINBER, the VALUE column carries the _DESC label and the VALUEDB column
        ''' the bare entry name.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTONRRGEINBER_DESC")>
        Public Property KTONRRGEINBER_VALUE As String
            Get
                ' This is backed by the view column built from ktonrTable's VALUE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGEINBER_VALUEFIC")>
        Public Property KTONRRGEINBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGEINBER_VALUEQMODE")>
        Public Property KTONRRGEINBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGEINBER_VALUEINFOCONDPARAM")>
        Public Property KTONRRGEINBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGEINBER")>
        Public Property KTONRRGEINBER_VALUEDB As String
            Get
                ' This is the KTONRRGEINBER code column. Writing it here leaves VALUE untouched.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KTONRRGEINBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with STORTRGEINBER, the VALUE column carries the _DESC label and the VALUEDB column
        ''' the bare entry name.
        ''' </summary>
        <System.ComponentModel.DisplayName("KSTNRRGEINBER_DESC")>
        Public Property KSTNRRGEINBER_VALUE As String
            Get
                ' This is backed by the view column built from kstnrTable's VALUE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGEINBER_VALUEFIC")>
        Public Property KSTNRRGEINBER_VALUEFIC As String
            Get
                ' This is backed by the view column built from kstnrTable's VALUEFIC.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGEINBER_VALUEQMODE")>
        Public Property KSTNRRGEINBER_VALUEQMODE As String
            Get
                ' This is backed by the view column built from kstnrTable's VALUEQMODE.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGEINBER_VALUEINFOCONDPARAM")>
        Public Property KSTNRRGEINBER_VALUEINFOCONDPARAM As String
            Get
                ' This is backed by the view column built from kstnrTable's VALUEINFOCONDPARAM.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGEINBER")>
        Public Property KSTNRRGEINBER_VALUEDB As String
            Get
                ' This is the last of the 25 row view properties, one for each view column added
                ' in CreateColumns.
                Return [Get](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' As with the other code columns, this setter bypasses KSTNRRGEIN, so VALUE keeps
                ' its current text.
                [Set](DirectCast(_container, BV_STORTRGEINBERView).KSTNRRGEINBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
