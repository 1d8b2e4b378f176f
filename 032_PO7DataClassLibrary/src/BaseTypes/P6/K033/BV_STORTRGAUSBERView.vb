' Presents K033 records as flat rows assembled from five child tables, STORTRGAUSBER,
' VGRU12RGAUSBER, KTOIDRGAUSBER, KTONRRGAUSBER and KSTNRRGAUSBER. Each child table has the same
' eight columns. BV_STORTRGAUSBERTable holds the parent rows and creates the five child tables
' when constructed. It then links each child's REFPKEY column to its own PKEY column. The parent
' row class finds or creates one child row per table on demand, and it keeps each child's VALUEDB
' and VALUE columns in step when written. BV_STORTRGAUSBERView maps five columns from every child
' table, twenty-five in all, and BV_STORTRGAUSBERRowView reads and writes them by property;
' CreateColumns needs the child tables already present in the view's _tables map under their
' names.
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.STORTRGAUSBERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.VGRU12RGAUSBERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KTOIDRGAUSBERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KTONRRGAUSBERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K033.BV_STORTRGAUSBERView.KSTNRRGAUSBERTable
Imports ObroFen

Namespace BaseTypes.P6.K033
Partial Public Class BV_STORTRGAUSBERView
    Inherits Global.ObroFen.Data.Specialized.ModelView

#Region " Columns "
    ''' <summary>
    ''' One view column per child table column, five per child table, always in the order VALUE,
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. They stay Nothing until CreateColumns
    ''' assigns them, so reading any of the properties below earlier returns Nothing, and the row
    ''' view's wrappers would then pass Nothing to Get and Set. The fields are Protected, so a
    ''' subclass can replace them, but nothing else can.
    ''' </summary>
    Protected _STORTRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String), _
              _STORTRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String), _
              _STORTRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String), _
              _STORTRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String), _
              _STORTRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String), _
              _VGRU12RGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String), _
              _VGRU12RGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String), _
              _VGRU12RGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String), _
              _VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String), _
              _VGRU12RGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTOIDRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTOIDRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTOIDRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTOIDRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTONRRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTONRRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTONRRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTONRRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String), _
              _KTONRRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String), _
              _KSTNRRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KSTNRRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String), _
              _KSTNRRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String), _
              _KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String), _
              _KSTNRRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    'star STORTRGAUSBER_VALUE part

    Public ReadOnly Property STORTRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Returns the column built in CreateColumns from the STORTRGAUSBER child table's VALUE
            ' column; the row view's STORTRGAUSBER_VALUE property reads and writes through this
            ' object.
            Return _STORTRGAUSBER_VALUEColumn
        End Get
    End Property

    'star STORTRGAUSBER_VALUEFIC part

    Public ReadOnly Property STORTRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Same pattern as the VALUE column above, bound to the STORTRGAUSBER child's VALUEFIC
            ' column through childTab0.
            Return _STORTRGAUSBER_VALUEFICColumn
        End Get
    End Property

    'star STORTRGAUSBER_VALUEQMODE part

    Public ReadOnly Property STORTRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Bound to the VALUEQMODE column of the STORTRGAUSBER child; the row view exposes it
            ' under its own name, without a renamed display label.
            Return _STORTRGAUSBER_VALUEQMODEColumn
        End Get
    End Property

    'star STORTRGAUSBER_VALUEINFOCONDPARAM part

    Public ReadOnly Property STORTRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Bound to the VALUEINFOCONDPARAM column of the STORTRGAUSBER child table.
            Return _STORTRGAUSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    'star STORTRGAUSBER_VALUEDB part

    Public ReadOnly Property STORTRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Backed by the child's VALUEDB column, which the parent row treats as the stored
            ' value. The row view labels this column STORTRGAUSBER and labels the VALUE column
            ' STORTRGAUSBER_DESC.
            Return _STORTRGAUSBER_VALUEDBColumn
        End Get
    End Property

    'star VGRU12RGAUSBER_VALUE part

    Public ReadOnly Property VGRU12RGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' First of the five columns taken from the VGRU12RGAUSBER child table, which
            ' CreateColumns reaches as childTab1.
            Return _VGRU12RGAUSBER_VALUEColumn
        End Get
    End Property

    'star VGRU12RGAUSBER_VALUEFIC part

    Public ReadOnly Property VGRU12RGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' VGRU12RGAUSBER counterpart of the VALUEFIC column above.
            Return _VGRU12RGAUSBER_VALUEFICColumn
        End Get
    End Property

    'star VGRU12RGAUSBER_VALUEQMODE part

    Public ReadOnly Property VGRU12RGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' VGRU12RGAUSBER counterpart of the VALUEQMODE column.
            Return _VGRU12RGAUSBER_VALUEQMODEColumn
        End Get
    End Property

    'star VGRU12RGAUSBER_VALUEINFOCONDPARAM part

    Public ReadOnly Property VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' VGRU12RGAUSBER counterpart of the VALUEINFOCONDPARAM column.
            Return _VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    'star VGRU12RGAUSBER_VALUEDB part

    Public ReadOnly Property VGRU12RGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Stored-value column of the VGRU12RGAUSBER child; the row view shows it as
            ' VGRU12RGAUSBER.
            Return _VGRU12RGAUSBER_VALUEDBColumn
        End Get
    End Property

    'star KTOIDRGAUSBER_VALUE part

    Public ReadOnly Property KTOIDRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' First of the five columns taken from the KTOIDRGAUSBER child table, reached in
            ' CreateColumns as childTab2.
            Return _KTOIDRGAUSBER_VALUEColumn
        End Get
    End Property

    'star KTOIDRGAUSBER_VALUEFIC part

    Public ReadOnly Property KTOIDRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTOIDRGAUSBER_VALUEFICColumn
        End Get
    End Property

    'star KTOIDRGAUSBER_VALUEQMODE part

    Public ReadOnly Property KTOIDRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTOIDRGAUSBER_VALUEQMODEColumn
        End Get
    End Property

    'star KTOIDRGAUSBER_VALUEINFOCONDPARAM part

    Public ReadOnly Property KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    'star KTOIDRGAUSBER_VALUEDB part

    Public ReadOnly Property KTOIDRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Stored-value column of the KTOIDRGAUSBER child, matching what the parent row's
            ' KTOIDRGAUS property reads.
            Return _KTOIDRGAUSBER_VALUEDBColumn
        End Get
    End Property

    'star KTONRRGAUSBER_VALUE part

    Public ReadOnly Property KTONRRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' First of the five columns from the KTONRRGAUSBER child table, reached as childTab3.
            Return _KTONRRGAUSBER_VALUEColumn
        End Get
    End Property

    'star KTONRRGAUSBER_VALUEFIC part

    Public ReadOnly Property KTONRRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTONRRGAUSBER_VALUEFICColumn
        End Get
    End Property

    'star KTONRRGAUSBER_VALUEQMODE part

    Public ReadOnly Property KTONRRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTONRRGAUSBER_VALUEQMODEColumn
        End Get
    End Property

    'star KTONRRGAUSBER_VALUEINFOCONDPARAM part

    Public ReadOnly Property KTONRRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KTONRRGAUSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    'star KTONRRGAUSBER_VALUEDB part

    Public ReadOnly Property KTONRRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Stored-value column of the KTONRRGAUSBER child, the one the parent row's KTONRRGAUS
            ' property reads.
            Return _KTONRRGAUSBER_VALUEDBColumn
        End Get
    End Property

    'star KSTNRRGAUSBER_VALUE part

    Public ReadOnly Property KSTNRRGAUSBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' First of the five columns from the KSTNRRGAUSBER child table, reached as childTab4,
            ' the last table added to the view.
            Return _KSTNRRGAUSBER_VALUEColumn
        End Get
    End Property

    'star KSTNRRGAUSBER_VALUEFIC part

    Public ReadOnly Property KSTNRRGAUSBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KSTNRRGAUSBER_VALUEFICColumn
        End Get
    End Property

    'star KSTNRRGAUSBER_VALUEQMODE part

    Public ReadOnly Property KSTNRRGAUSBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KSTNRRGAUSBER_VALUEQMODEColumn
        End Get
    End Property

    'star KSTNRRGAUSBER_VALUEINFOCONDPARAM part

    Public ReadOnly Property KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    'star KSTNRRGAUSBER_VALUEDB part

    Public ReadOnly Property KSTNRRGAUSBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Get
            ' Last view column; it wraps the KSTNRRGAUSBER child's VALUEDB.
            Return _KSTNRRGAUSBER_VALUEDBColumn
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds the top-level view over a whole BV_STORTRGAUSBERTable. Every constructor passes the
    ''' same view name, K033_BV_STORTRGAUSBER, to the base class, and only the data source differs.
    ''' The table's CreateView picks this overload when it is given no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_STORTRGAUSBERTable)
        MyBase.New("K033_BV_STORTRGAUSBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a view scoped by a relation to a K033 row view. CreateView chooses this overload when
    ''' the parent row tests as K033View.K033RowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As K033View.K033RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("K033_BV_STORTRGAUSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same scoping as the overload above, but it starts from a raw K033Table.K033Row instead of
    ''' its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K033View.K033Table.K033Row, ByVal relation As Data.ModelRelation)
        MyBase.New("K033_BV_STORTRGAUSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row of this same view as the parent, so a view can be nested beneath one of its own
    ''' rows through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_STORTRGAUSBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("K033_BV_STORTRGAUSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row counterpart of the previous overload, accepting a BV_STORTRGAUSBERRow directly.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New("K033_BV_STORTRGAUSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's twenty-five columns from the five child tables found in _tables, which
    ''' must already be filled when the base class calls this override. If an entry holds a
    ''' different table type, its DirectCast throws InvalidCastException. If an entry is Nothing,
    ''' the cast passes, and the first column access such as childTab0.VALUEColumn throws
    ''' NullReferenceException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The keys are the same names each child table passes to its base constructor, for example
        ' STORTRGAUSBER in STORTRGAUSBERTable. Renaming one side without the other breaks this
        ' lookup.
        Dim childTab0 As STORTRGAUSBERTable = DirectCast(_tables("STORTRGAUSBER"), STORTRGAUSBERTable)
        Dim childTab1 As VGRU12RGAUSBERTable = DirectCast(_tables("VGRU12RGAUSBER"), VGRU12RGAUSBERTable)
        Dim childTab2 As KTOIDRGAUSBERTable = DirectCast(_tables("KTOIDRGAUSBER"), KTOIDRGAUSBERTable)
        Dim childTab3 As KTONRRGAUSBERTable = DirectCast(_tables("KTONRRGAUSBER"), KTONRRGAUSBERTable)
        Dim childTab4 As KSTNRRGAUSBERTable = DirectCast(_tables("KSTNRRGAUSBER"), KSTNRRGAUSBERTable)

        'star STORTRGAUSBER_VALUE
        _STORTRGAUSBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("STORTRGAUSBER_VALUE", childTab0.VALUEColumn)
        ' The view column name prefixes the child table name because all five child tables use
        ' identical column names. Adding in this order gives the view five STORTRGAUSBER columns
        ' first, then the VGRU12RGAUSBER, KTOIDRGAUSBER, KTONRRGAUSBER and KSTNRRGAUSBER groups.
        Columns.Add(_STORTRGAUSBER_VALUEColumn)

        'star STORTRGAUSBER_VALUEFIC
        _STORTRGAUSBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("STORTRGAUSBER_VALUEFIC", childTab0.VALUEFICColumn)
        Columns.Add(_STORTRGAUSBER_VALUEFICColumn)

        'star STORTRGAUSBER_VALUEQMODE
        _STORTRGAUSBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("STORTRGAUSBER_VALUEQMODE", childTab0.VALUEQMODEColumn)
        Columns.Add(_STORTRGAUSBER_VALUEQMODEColumn)

        'star STORTRGAUSBER_VALUEINFOCONDPARAM
        _STORTRGAUSBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("STORTRGAUSBER_VALUEINFOCONDPARAM", childTab0.VALUEINFOCONDPARAMColumn)
        Columns.Add(_STORTRGAUSBER_VALUEINFOCONDPARAMColumn)

        'star STORTRGAUSBER_VALUEDB
        _STORTRGAUSBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("STORTRGAUSBER_VALUEDB", childTab0.VALUEDBColumn)
        ' VALUEDB closes each group of five. The parent row's STORTRGAUS property treats this
        ' column as the stored value and VALUE as its description.
        Columns.Add(_STORTRGAUSBER_VALUEDBColumn)

        'star VGRU12RGAUSBER_VALUE
        _VGRU12RGAUSBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("VGRU12RGAUSBER_VALUE", childTab1.VALUEColumn)
        ' The second child table starts here and takes its source columns from childTab1. The five
        ' tables share column names, so using the wrong childTab variable would still compile and
        ' would silently bind the view column to the wrong table.
        Columns.Add(_VGRU12RGAUSBER_VALUEColumn)

        'star VGRU12RGAUSBER_VALUEFIC
        _VGRU12RGAUSBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("VGRU12RGAUSBER_VALUEFIC", childTab1.VALUEFICColumn)
        Columns.Add(_VGRU12RGAUSBER_VALUEFICColumn)

        'star VGRU12RGAUSBER_VALUEQMODE
        _VGRU12RGAUSBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VGRU12RGAUSBER_VALUEQMODE", childTab1.VALUEQMODEColumn)
        Columns.Add(_VGRU12RGAUSBER_VALUEQMODEColumn)

        'star VGRU12RGAUSBER_VALUEINFOCONDPARAM
        _VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("VGRU12RGAUSBER_VALUEINFOCONDPARAM", childTab1.VALUEINFOCONDPARAMColumn)
        Columns.Add(_VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn)

        'star VGRU12RGAUSBER_VALUEDB
        _VGRU12RGAUSBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("VGRU12RGAUSBER_VALUEDB", childTab1.VALUEDBColumn)
        Columns.Add(_VGRU12RGAUSBER_VALUEDBColumn)

        'star KTOIDRGAUSBER_VALUE
        _KTOIDRGAUSBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KTOIDRGAUSBER_VALUE", childTab2.VALUEColumn)
        ' KTOIDRGAUSBER group, taken from childTab2 in the same five-column order as the groups
        ' before it.
        Columns.Add(_KTOIDRGAUSBER_VALUEColumn)

        'star KTOIDRGAUSBER_VALUEFIC
        _KTOIDRGAUSBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KTOIDRGAUSBER_VALUEFIC", childTab2.VALUEFICColumn)
        Columns.Add(_KTOIDRGAUSBER_VALUEFICColumn)

        'star KTOIDRGAUSBER_VALUEQMODE
        _KTOIDRGAUSBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KTOIDRGAUSBER_VALUEQMODE", childTab2.VALUEQMODEColumn)
        Columns.Add(_KTOIDRGAUSBER_VALUEQMODEColumn)

        'star KTOIDRGAUSBER_VALUEINFOCONDPARAM
        _KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KTOIDRGAUSBER_VALUEINFOCONDPARAM", childTab2.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn)

        'star KTOIDRGAUSBER_VALUEDB
        _KTOIDRGAUSBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KTOIDRGAUSBER_VALUEDB", childTab2.VALUEDBColumn)
        Columns.Add(_KTOIDRGAUSBER_VALUEDBColumn)

        'star KTONRRGAUSBER_VALUE
        _KTONRRGAUSBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KTONRRGAUSBER_VALUE", childTab3.VALUEColumn)
        ' KTONRRGAUSBER group, taken from childTab3.
        Columns.Add(_KTONRRGAUSBER_VALUEColumn)

        'star KTONRRGAUSBER_VALUEFIC
        _KTONRRGAUSBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KTONRRGAUSBER_VALUEFIC", childTab3.VALUEFICColumn)
        Columns.Add(_KTONRRGAUSBER_VALUEFICColumn)

        'star KTONRRGAUSBER_VALUEQMODE
        _KTONRRGAUSBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KTONRRGAUSBER_VALUEQMODE", childTab3.VALUEQMODEColumn)
        Columns.Add(_KTONRRGAUSBER_VALUEQMODEColumn)

        'star KTONRRGAUSBER_VALUEINFOCONDPARAM
        _KTONRRGAUSBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KTONRRGAUSBER_VALUEINFOCONDPARAM", childTab3.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KTONRRGAUSBER_VALUEINFOCONDPARAMColumn)

        'star KTONRRGAUSBER_VALUEDB
        _KTONRRGAUSBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KTONRRGAUSBER_VALUEDB", childTab3.VALUEDBColumn)
        Columns.Add(_KTONRRGAUSBER_VALUEDBColumn)

        'star KSTNRRGAUSBER_VALUE
        _KSTNRRGAUSBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KSTNRRGAUSBER_VALUE", childTab4.VALUEColumn)
        ' KSTNRRGAUSBER group, taken from childTab4; these are the last five columns added to the
        ' view.
        Columns.Add(_KSTNRRGAUSBER_VALUEColumn)

        'star KSTNRRGAUSBER_VALUEFIC
        _KSTNRRGAUSBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KSTNRRGAUSBER_VALUEFIC", childTab4.VALUEFICColumn)
        Columns.Add(_KSTNRRGAUSBER_VALUEFICColumn)

        'star KSTNRRGAUSBER_VALUEQMODE
        _KSTNRRGAUSBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KSTNRRGAUSBER_VALUEQMODE", childTab4.VALUEQMODEColumn)
        Columns.Add(_KSTNRRGAUSBER_VALUEQMODEColumn)

        'star KSTNRRGAUSBER_VALUEINFOCONDPARAM
        _KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KSTNRRGAUSBER_VALUEINFOCONDPARAM", childTab4.VALUEINFOCONDPARAMColumn)
        Columns.Add(_KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn)

        'star KSTNRRGAUSBER_VALUEDB
        _KSTNRRGAUSBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KSTNRRGAUSBER_VALUEDB", childTab4.VALUEDBColumn)
        Columns.Add(_KSTNRRGAUSBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Wraps each inner row of the table in the typed row view so the property wrappers below can
    ''' be used. The cast requires the inner row to be a BV_STORTRGAUSBERRow; a row from any other
    ''' table throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New BV_STORTRGAUSBERRowView(Me, DirectCast(innerRow, BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow))
    End Function
    ''' <summary>
    ''' Reports the wrapper type that NewRow creates; the two must name the same class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BV_STORTRGAUSBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Parent table of the view. Each row carries PKEY, REFPKEY and IDX, and the table owns the
    ''' five child tables, whose REFPKEY columns point back at its PKEY.
    ''' </summary>
    Public Class BV_STORTRGAUSBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        ''' <summary>
        ''' PKEY is flagged as primary key and starts as Nothing, and InitRow overwrites it when a
        ''' row is made. IDX defaults to 0. These are instance fields with initializers, so every
        ''' table instance, a clone included, gets its own column objects.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)

#End Region

        ''' <summary>
        ''' In this file only Clone calls this constructor. It adds the three columns but creates no
        ''' child tables and no relations, so anything more the clone holds has to come from
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_STORTRGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a table attached to a K033 parent table. The steps run in a fixed order: own
        ''' columns, then child tables, then the relations joining them, then InitClass.
        ''' </summary>
        Public Sub New(ByVal parentTable As K033View.K033Table)
            MyBase.New("BV_STORTRGAUSBER", parentTable)
            AddColumns()
            ' Must come before the CreateRelation calls, because each relation looks up a child
            ' table's REFPKEY column by table name, and those tables exist only after this call.
            CreateChildTables()
            ' Joins this table's PKEY to STORTRGAUSBER.REFPKEY. It also needs AddColumns to have
            ' run, since Columns.Column("PKEY") looks the column up by name. The parent row's
            ' accessors follow the same pairing when they search a child's REFPKEY index for this
            ' row's PKEY.
            CreateRelation("BV_STORTRGAUSBER_STORTRGAUSBER", Columns.Column("PKEY"), [Column]("STORTRGAUSBER", "REFPKEY"), True)
            ' The same PKEY-to-REFPKEY link is repeated for each remaining child table. Each
            ' relation name joins the parent and child table names with an underscore.
            CreateRelation("BV_STORTRGAUSBER_VGRU12RGAUSBER", Columns.Column("PKEY"), [Column]("VGRU12RGAUSBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGAUSBER_KTOIDRGAUSBER", Columns.Column("PKEY"), [Column]("KTOIDRGAUSBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGAUSBER_KTONRRGAUSBER", Columns.Column("PKEY"), [Column]("KTONRRGAUSBER", "REFPKEY"), True)
            CreateRelation("BV_STORTRGAUSBER_KSTNRRGAUSBER", Columns.Column("PKEY"), [Column]("KSTNRRGAUSBER", "REFPKEY"), True)
            ' Runs after the relations exist; in the parameterless constructor it follows
            ' AddColumns directly.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the protected constructor, so the new table is built without child tables
        ''' or relations before InitClone receives it.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New BV_STORTRGAUSBERTable())
        End Function

        ''' <summary>
        ''' Adds the three column objects to the table's collection. The constructor's relation
        ''' setup and InitRow both depend on these columns being present.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>Creates used child tables.</summary>
        Protected Overridable Sub CreateChildTables()
            ' Overridable: a subclass that replaces this method must still create tables under
            ' these five names, or the relations in the constructor cannot find their REFPKEY
            ' columns.
            Dim childTab0 As New STORTRGAUSBERTable(Me)
            ' None of these locals is read again. Later code reaches each table by name, through
            ' _tables in the view, GetSafeChildTableProperties in the row and the Column lookup in
            ' the constructor, so passing Me to each constructor is the only thing here that ties
            ' the new table to this one.
            Dim childTab1 As New VGRU12RGAUSBERTable(Me)
            Dim childTab2 As New KTOIDRGAUSBERTable(Me)
            Dim childTab3 As New KTONRRGAUSBERTable(Me)
            Dim childTab4 As New KSTNRRGAUSBERTable(Me)
        End Sub

        ''' <summary>Creates new instance of view.</summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            ' With no parent row, the result is an unscoped view over the whole table.
            If parentRow Is Nothing Then
                Return New BV_STORTRGAUSBERView(Me)
            ElseIf TypeOf parentRow Is K033View.K033RowView Then
                ' Each branch casts to the type it has just tested, so none of these casts can
                ' fail.
                Return New BV_STORTRGAUSBERView(DirectCast(parentRow, K033View.K033RowView), parentRelation)
            ElseIf TypeOf parentRow Is K033View.K033Table.K033Row Then
                Return New BV_STORTRGAUSBERView(DirectCast(parentRow, K033View.K033Table.K033Row), parentRelation)
            ElseIf TypeOf parentRow Is BV_STORTRGAUSBERRowView Then
                Return New BV_STORTRGAUSBERView(DirectCast(parentRow, BV_STORTRGAUSBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow Then
                Return New BV_STORTRGAUSBERView(DirectCast(parentRow, BV_STORTRGAUSBERTable.BV_STORTRGAUSBERRow), parentRelation)
            Else
                ' Parent rows of any type not tested above are handed to the base implementation
                ' to choose a view.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Gives every new row its row identifier as primary key, so the row has a key before
        ''' anything else touches it. PrimaryKeyColumn comes from the base class, and in this table
        ''' PKEYColumn is the column flagged IsPKey.
        ''' </summary>
        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initializes a parent row, so the caller gets a row with PKEY already set by
        ''' InitRow. Adding the row to the table is left to the caller.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New BV_STORTRGAUSBERRow(Me))
        End Function


        ''' <summary>
        ''' Must name the same row class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_STORTRGAUSBERRow)
            End Get
        End Property

        ''' <summary>
        ''' The parent table reports BV_STORTRGAUS, while every child table in this file reports
        ''' BV_STORTRGAUS_DETAIL, so the kind separates the two levels.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed parent row. Besides its three own columns, it exposes for each child table the
        ''' child row itself and a stored/description pair of strings. Reading any of these creates
        ''' the child row if it is missing.
        ''' </summary>
        Public Class BV_STORTRGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As BV_STORTRGAUSBERTable)
                MyBase.New(table)
            End Sub

#Region " Dynamic children properties "

#Region " STORTRGAUSBER part "

            ''' <summary>
            ''' Reads through the owning table's column field; _container must be a
            ''' BV_STORTRGAUSBERTable, or the cast throws. All five child accessors use this value
            ''' as their search key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' None of the child lookups in this class reads REFPKEY; the child tables carry their
            ''' own REFPKEY pointing at this row's PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer column defaulting to 0; nothing in this file assigns it.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BV_STORTRGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BV_STORTRGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Finds the STORTRGAUSBER child whose REFPKEY equals this row's PKEY, or creates and
            ''' adds one. Because the getter may add a row, reading it can change the child table.
            ''' Once a child exists, repeated reads return a match from the index instead of
            ''' building another.
            ''' </summary>
            Public ReadOnly Property STORTRGAUSBER_Row() As STORTRGAUSBERTable.STORTRGAUSBERRow
                Get
                    ' Fetches the child table by the same name the constructor used for the
                    ' relation; the cast throws if a table of another type is registered under
                    ' that name.
                    Dim childTab As STORTRGAUSBERTable = DirectCast(GetSafeChildTableProperties("STORTRGAUSBER"), STORTRGAUSBERTable)
                    ' Searches the child table's index on REFPKEY for this row's PKEY instead of
                    ' scanning its rows.
                    Dim result As Data.Collections.ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)

                    ' Count is an Integer used as a condition, so any non-zero count means found.
                    ' If two or more children share this REFPKEY, only the first in the collection
                    ' is returned, and the others are never reached through this property.
                    If result.Count Then
                        Return DirectCast(result(0), STORTRGAUSBERTable.STORTRGAUSBERRow)
                    End If

                    ' No child yet: build one through the child table's NewRow, whose InitRow has
                    ' already set its primary key to its row identifier.
                    Dim childRow As STORTRGAUSBERTable.STORTRGAUSBERRow = DirectCast(childTab.NewRow(), STORTRGAUSBERTable.STORTRGAUSBERRow)

                    ' Replaces that identifier with a new GUID in the N format, 32 hexadecimal
                    ' digits without hyphens, so each child created here gets a fresh key string.
                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                    ' This value is what the REFPKEY index lookup above matches. Without it, the
                    ' next read would find nothing and would create a second child.
                    childRow.REFPKEY = PKEY
                    ' Once the child is added to its table, later reads can find it through the
                    ' index instead of building a new one.
                    childTab.AddRow(childRow)

                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' Stored value of the STORTRGAUSBER child, kept in its VALUEDB column. Both the getter
            ''' and the setter go through STORTRGAUSBER_Row, so either one creates the child if it
            ''' does not exist yet.
            ''' </summary>
            Public Property STORTRGAUS() As String
                Get
                    Return STORTRGAUSBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With block evaluates STORTRGAUSBER_Row once, so the lookup, or the
                    ' creation, happens a single time for the comparison and both writes.
                    With STORTRGAUSBER_Row
                        ' Writes only when Compare.String judges the current VALUEDB and the new
                        ' value different. For example, with VALUEDB "A" and VALUE "Alpha",
                        ' setting "B" makes both columns "B". A value judged equal to "A" leaves
                        ' VALUE at "Alpha".
                        If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is reset to the raw value, so any description held in VALUE is
                            ' replaced whenever the stored value changes.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, which the setter above makes equal to the stored value on each change;
            ''' the two differ only when VALUE is written directly on the child row or through the
            ''' view.
            ''' </summary>
            Public ReadOnly Property STORTRGAUS_DESC() As String
                Get
                    Return STORTRGAUSBER_Row.VALUE
                End Get
            End Property

#End Region

#Region " VGRU12RGAUSBER part "


            ''' <summary>
            ''' Same find-or-create logic as STORTRGAUSBER_Row, run against the VGRU12RGAUSBER
            ''' table. A new child gets its own GUID key and this row's PKEY as REFPKEY.
            ''' </summary>
            Public ReadOnly Property VGRU12RGAUSBER_Row() As VGRU12RGAUSBERTable.VGRU12RGAUSBERRow
                Get
                    Dim childTab As VGRU12RGAUSBERTable = DirectCast(GetSafeChildTableProperties("VGRU12RGAUSBER"), VGRU12RGAUSBERTable)
                    Dim result As Data.Collections.ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)

                    ' A non-zero count returns the first match and creates nothing.
                    If result.Count Then
                        Return DirectCast(result(0), VGRU12RGAUSBERTable.VGRU12RGAUSBERRow)
                    End If

                    Dim childRow As VGRU12RGAUSBERTable.VGRU12RGAUSBERRow = DirectCast(childTab.NewRow(), VGRU12RGAUSBERTable.VGRU12RGAUSBERRow)

                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                    childRow.REFPKEY = PKEY
                    childTab.AddRow(childRow)

                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' Stored-value accessor for the VGRU12RGAUSBER child. A changed value rewrites VALUEDB
            ''' and VALUE together; a value judged equal writes neither.
            ''' </summary>
            Public Property VGRU12RGAUS() As String
                Get
                    Return VGRU12RGAUSBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With VGRU12RGAUSBER_Row
                        If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description half of the VGRU12RGAUSBER pair, read from VALUE; reading it may create
            ''' the child row.
            ''' </summary>
            Public ReadOnly Property VGRU12RGAUS_DESC() As String
                Get
                    Return VGRU12RGAUSBER_Row.VALUE
                End Get
            End Property

#End Region

#Region " KTOIDRGAUSBER part "


            ''' <summary>
            ''' Find-or-create for the KTOIDRGAUSBER child, keyed on this row's PKEY like the
            ''' accessors above.
            ''' </summary>
            Public ReadOnly Property KTOIDRGAUSBER_Row() As KTOIDRGAUSBERTable.KTOIDRGAUSBERRow
                Get
                    Dim childTab As KTOIDRGAUSBERTable = DirectCast(GetSafeChildTableProperties("KTOIDRGAUSBER"), KTOIDRGAUSBERTable)
                    Dim result As Data.Collections.ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)

                    If result.Count Then
                        Return DirectCast(result(0), KTOIDRGAUSBERTable.KTOIDRGAUSBERRow)
                    End If

                    Dim childRow As KTOIDRGAUSBERTable.KTOIDRGAUSBERRow = DirectCast(childTab.NewRow(), KTOIDRGAUSBERTable.KTOIDRGAUSBERRow)

                    ' As in the other accessors, the GUID replaces the key that InitRow gave the
                    ' new row.
                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                    childRow.REFPKEY = PKEY
                    childTab.AddRow(childRow)

                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' Stored-value accessor for the KTOIDRGAUSBER child, following the same
            ''' compare-then-write-both rule.
            ''' </summary>
            Public Property KTOIDRGAUS() As String
                Get
                    Return KTOIDRGAUSBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With KTOIDRGAUSBER_Row
                        If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description half of the KTOIDRGAUSBER pair, read from VALUE.
            ''' </summary>
            Public ReadOnly Property KTOIDRGAUS_DESC() As String
                Get
                    Return KTOIDRGAUSBER_Row.VALUE
                End Get
            End Property

#End Region

#Region " KTONRRGAUSBER part "


            ''' <summary>
            ''' Find-or-create for the KTONRRGAUSBER child; it shares the single-match and
            ''' side-effect behaviour of STORTRGAUSBER_Row.
            ''' </summary>
            Public ReadOnly Property KTONRRGAUSBER_Row() As KTONRRGAUSBERTable.KTONRRGAUSBERRow
                Get
                    Dim childTab As KTONRRGAUSBERTable = DirectCast(GetSafeChildTableProperties("KTONRRGAUSBER"), KTONRRGAUSBERTable)
                    Dim result As Data.Collections.ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)

                    If result.Count Then
                        Return DirectCast(result(0), KTONRRGAUSBERTable.KTONRRGAUSBERRow)
                    End If

                    Dim childRow As KTONRRGAUSBERTable.KTONRRGAUSBERRow = DirectCast(childTab.NewRow(), KTONRRGAUSBERTable.KTONRRGAUSBERRow)

                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                    childRow.REFPKEY = PKEY
                    childTab.AddRow(childRow)

                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' Stored-value accessor for the KTONRRGAUSBER child. VALUE is overwritten only when
            ''' VALUEDB actually changes.
            ''' </summary>
            Public Property KTONRRGAUS() As String
                Get
                    Return KTONRRGAUSBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With KTONRRGAUSBER_Row
                        If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description half of the KTONRRGAUSBER pair, read from VALUE.
            ''' </summary>
            Public ReadOnly Property KTONRRGAUS_DESC() As String
                Get
                    Return KTONRRGAUSBER_Row.VALUE
                End Get
            End Property

#End Region

#Region " KSTNRRGAUSBER part "


            ''' <summary>
            ''' Find-or-create for the KSTNRRGAUSBER child, the last of the five lazily created
            ''' children.
            ''' </summary>
            Public ReadOnly Property KSTNRRGAUSBER_Row() As KSTNRRGAUSBERTable.KSTNRRGAUSBERRow
                Get
                    Dim childTab As KSTNRRGAUSBERTable = DirectCast(GetSafeChildTableProperties("KSTNRRGAUSBER"), KSTNRRGAUSBERTable)
                    Dim result As Data.Collections.ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)

                    If result.Count Then
                        Return DirectCast(result(0), KSTNRRGAUSBERTable.KSTNRRGAUSBERRow)
                    End If

                    Dim childRow As KSTNRRGAUSBERTable.KSTNRRGAUSBERRow = DirectCast(childTab.NewRow(), KSTNRRGAUSBERTable.KSTNRRGAUSBERRow)

                    childRow.PKEY = System.Guid.NewGuid.ToString("N")
                    childRow.REFPKEY = PKEY
                    childTab.AddRow(childRow)

                    Return childRow
                End Get
            End Property

            ''' <summary>
            ''' Stored-value accessor for the KSTNRRGAUSBER child.
            ''' </summary>
            Public Property KSTNRRGAUS() As String
                Get
                    Return KSTNRRGAUSBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With KSTNRRGAUSBER_Row
                        ' If the child was created by this call, VALUEDB is still Nothing, its
                        ' column default, when it is compared with the new value.
                        If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Description half of the KSTNRRGAUSBER pair, read from VALUE.
            ''' </summary>
            Public ReadOnly Property KSTNRRGAUS_DESC() As String
                Get
                    Return KSTNRRGAUSBER_Row.VALUE
                End Get
            End Property

#End Region

#End Region

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Child table holding the STORTRGAUSBER values, joined to the parent table by its REFPKEY.
    ''' Beside the key columns it has five String columns, which the view exposes under prefixed
    ''' names. The parent row's accessor uses only the first child matching its PKEY.
    ''' </summary>
    Public Class STORTRGAUSBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        ''' <summary>
        ''' Every String column defaults to Nothing and IDX to 0. A child created by the parent's
        ''' accessor gets only PKEY and REFPKEY set.
        ''' </summary>
        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0), _
                        VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing), _
                        VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing), _
                        VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing), _
                        VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing), _
                        VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        ''' <summary>
        ''' Parameterless form used by Clone; it adds the same columns and calls InitClass, but
        ''' takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STORTRGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passing the parent table is what ties this table to BV_STORTRGAUSBERTable. The name
        ''' given here, STORTRGAUSBER, is the key the parent and the view use to find it.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
            MyBase.New("STORTRGAUSBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone comes from the protected constructor, so no parent table is passed to its
        ''' construction.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New STORTRGAUSBERTable())
        End Function

        ''' <summary>
        ''' Adds all eight columns: the three key columns, then VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB.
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
        ''' Sets the primary key to the row identifier, as the parent table does. The parent's
        ''' accessor replaces it with a GUID for rows it creates, while rows made by other callers
        ''' of NewRow keep the identifier.
        ''' </summary>
        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The parent's STORTRGAUSBER_Row casts this result to STORTRGAUSBERRow, so the class
        ''' created here and that cast must stay in step.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New STORTRGAUSBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(STORTRGAUSBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Every child table in this file reports this same kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS_DETAIL
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed accessors over the eight columns. Each casts _container to STORTRGAUSBERTable to
        ''' reach its column fields, so the row only works inside that table type.
        ''' </summary>
        Public Class STORTRGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As STORTRGAUSBERTable)
                MyBase.New(table)
            End Sub
            ''' <summary>
            ''' For rows made by the parent's accessor, this holds a GUID string that replaces the
            ''' identifier InitRow wrote.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the owning parent row's PKEY; the parent finds this row through the index on
            ''' this column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer column defaulting to 0; the parent's accessor leaves it unset.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, STORTRGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, STORTRGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Description half of the pair. The parent's STORTRGAUS setter copies the stored value
            ''' into it whenever the stored value changes.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored half of the pair, read by the parent's STORTRGAUS getter and compared by its
            ''' setter before any write.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, STORTRGAUSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Child table for the VGRU12RGAUSBER values. Its layout, key handling and kind are the same as
    ''' STORTRGAUSBERTable; only the table name and types differ.
    ''' </summary>
    Public Class VGRU12RGAUSBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0), _
                        VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing), _
                        VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing), _
                        VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing), _
                        VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing), _
                        VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        Protected Sub New()
            MyBase.New("VGRU12RGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name VGRU12RGAUSBER must match the parent's relation, the parent row's
        ''' GetSafeChildTableProperties call and the view's _tables lookup.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
            MyBase.New("VGRU12RGAUSBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New VGRU12RGAUSBERTable())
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


        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the row type that the parent's VGRU12RGAUSBER_Row casts to.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New VGRU12RGAUSBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VGRU12RGAUSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS_DETAIL
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed accessors for the VGRU12RGAUSBER child; _container must be a VGRU12RGAUSBERTable.
        ''' </summary>
        Public Class VGRU12RGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As VGRU12RGAUSBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Links the row to its parent's PKEY and is the column the parent searches by.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, VGRU12RGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, VGRU12RGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value compared and written by the parent's VGRU12RGAUS setter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, VGRU12RGAUSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Child table for the KTOIDRGAUSBER values, laid out like the other child tables.
    ''' </summary>
    Public Class KTOIDRGAUSBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0), _
                        VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing), _
                        VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing), _
                        VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing), _
                        VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing), _
                        VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        Protected Sub New()
            MyBase.New("KTOIDRGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registered under the name KTOIDRGAUSBER, which the parent and the view use to look it
        ''' up.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
            MyBase.New("KTOIDRGAUSBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New KTOIDRGAUSBERTable())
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


        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Produces the row type that the parent's KTOIDRGAUSBER_Row casts to.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New KTOIDRGAUSBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(KTOIDRGAUSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS_DETAIL
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed accessors for the KTOIDRGAUSBER child; _container must be a KTOIDRGAUSBERTable.
        ''' </summary>
        Public Class KTOIDRGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As KTOIDRGAUSBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent's index lookup matches this column against its PKEY.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, KTOIDRGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, KTOIDRGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value compared and written by the parent's KTOIDRGAUS setter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTOIDRGAUSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Child table for the KTONRRGAUSBER values, with the same eight columns as the other child
    ''' tables.
    ''' </summary>
    Public Class KTONRRGAUSBERTable
        Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0), _
                        VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing), _
                        VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing), _
                        VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing), _
                        VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing), _
                        VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        Protected Sub New()
            MyBase.New("KTONRRGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registered under the name KTONRRGAUSBER for the parent's relation and lookups.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
            MyBase.New("KTONRRGAUSBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New KTONRRGAUSBERTable())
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


        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Produces the row type that the parent's KTONRRGAUSBER_Row casts to.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New KTONRRGAUSBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(KTONRRGAUSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS_DETAIL
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed accessors for the KTONRRGAUSBER child; _container must be a KTONRRGAUSBERTable.
        ''' </summary>
        Public Class KTONRRGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As KTONRRGAUSBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY; the parent's accessor matches this column against it.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, KTONRRGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, KTONRRGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value compared and written by the parent's KTONRRGAUS setter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KTONRRGAUSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ''' <summary>
    ''' Child table for the KSTNRRGAUSBER values, the last of the five and laid out like the others.
    ''' </summary>
    Public Class KSTNRRGAUSBERTable
        Inherits Data.Specialized.ModelTable

#Region " Columns "

        Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}, _
                        REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing), _
                        IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0), _
                        VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing), _
                        VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing), _
                        VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing), _
                        VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing), _
                        VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

        Protected Sub New()
            MyBase.New("KSTNRRGAUSBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registered under the name KSTNRRGAUSBER for the parent's relation and lookups.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_STORTRGAUSBERView.BV_STORTRGAUSBERTable)
            MyBase.New("KSTNRRGAUSBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New KSTNRRGAUSBERTable())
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


        Protected Overrides Function [InitRow](ByVal [result] As Data.ModelRow) As Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Produces the row type that the parent's KSTNRRGAUSBER_Row casts to.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New KSTNRRGAUSBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(KSTNRRGAUSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.BV_STORTRGAUS_DETAIL
            End Get
        End Property

#Region " Row class "
        ''' <summary>
        ''' Typed accessors for the KSTNRRGAUSBER child; _container must be a KSTNRRGAUSBERTable.
        ''' </summary>
        Public Class KSTNRRGAUSBERRow
            Inherits Data.ModelRow

            Public Sub New(ByVal table As KSTNRRGAUSBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the parent's PKEY; the parent's accessor matches this column against it.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, KSTNRRGAUSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, KSTNRRGAUSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored value compared and written by the parent's KSTNRRGAUS setter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, KSTNRRGAUSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class

#Region " Row resulting class "
    Partial Public Class BV_STORTRGAUSBERRowView
        Inherits Data.ModelRowView

#Region " Property wrappers "

#Region " STORTRGAUSBER part "

        ''' <summary>
        ''' Each wrapper reads or writes one view column through the owning BV_STORTRGAUSBERView, so
        ''' _container must be that view or the cast throws. The VALUE column is displayed as
        ''' STORTRGAUSBER_DESC, matching the parent row's STORTRGAUS_DESC, which also reads VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGAUSBER_DESC")> _
        Public Property STORTRGAUSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Here the display name equals the property name. In each group only the VALUE and VALUEDB
        ''' wrappers are relabelled.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGAUSBER_VALUEFIC")> _
        Public Property STORTRGAUSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the STORTRGAUSBER child's VALUEQMODE column through the view column
        ''' built in CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGAUSBER_VALUEQMODE")> _
        Public Property STORTRGAUSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the STORTRGAUSBER child's VALUEINFOCONDPARAM column through its view
        ''' column.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGAUSBER_VALUEINFOCONDPARAM")> _
        Public Property STORTRGAUSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as plain STORTRGAUSBER. This setter writes only the view's VALUEDB column; the
        ''' copy into VALUE done by the table row's STORTRGAUS setter is not part of this path.
        ''' </summary>
        <System.ComponentModel.DisplayName("STORTRGAUSBER")> _
        Public Property STORTRGAUSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).STORTRGAUSBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region " VGRU12RGAUSBER part "

        ''' <summary>
        ''' Description column of the VGRU12RGAUSBER group, labelled with the _DESC suffix like the
        ''' first group.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGRU12RGAUSBER_DESC")> _
        Public Property VGRU12RGAUSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGAUSBER_VALUEFIC")> _
        Public Property VGRU12RGAUSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGAUSBER_VALUEQMODE")> _
        Public Property VGRU12RGAUSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VGRU12RGAUSBER_VALUEINFOCONDPARAM")> _
        Public Property VGRU12RGAUSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored-value column of the VGRU12RGAUSBER group, labelled VGRU12RGAUSBER; writing it
        ''' here leaves VGRU12RGAUSBER_VALUE as it was.
        ''' </summary>
        <System.ComponentModel.DisplayName("VGRU12RGAUSBER")> _
        Public Property VGRU12RGAUSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).VGRU12RGAUSBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region " KTOIDRGAUSBER part "

        ''' <summary>
        ''' Description column of the KTOIDRGAUSBER group, labelled KTOIDRGAUSBER_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTOIDRGAUSBER_DESC")> _
        Public Property KTOIDRGAUSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGAUSBER_VALUEFIC")> _
        Public Property KTOIDRGAUSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGAUSBER_VALUEQMODE")> _
        Public Property KTOIDRGAUSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTOIDRGAUSBER_VALUEINFOCONDPARAM")> _
        Public Property KTOIDRGAUSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored-value column of the KTOIDRGAUSBER group, labelled KTOIDRGAUSBER; only VALUEDB is
        ''' written.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTOIDRGAUSBER")> _
        Public Property KTOIDRGAUSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTOIDRGAUSBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region " KTONRRGAUSBER part "

        ''' <summary>
        ''' Description column of the KTONRRGAUSBER group, labelled KTONRRGAUSBER_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTONRRGAUSBER_DESC")> _
        Public Property KTONRRGAUSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGAUSBER_VALUEFIC")> _
        Public Property KTONRRGAUSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGAUSBER_VALUEQMODE")> _
        Public Property KTONRRGAUSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KTONRRGAUSBER_VALUEINFOCONDPARAM")> _
        Public Property KTONRRGAUSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Stored-value column of the KTONRRGAUSBER group, labelled KTONRRGAUSBER; only VALUEDB is
        ''' written.
        ''' </summary>
        <System.ComponentModel.DisplayName("KTONRRGAUSBER")> _
        Public Property KTONRRGAUSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KTONRRGAUSBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region " KSTNRRGAUSBER part "

        ''' <summary>
        ''' Description column of the KSTNRRGAUSBER group, labelled KSTNRRGAUSBER_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("KSTNRRGAUSBER_DESC")> _
        Public Property KSTNRRGAUSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGAUSBER_VALUEFIC")> _
        Public Property KSTNRRGAUSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGAUSBER_VALUEQMODE")> _
        Public Property KSTNRRGAUSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("KSTNRRGAUSBER_VALUEINFOCONDPARAM")> _
        Public Property KSTNRRGAUSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last wrapper, labelled KSTNRRGAUSBER. It depends on KSTNRRGAUSBER_VALUEDBColumn having
        ''' been assigned in CreateColumns before the first Get or Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("KSTNRRGAUSBER")> _
        Public Property KSTNRRGAUSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, BV_STORTRGAUSBERView).KSTNRRGAUSBER_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#End Region

    End Class
#End Region

End Class
End Namespace
