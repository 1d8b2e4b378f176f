' Models POAG records as a main table with typed rows, three child tables declared alongside it,
' and a view whose row wrappers expose the main columns plus the UZ child's value columns as one
' flat column set. A POAGTable built from a POAGDocument creates its 21 columns, then seven child
' tables (four typed by other view classes), then one relation per child from its own PKEY to the
' child's REFPKEY. POAGRow reaches child data through an index on each child's REFPKEY keyed by
' its own PKEY, and creates child rows on demand: positional children get consecutive IDX values,
' single-value children get exactly one row. POAGView wraps a table and, in CreateColumns, binds
' view columns named POAG_ or UZ_ to the table columns they read. POAGRowView then reads and
' writes through those view columns, and its display names line up with POAGRow's own property
' names.
Imports PatConstants.Kernel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.POAG
''' <summary>
''' Flattened view over a POAGTable. CreateColumns looks the main table up in _tables under "POAG",
''' the same name the table gives itself in its constructors, and the UZ child under "UZ". NewRow
''' wraps each POAGRow in a POAGRowView.
''' </summary>
Public Class POAGView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Members"
#End Region

    ''' <summary>
    ''' Builds a new POAGTable through its document constructor, which creates the child tables and
    ''' relations, and roots the view on it. Only that constructor creates the UZ child table that
    ''' CreateColumns reads its UZ_ columns from.
    ''' </summary>
    Public Sub New(document As POAGDocument)
        Me.New(New POAGTable(document))
    End Sub
    ''' <summary>
    ''' Roots the view on an existing table. If the table was made by the parameterless constructor
    ''' used by Clone, it has none of the child tables the document constructor creates, including
    ''' UZ.
    ''' </summary>
    Public Sub New(mt As POAGTable)
        MyBase.New("POAG", mt)
    End Sub
    ''' <summary>
    ''' Both parent-row overloads hand the parent row and relation straight to the base constructor
    ''' with the view name "POAG"; which rows the view then exposes is decided there.
    ''' </summary>
    Public Sub New(parentRow As POAGRowView, relation As ModelRelation)
        MyBase.New("POAG", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, with the parent given as a raw table row instead of a row view.
    ''' </summary>
    Public Sub New(parentRow As POAGTable.POAGRow, relation As ModelRelation)
        MyBase.New("POAG", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Binds each view column to the table column it reads and writes, then registers it in
    ''' Columns. The view column name is the table column name prefixed with POAG_ or UZ_, which
    ''' keeps the main table's columns apart from the child's VALUE columns and is what
    ''' POAGRowView's properties are keyed to. Both table lookups use CType, so an entry of another
    ''' type throws InvalidCastException here. The order of the Add calls sets the view's column
    ''' order, alphabetical by name here and different from the table's own order in AddColumns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mainTable As POAGTable = CType(_tables.Value("POAG"), POAGTable)
        ' The suffix 6 matches the position of UZTable among the children built in
        ' POAGTable.CreateChildTables, which are numbered child0 to child6.
        Dim joinTable6 As UZTable = CType(_tables.Value("UZ"), UZTable)

        ' In every column below both type arguments equal the value type of the wrapped table
        ' column.
        _POAG_ADRKRZNAMColumn = New ModelColumn(Of String, String)("POAG_ADRKRZNAM", mainTable.ADRKRZNAMColumn)
        Columns.Add(_POAG_ADRKRZNAMColumn)

        _POAG_ADRNRColumn = New ModelColumn(Of String, String)("POAG_ADRNR", mainTable.ADRNRColumn)
        Columns.Add(_POAG_ADRNRColumn)

        _POAG_ADRPOSTARTColumn = New ModelColumn(Of String, String)("POAG_ADRPOSTART", mainTable.ADRPOSTARTColumn)
        Columns.Add(_POAG_ADRPOSTARTColumn)

        _POAG_AMTAZColumn = New ModelColumn(Of String, String)("POAG_AMTAZ", mainTable.AMTAZColumn)
        Columns.Add(_POAG_AMTAZColumn)

        _POAG_AMTAZIDColumn = New ModelColumn(Of String, String)("POAG_AMTAZID", mainTable.AMTAZIDColumn)
        Columns.Add(_POAG_AMTAZIDColumn)

        ' AUSGDAT, DATUMÄN1 to DATUMÄN3, DATUMZU and STATUSDT are the DateTime columns; PORTO is
        ' the one Decimal column; every other column in this view is String.
        _POAG_AUSGDATColumn = New ModelColumn(Of DateTime, DateTime)("POAG_AUSGDAT", mainTable.AUSGDATColumn)
        Columns.Add(_POAG_AUSGDATColumn)

        _POAG_BEAColumn = New ModelColumn(Of String, String)("POAG_BEA", mainTable.BEAColumn)
        Columns.Add(_POAG_BEAColumn)

        _POAG_BEZDATSEGColumn = New ModelColumn(Of String, String)("POAG_BEZDATSEG", mainTable.BEZDATSEGColumn)
        Columns.Add(_POAG_BEZDATSEGColumn)

        _POAG_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("POAG_DATUMÄN1", mainTable.DATUMÄN1Column)
        Columns.Add(_POAG_DATUMÄN1Column)

        _POAG_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("POAG_DATUMÄN2", mainTable.DATUMÄN2Column)
        Columns.Add(_POAG_DATUMÄN2Column)

        _POAG_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("POAG_DATUMÄN3", mainTable.DATUMÄN3Column)
        Columns.Add(_POAG_DATUMÄN3Column)

        _POAG_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("POAG_DATUMZU", mainTable.DATUMZUColumn)
        Columns.Add(_POAG_DATUMZUColumn)

        ' Exposes the table's primary key through the view. The same PKEY value is what POAGRow
        ' uses to find its children, so a view row and its table row share that key.
        _POAG_PKEYColumn = New ModelColumn(Of String, String)("POAG_PKEY", mainTable.PKEYColumn)
        Columns.Add(_POAG_PKEYColumn)

        _POAG_PORTOColumn = New ModelColumn(Of Decimal, Decimal)("POAG_PORTO", mainTable.PORTOColumn)
        Columns.Add(_POAG_PORTOColumn)

        _POAG_STATUSColumn = New ModelColumn(Of String, String)("POAG_STATUS", mainTable.STATUSColumn)
        Columns.Add(_POAG_STATUSColumn)

        _POAG_STATUSDTColumn = New ModelColumn(Of DateTime, DateTime)("POAG_STATUSDT", mainTable.STATUSDTColumn)
        Columns.Add(_POAG_STATUSDTColumn)

        _POAG_STATUSUIDColumn = New ModelColumn(Of String, String)("POAG_STATUSUID", mainTable.STATUSUIDColumn)
        Columns.Add(_POAG_STATUSUIDColumn)

        _POAG_USERÄN1Column = New ModelColumn(Of String, String)("POAG_USERÄN1", mainTable.USERÄN1Column)
        Columns.Add(_POAG_USERÄN1Column)

        _POAG_USERÄN2Column = New ModelColumn(Of String, String)("POAG_USERÄN2", mainTable.USERÄN2Column)
        Columns.Add(_POAG_USERÄN2Column)

        _POAG_USERÄN3Column = New ModelColumn(Of String, String)("POAG_USERÄN3", mainTable.USERÄN3Column)
        Columns.Add(_POAG_USERÄN3Column)

        _POAG_USERZUColumn = New ModelColumn(Of String, String)("POAG_USERZU", mainTable.USERZUColumn)
        Columns.Add(_POAG_USERZUColumn)

        ' The last five columns wrap the UZ child table, not the main table. They cover VALUE and
        ' VALUEDB, the pair POAGRow.UZ writes together, plus three other VALUE fields; the UZ
        ' table's PKEY, REFPKEY and IDX columns are not exposed.
        _UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", joinTable6.VALUEColumn)
        Columns.Add(_UZ_VALUEColumn)

        _UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", joinTable6.VALUEDBColumn)
        Columns.Add(_UZ_VALUEDBColumn)

        _UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", joinTable6.VALUEFICColumn)
        Columns.Add(_UZ_VALUEFICColumn)

        _UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", joinTable6.VALUEINFOCONDPARAMColumn)
        Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)

        _UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", joinTable6.VALUEQMODEColumn)
        Columns.Add(_UZ_VALUEQMODEColumn)
    End Sub

#Region "Columns"
    ''' <summary>
    ''' Backing fields filled only by CreateColumns; until it has run each holds Nothing, and so
    ''' does its typed property below. Being Protected, a subclass can read or replace them.
    ''' </summary>
    Protected _POAG_ADRKRZNAMColumn As ModelColumn(Of String, String)
    Protected _POAG_ADRNRColumn As ModelColumn(Of String, String)
    Protected _POAG_ADRPOSTARTColumn As ModelColumn(Of String, String)
    Protected _POAG_AMTAZColumn As ModelColumn(Of String, String)
    Protected _POAG_AMTAZIDColumn As ModelColumn(Of String, String)
    Protected _POAG_AUSGDATColumn As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_BEAColumn As ModelColumn(Of String, String)
    Protected _POAG_BEZDATSEGColumn As ModelColumn(Of String, String)
    Protected _POAG_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_PKEYColumn As ModelColumn(Of String, String)
    Protected _POAG_PORTOColumn As ModelColumn(Of Decimal, Decimal)
    Protected _POAG_STATUSColumn As ModelColumn(Of String, String)
    Protected _POAG_STATUSDTColumn As ModelColumn(Of DateTime, DateTime)
    Protected _POAG_STATUSUIDColumn As ModelColumn(Of String, String)
    Protected _POAG_USERÄN1Column As ModelColumn(Of String, String)
    Protected _POAG_USERÄN2Column As ModelColumn(Of String, String)
    Protected _POAG_USERÄN3Column As ModelColumn(Of String, String)
    Protected _POAG_USERZUColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Backing fields for the five view columns that wrap UZ table columns.
    ''' </summary>
    Protected _UZ_VALUEColumn As ModelColumn(Of String, String)
    Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)


#End Region

#Region "Typed Columns"
    ''' <summary>
    ''' Read-only accessors returning the fields set in CreateColumns, so callers can refer to a
    ''' particular view column as a typed object rather than by its string name.
    ''' </summary>
    Public ReadOnly Property POAG_ADRKRZNAMColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_ADRKRZNAMColumn
        End Get
    End Property

    Public ReadOnly Property POAG_ADRNRColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_ADRNRColumn
        End Get
    End Property

    Public ReadOnly Property POAG_ADRPOSTARTColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_ADRPOSTARTColumn
        End Get
    End Property

    Public ReadOnly Property POAG_AMTAZColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_AMTAZColumn
        End Get
    End Property

    Public ReadOnly Property POAG_AMTAZIDColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_AMTAZIDColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the DateTime view column over AUSGDAT.
    ''' </summary>
    Public ReadOnly Property POAG_AUSGDATColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_AUSGDATColumn
        End Get
    End Property

    Public ReadOnly Property POAG_BEAColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_BEAColumn
        End Get
    End Property

    Public ReadOnly Property POAG_BEZDATSEGColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_BEZDATSEGColumn
        End Get
    End Property

    Public ReadOnly Property POAG_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property POAG_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property POAG_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property POAG_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_DATUMZUColumn
        End Get
    End Property

    Public ReadOnly Property POAG_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' The only Decimal view column, wrapping the table's PORTO column.
    ''' </summary>
    Public ReadOnly Property POAG_PORTOColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return _POAG_PORTOColumn
        End Get
    End Property

    Public ReadOnly Property POAG_STATUSColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_STATUSColumn
        End Get
    End Property

    Public ReadOnly Property POAG_STATUSDTColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return _POAG_STATUSDTColumn
        End Get
    End Property

    Public ReadOnly Property POAG_STATUSUIDColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_STATUSUIDColumn
        End Get
    End Property

    Public ReadOnly Property POAG_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return _POAG_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property POAG_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return _POAG_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property POAG_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return _POAG_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property POAG_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return _POAG_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' POAGRowView shows this column under the display name UZ_DESC, matching POAGRow.UZ_DESC,
    ''' which also reads the UZ row's VALUE.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' POAGRowView shows this column under the display name UZ, matching POAGRow.UZ, which reads
    ''' and writes the UZ row's VALUEDB.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEQMODEColumn
        End Get
    End Property


#End Region

#Region "View to Row"
    ''' <summary>
    ''' Wraps a table row in the view's row type. The CType needs the inner row to be a
    ''' POAGTable.POAGRow; any other ModelRowBase makes it throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New POAGRowView(Me, CType(innerRow, POAGTable.POAGRow))
    End Function

    ''' <summary>
    ''' Reports POAGRowView, the same type NewRow creates; the two must agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(POAGRowView)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' POAG table with the string primary key PKEY. It owns the typed column objects, builds the
    ''' child tables and their PKEY-to-REFPKEY relations when constructed with a document, and makes
    ''' POAGRow instances whose PKEY starts at the shared initial key value.
    ''' </summary>
    Public Class POAGTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region " Members"
        ''' <summary>
        ''' ReadOnly fields can only be assigned in a constructor, which is why both constructors
        ''' repeat the same 21 assignments instead of sharing a helper. Every one must be assigned
        ''' before AddColumns, which adds all of them to Columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly STATUSColumn As ModelColumn(Of String)
        Public ReadOnly STATUSDTColumn As ModelColumn(Of DateTime)
        Public ReadOnly BEAColumn As ModelColumn(Of String)
        Public ReadOnly ADRNRColumn As ModelColumn(Of String)
        Public ReadOnly ADRKRZNAMColumn As ModelColumn(Of String)
        Public ReadOnly ADRPOSTARTColumn As ModelColumn(Of String)
        Public ReadOnly BEZDATSEGColumn As ModelColumn(Of String)
        Public ReadOnly PORTOColumn As ModelColumn(Of Decimal)
        Public ReadOnly AUSGDATColumn As ModelColumn(Of DateTime)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        Public ReadOnly STATUSUIDColumn As ModelColumn(Of String)
        Public ReadOnly AMTAZIDColumn As ModelColumn(Of String)
        Public ReadOnly AMTAZColumn As ModelColumn(Of String)
#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone. It builds the same 21 columns and calls
        ''' InitClass, but passes no document to the base and creates no child tables and no
        ''' relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("POAG")

            With Me
                ' PKEY is the only column in this table flagged IsPKey.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New ModelColumn(Of String)("USERZU")
                STATUSColumn = New ModelColumn(Of String)("STATUS")
                STATUSDTColumn = New ModelColumn(Of DateTime)("STATUSDT")
                BEAColumn = New ModelColumn(Of String)("BEA")
                ADRNRColumn = New ModelColumn(Of String)("ADRNR")
                ADRKRZNAMColumn = New ModelColumn(Of String)("ADRKRZNAM")
                ADRPOSTARTColumn = New ModelColumn(Of String)("ADRPOSTART")
                BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG")
                PORTOColumn = New ModelColumn(Of Decimal)("PORTO")
                AUSGDATColumn = New ModelColumn(Of DateTime)("AUSGDAT")
                DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2")
                DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID")
                AMTAZIDColumn = New ModelColumn(Of String)("AMTAZID")
                AMTAZColumn = New ModelColumn(Of String)("AMTAZ")
                ' AddColumns must follow the assignments above, since it reads every column field.
                AddColumns()
            End With

            ' InitClass is called only after the columns are in Columns; both constructors keep
            ' that order.
            InitClass()

        End Sub

        ''' <summary>
        ''' Main constructor: attaches the table to the document under the name "POAG", then creates
        ''' columns, child tables and relations in that order.
        ''' </summary>
        Public Sub New(document As POAGDocument)
            MyBase.New("POAG", document)
            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New ModelColumn(Of String)("USERZU")
                STATUSColumn = New ModelColumn(Of String)("STATUS")
                STATUSDTColumn = New ModelColumn(Of DateTime)("STATUSDT")
                BEAColumn = New ModelColumn(Of String)("BEA")
                ADRNRColumn = New ModelColumn(Of String)("ADRNR")
                ADRKRZNAMColumn = New ModelColumn(Of String)("ADRKRZNAM")
                ADRPOSTARTColumn = New ModelColumn(Of String)("ADRPOSTART")
                BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG")
                PORTOColumn = New ModelColumn(Of Decimal)("PORTO")
                AUSGDATColumn = New ModelColumn(Of DateTime)("AUSGDAT")
                DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2")
                DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID")
                AMTAZIDColumn = New ModelColumn(Of String)("AMTAZID")
                AMTAZColumn = New ModelColumn(Of String)("AMTAZ")
                AddColumns()
                ' Child tables must exist before the CreateRelation calls, because each relation
                ' fetches its child column through Me.Column with the child table's name and
                ' "REFPKEY".
                CreateChildTables()
                ' Each relation is named POAG_ plus the child table name and goes from this
                ' table's PKEY to the child's REFPKEY, with the final True passed identically for
                ' all seven. POAGRow's child accessors match on the same pair, looking children up
                ' where REFPKEY equals PKEY.
                CreateRelation("POAG_BV_DATNAMBER", Me.Columns.Column("PKEY"), Me.Column("BV_DATNAMBER", "REFPKEY"), True)
                CreateRelation("POAG_BEZEICHNUNGBER", Me.Columns.Column("PKEY"), Me.Column("BEZEICHNUNGBER", "REFPKEY"), True)
                CreateRelation("POAG_FRSTANLBER", Me.Columns.Column("PKEY"), Me.Column("FRSTANLBER", "REFPKEY"), True)
                CreateRelation("POAG_FRSTTYPBER", Me.Columns.Column("PKEY"), Me.Column("FRSTTYPBER", "REFPKEY"), True)
                CreateRelation("POAG_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("POAG_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                ' Links to the UZTable declared in this view, the table whose VALUE columns
                ' POAGView also exposes as UZ_ view columns.
                CreateRelation("POAG_UZ", Me.Columns.Column("PKEY"), Me.Column("UZ", "REFPKEY"), True)


            End With

            ' Runs after the relations, so InitClass sees the finished set of columns, child
            ' tables and relations.
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns what the base InitClone prepares from a table made by the parameterless
        ''' constructor. That table starts with the 21 columns but none of the children or relations
        ''' the document constructor creates, so anything beyond the columns comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New POAGTable)
        End Function

        ''' <summary>
        ''' Adds the columns in a fixed order, PKEY first; this is the table's column order and
        ''' differs from the alphabetical order of the view's columns. It is called from both
        ''' constructors.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(DATUMÄN1Column)
            Columns.Add(USERÄN1Column)
            Columns.Add(DATUMZUColumn)
            Columns.Add(USERZUColumn)
            Columns.Add(STATUSColumn)
            Columns.Add(STATUSDTColumn)
            Columns.Add(BEAColumn)
            Columns.Add(ADRNRColumn)
            Columns.Add(ADRKRZNAMColumn)
            Columns.Add(ADRPOSTARTColumn)
            Columns.Add(BEZDATSEGColumn)
            Columns.Add(PORTOColumn)
            Columns.Add(AUSGDATColumn)
            Columns.Add(DATUMÄN2Column)
            Columns.Add(DATUMÄN3Column)
            Columns.Add(USERÄN2Column)
            Columns.Add(USERÄN3Column)
            Columns.Add(STATUSUIDColumn)
            Columns.Add(AMTAZIDColumn)
            Columns.Add(AMTAZColumn)
        End Sub


        ''' <summary>
        ''' Constructs the seven child tables, each given this table as its parent: four use table
        ''' types nested in other view classes, three use the types declared in POAGView. It is
        ''' Overridable and called from the constructor, so an override runs before a subclass's own
        ''' constructor body, and the constructor still creates relations to all seven names
        ''' afterwards, so any override must still provide those tables with REFPKEY columns.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim _PARENT_child0 As New BV_DATNAMBERView.BV_DATNAMBERTable(Me)
            Dim _PARENT_child1 As New BEZEICHNUNGBERView.BEZEICHNUNGBERTable(Me)
            Dim _PARENT_child2 As New FRSTANLBERView.FRSTANLBERTable(Me)
            Dim _PARENT_child3 As New FRSTTYPBERView.FRSTTYPBERTable(Me)
            Dim _PARENT_child4 As New POAGView.USERDATAENIDBERTable(Me)
            Dim _PARENT_child5 As New POAGView.USERDATZUIDBERTable(Me)
            Dim _PARENT_child6 As New UZTable(Me)
        End Sub
         
        ''' <summary>
        ''' Builds the view from this table through POAGView's table constructor; parentRelation and
        ''' parentRow are not passed on.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New POAGView(Me)
        End Function
        ''' <summary>
        ''' Every new POAG row starts with the shared initialPrimaryKeyValue as PKEY rather than a
        ''' generated key, while the child tables start theirs at the row's RowIdentifier. Child
        ''' rows created through POAGRow copy PKEY into REFPKEY at that moment, so children made
        ''' before the parent receives a real key carry the initial value.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row and runs it through InitRow; the row is not added to the table
        ''' here, which is why the child accessors call AddRow themselves after NewRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New POAGRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(POAGRow)
            End Get
        End Property

        ''' <summary>
        ''' Standard for the main table, whereas the three child tables declared here report
        ''' Child1N.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Standard
            End Get
        End Property

        ''' <summary>
        ''' Typed row of POAGTable. Its scalar properties read and write through the container's
        ''' column fields; the rest reach child rows by looking up the child table's REFPKEY index
        ''' with this row's PKEY, and several of them add child rows as a side effect.
        ''' </summary>
        Public Class POAGRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As POAGTable)
                MyBase.New(table)
            End Sub

#Region " Properties"

            ''' <summary>
            ''' Each accessor casts _container to POAGTable and passes the typed column to the base
            ''' Get or Set, so a row held by any other container throws InvalidCastException. PKEY
            ''' is also the lookup value for every child accessor below, so changing it changes
            ''' which child rows those accessors find.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property DATUMÄN1() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).DATUMÄN1Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).DATUMÄN1Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property USERÄN1() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property DATUMZU() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).DATUMZUColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).DATUMZUColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property USERZU() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property STATUS() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).STATUSColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).STATUSColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property STATUSDT() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).STATUSDTColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).STATUSDTColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property BEA() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).BEAColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).BEAColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property ADRNR() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).ADRNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).ADRNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property ADRKRZNAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).ADRKRZNAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).ADRKRZNAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property ADRPOSTART() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).ADRPOSTARTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).ADRPOSTARTColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property BEZDATSEG() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).BEZDATSEGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).BEZDATSEGColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The one Decimal scalar of the row.
            ''' </summary>
            Public Property PORTO() As Decimal
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).PORTOColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    Me.[Set](CType(CType(_container, POAGTable).PORTOColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property
            Public Property AUSGDAT() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).AUSGDATColumn, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).AUSGDATColumn, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property DATUMÄN2() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).DATUMÄN2Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).DATUMÄN2Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property DATUMÄN3() As DateTime
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).DATUMÄN3Column, ModelColumn(Of DateTime)))
                End Get
                Set(value As DateTime)
                    Me.[Set](CType(CType(_container, POAGTable).DATUMÄN3Column, ModelColumn(Of DateTime)), value)
                End Set
            End Property
            Public Property USERÄN2() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property USERÄN3() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property STATUSUID() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).STATUSUIDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).STATUSUIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property AMTAZID() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).AMTAZIDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).AMTAZIDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property AMTAZ() As String
                Get
                    Return Me.[Get](CType(CType(_container, POAGTable).AMTAZColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, POAGTable).AMTAZColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region
       

#Region " Properties BV_DATNAMBER" 
     
            ''' <summary>
            ''' Default property of POAGRow, so row(i) means this. It finds the BV_DATNAMBER
            ''' children whose REFPKEY equals this PKEY and returns the one at position rowIndex.
            ''' With fewer children it returns Nothing unless ensureRow is True; then it appends
            ''' rows until the position exists and returns the last one appended. Example: two
            ''' existing children and rowIndex 4 add three rows with IDX 2, 3 and 4, and the IDX 4
            ''' row is returned.
            ''' </summary>
            Default Public ReadOnly Property BV_DATNAMBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow
                Get
                    ' Fetched by the same child name the POAG_BV_DATNAMBER relation uses.
                    Dim childTable As BV_DATNAMBERView.BV_DATNAMBERTable = GetSafeChildTableProperties("BV_DATNAMBER")
                    ' An index over the child's REFPKEY column groups children by parent key;
                    ' Rows(Me.PKEY) is this parent's group, and rowIndex counts positions within
                    ' it.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    ' The in-range test: with no children and rowIndex 0 it is 0 > 0, False, so
                    ' the else branch runs.
                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                    Else
                        If ensureRow Then
                            Dim newRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow = Nothing
                            ' Do...Loop Until tests after the body, so at least one row is added,
                            ' and the exit test re-reads rows.Count; the loop ends only if the
                            ' index's row collection grows as AddRow adds rows.
                            Do
                                newRow = CType(childTable.NewRow, BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                                ' A new GUID in "N" format, 32 hex digits without hyphens,
                                ' replaces whatever key the child table's NewRow gave the row.
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                ' IDX takes the count before AddRow, so appended rows are numbered
                                ' consecutively from the existing count and the last one gets IDX
                                ' equal to rowIndex.
                                newRow.IDX = rows.Count
                                childTable.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        Else
                            ' Without ensureRow an out-of-range position is just Nothing, which
                            ' the getters below pass on as a Nothing value.
                            Return Nothing
                        End If
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Enumerates this parent's BV_DATNAMBER children as typed rows without creating any;
            ''' unlike the indexed property, an empty group gives an empty sequence.
            ''' </summary>
            Public ReadOnly Property BV_DATNAMBER_Rows() As IEnumerable(Of BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                Get
                    Dim childTable As BV_DATNAMBERView.BV_DATNAMBERTable = GetSafeChildTableProperties("BV_DATNAMBER")
                    Return CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection).AsEnumerable(Of BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reads never create rows: a position past the end yields Nothing. Writes use the
            ''' ensureRow path, so assigning DATNAMEl(2) on a parent without children creates three
            ''' rows with IDX 0, 1 and 2 and sets DATNAM only on the third, leaving the first two at
            ''' their defaults.
            ''' </summary>
            Public Property DATNAMEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow = Me.BV_DATNAMBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.DATNAM
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.BV_DATNAMBER_Row(index, True).DATNAM = value
                End Set
            End Property

            ''' <summary>
            ''' Same pattern over DATVERZ; DATNAMEl(i), DATVERZEl(i) and FRSTREGEl(i) all address
            ''' the one child row at position i, and writing any of them creates it.
            ''' </summary>
            Public Property DATVERZEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow = Me.BV_DATNAMBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.DATVERZ
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.BV_DATNAMBER_Row(index, True).DATVERZ = value
                End Set
            End Property

            ''' <summary>
            ''' Same pattern over FRSTREG of the BV_DATNAMBER child at the given position.
            ''' </summary>
            Public Property FRSTREGEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow = Me.BV_DATNAMBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.FRSTREG
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.BV_DATNAMBER_Row(index, True).FRSTREG = value
                End Set
            End Property
#End Region
#Region " Properties BEZEICHNUNGBER" 
     
            ''' <summary>
            ''' Same lookup-and-append logic as BV_DATNAMBER_Row over the BEZEICHNUNGBER children,
            ''' but not marked Default, since a VB class can have only one default property.
            ''' </summary>
            Public ReadOnly Property BEZEICHNUNGBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow
                Get
                    Dim childTable As BEZEICHNUNGBERView.BEZEICHNUNGBERTable = GetSafeChildTableProperties("BEZEICHNUNGBER")
                    ' Children are grouped by REFPKEY and selected with this row's current PKEY,
                    ' exactly as for BV_DATNAMBER.
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                    Else
                        If ensureRow Then
                            Dim newRow As BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow = Nothing
                            Do
                                newRow = CType(childTable.NewRow, BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                ' As above, IDX continues from the current count, so the returned
                                ' row's IDX equals rowIndex.
                                newRow.IDX = rows.Count
                                childTable.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        Else
                            Return Nothing
                        End If
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of this parent's BEZEICHNUNGBER children; creates nothing.
            ''' </summary>
            Public ReadOnly Property BEZEICHNUNGBER_Rows() As IEnumerable(Of BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                Get
                    Dim childTable As BEZEICHNUNGBERView.BEZEICHNUNGBERTable = GetSafeChildTableProperties("BEZEICHNUNGBER")
                    Return CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection).AsEnumerable(Of BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Maps a position to VALUEDB of the BEZEICHNUNGBER child there. Unlike the
            ''' single-value accessors further down, the setter writes VALUEDB only and leaves VALUE
            ''' as it was.
            ''' </summary>
            Public Property BEZEICHNUNGEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As BEZEICHNUNGBERView.BEZEICHNUNGBERTable.BEZEICHNUNGBERRow = Me.BEZEICHNUNGBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.BEZEICHNUNGBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region
#Region " Properties FRSTANLBER" 
     
            ''' <summary>
            ''' Same lookup-and-append logic as BEZEICHNUNGBER_Row over the FRSTANLBER children.
            ''' </summary>
            Public ReadOnly Property FRSTANLBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow
                Get
                    Dim childTable As FRSTANLBERView.FRSTANLBERTable = GetSafeChildTableProperties("FRSTANLBER")
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                    Else
                        If ensureRow Then
                            Dim newRow As FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow = Nothing
                            Do
                                newRow = CType(childTable.NewRow, FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                newRow.IDX = rows.Count
                                childTable.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        Else
                            Return Nothing
                        End If
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of this parent's FRSTANLBER children; creates nothing.
            ''' </summary>
            Public ReadOnly Property FRSTANLBER_Rows() As IEnumerable(Of FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                Get
                    Dim childTable As FRSTANLBERView.FRSTANLBERTable = GetSafeChildTableProperties("FRSTANLBER")
                    Return CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection).AsEnumerable(Of FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Positional access to VALUEDB of the FRSTANLBER children; the getter returns Nothing
            ''' past the end, the setter creates rows up to the position first.
            ''' </summary>
            Public Property FRSTANLEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As FRSTANLBERView.FRSTANLBERTable.FRSTANLBERRow = Me.FRSTANLBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.FRSTANLBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region
#Region " Properties FRSTTYPBER" 
     
            ''' <summary>
            ''' Same lookup-and-append logic as BEZEICHNUNGBER_Row over the FRSTTYPBER children.
            ''' </summary>
            Public ReadOnly Property FRSTTYPBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow
                Get
                    Dim childTable As FRSTTYPBERView.FRSTTYPBERTable = GetSafeChildTableProperties("FRSTTYPBER")
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count > rowIndex Then
                        Return CType(rows(rowIndex), FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                    Else
                        If ensureRow Then
                            Dim newRow As FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow = Nothing
                            Do
                                newRow = CType(childTable.NewRow, FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = Me.PKEY
                                newRow.IDX = rows.Count
                                childTable.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        Else
                            Return Nothing
                        End If
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of this parent's FRSTTYPBER children; creates nothing.
            ''' </summary>
            Public ReadOnly Property FRSTTYPBER_Rows() As IEnumerable(Of FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                Get
                    Dim childTable As FRSTTYPBERView.FRSTTYPBERTable = GetSafeChildTableProperties("FRSTTYPBER")
                    Return CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ObroFen.Data.Collections.ModelRowCollection).AsEnumerable(Of FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Positional access to VALUEDB of the FRSTTYPBER children, with the same read and
            ''' write rules as FRSTANLEl.
            ''' </summary>
            Public Property FRSTTYPEl(ByVal index As Integer) As String
                Get
                    Dim tmpRow As FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow = Me.FRSTTYPBER_Row(index)
                    If tmpRow IsNot Nothing Then
                        Return tmpRow.VALUEDB
                    End If
                    Return Nothing
                End Get
                Set(value As String)
                    Me.FRSTTYPBER_Row(index, True).VALUEDB = value
                End Set
            End Property
#End Region
#Region " Properties USERDATAENIDBER" 
              
            ''' <summary>
            ''' Single-child accessor: returns the first USERDATAENIDBER child for this PKEY and,
            ''' when there is none, creates one, adds it and returns it. It therefore always yields
            ''' a row, and a plain read on a parent without such a child adds a row to the child
            ''' table. The new row gets a GUID key and REFPKEY, but IDX is not assigned and keeps
            ''' what NewRow left.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    ' rows.Count is an Integer used as the condition; VB treats any non-zero count
                    ' as True, so this means at least one child. With two or more, only the first
                    ' is ever returned.
                    If rows.Count Then
                        Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property


            ''' <summary>
            ''' Getter and setter both go through USERDATAENIDBER_Row, so either may create the
            ''' child row. The setter writes only when Compare.String reports the stored VALUEDB and
            ''' the new value as different, and then also sets VALUE to the same text, so after a
            ''' write LastModifiedBy and LastModifiedBy_DESC agree until VALUE is changed some other
            ''' way.
            ''' </summary>
            Public Property LastModifiedBy() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATAENIDBER_Row
                        ' When the values compare equal neither VALUEDB nor VALUE is written.
                        If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, the column the setter above fills alongside VALUEDB; like the getter
            ''' above, it creates the child row if it is missing.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property
#End Region
#Region " Properties USERDATZUIDBER" 
              
            ''' <summary>
            ''' Same single-child logic as USERDATAENIDBER_Row over the USERDATZUIDBER children: the
            ''' first match is returned, otherwise one row is created and added.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count Then
                        Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property


            ''' <summary>
            ''' Same rules as LastModifiedBy, applied to the USERDATZUIDBER child: reads VALUEDB,
            ''' and writes VALUEDB and VALUE together only when the new value differs.
            ''' </summary>
            Public Property Author() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.USERDATZUIDBER_Row
                        If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the USERDATZUIDBER child, creating that child if it does not exist
            ''' yet.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property
#End Region
#Region " Properties UZ" 
              
            ''' <summary>
            ''' Same single-child logic over the UZ children. Rows created here end up with a GUID
            ''' key, overwriting the RowIdentifier that UZTable.InitRow set.
            ''' </summary>
            Public ReadOnly Property UZ_Row() As UZTable.UZRow
                Get
                    Dim childTable As UZTable = GetSafeChildTableProperties("UZ")
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)

                    If rows.Count Then
                        Return CType(rows(0), UZTable.UZRow)
                    Else
                        Dim newRow As UZTable.UZRow = CType(childTable.NewRow, UZTable.UZRow)
                        newRow.PKEY = Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        childTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property


            ''' <summary>
            ''' Reads and writes VALUEDB of the UZ child, the same column the view exposes as
            ''' UZ_VALUEDB with display name UZ. The setter also copies the value into VALUE, and
            ''' only when it differs from the stored VALUEDB.
            ''' </summary>
            Public Property UZ() As String
                Get
                    Return Me.UZ_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.UZ_Row
                        If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the UZ child, the column the view exposes as UZ_VALUE with display
            ''' name UZ_DESC.
            ''' </summary>
            Public ReadOnly Property UZ_DESC() As String
                Get
                    Return Me.UZ_Row.VALUE
                End Get
            End Property
#End Region


#Region " Misc"
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Child table of POAGTable holding one row per parent through POAGRow.UZ_Row: PKEY is its own
    ''' key, REFPKEY holds the parent's PKEY, IDX is an integer position, and a group of VALUE
    ''' columns carries the data. Its VALUE columns also back the view's UZ_ columns.
    ''' </summary>
    Public Class UZTable
        Inherits ObroFen.Data.Specialized.ModelTable
#Region " Members"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone; it passes no parent table to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("UZ")

            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()

        End Sub

        ''' <summary>
        ''' Registers the table under "UZ" with the given POAGTable as parent; unlike POAGTable it
        ''' creates no children or relations of its own.
        ''' </summary>
        Public Sub New(parentTable As POAGView.POAGTable)
            MyBase.New("UZ", parentTable)
            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()
        End Sub

        ''' <summary>
        ''' Returns what InitClone prepares from a parentless UZTable made by the constructor above.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New UZTable)
        End Function

        ''' <summary>
        ''' Column order is PKEY, REFPKEY and IDX, then the VALUE group ending with VALUEDB.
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
        ''' Starts each row's key at its RowIdentifier. POAGRow.UZ_Row then overwrites PKEY with a
        ''' GUID, so rows created through that accessor end up with GUID keys, while rows made by
        ''' calling NewRow directly keep the RowIdentifier.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises the typed row without adding it; callers add it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New UZRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(UZRow)
            End Get
        End Property

        ''' <summary>
        ''' Child1N, the same kind the two user-data tables declared here report.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Child1N
            End Get
        End Property

        ''' <summary>
        ''' Typed row of UZTable; each accessor casts _container to UZTable, so the row must belong
        ''' to one.
        ''' </summary>
        Public Class UZRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As UZTable)
                MyBase.New(table)
            End Sub

#Region " Properties"

            Public Property PKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning POAG row; the POAG_UZ relation and POAGRow's index
            ''' lookup both match on it.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).REFPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).REFPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' POAGRow.UZ_Row does not set IDX when it creates a row, and reads only the first
            ''' child.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).IDXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](CType(CType(_container, UZTable).IDXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Written together with VALUE by POAGRow.UZ's setter, and read by its getter.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.[Get](CType(CType(_container, UZTable).VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, UZTable).VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region


#Region " Misc"
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Same layout as UZTable plus an ID column group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB)
    ''' mirroring the VALUE group. POAGRow touches only VALUE and VALUEDB, through LastModifiedBy
    ''' and LastModifiedBy_DESC.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
#Region " Members"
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
#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone; no parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()

        End Sub

        ''' <summary>
        ''' Registers the table under "USERDATAENIDBER" with the given POAGTable as parent; the name
        ''' must match the one POAGTable's relation and POAGRow's lookup use.
        ''' </summary>
        Public Sub New(parentTable As POAGView.POAGTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()
        End Sub

        ''' <summary>
        ''' Returns what InitClone prepares from a parentless table made by the constructor above.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Key columns first, then the ID group, then the VALUE group, each ending in its DB
        ''' column.
        ''' </summary>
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
        ''' Starts each row's key at its RowIdentifier; POAGRow.USERDATAENIDBER_Row replaces it with
        ''' a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises the typed row without adding it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Child1N, as for the other child tables declared in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Child1N
            End Get
        End Property

        ''' <summary>
        ''' Typed row of USERDATAENIDBERTable; each accessor casts _container to that table type.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

#Region " Properties"

            Public Property PKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning POAG row, set by POAGRow when it creates this row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property
            ''' <summary>
            ''' Not read or written by POAGRow; the ID group is reached only through these
            ''' accessors.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The value LastModifiedBy reads and writes; its setter copies the same text into
            ''' VALUE.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region


#Region " Misc"
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Same layout and rules as USERDATAENIDBERTable; POAGRow reaches it through Author and
    ''' Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
#Region " Members"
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
#End Region

        ''' <summary>
        ''' Parameterless constructor used by Clone; no parent table is passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()

        End Sub

        ''' <summary>
        ''' Registers the table under "USERDATZUIDBER" with the given POAGTable as parent; the name
        ''' must match the relation and the lookup in POAGRow.
        ''' </summary>
        Public Sub New(parentTable As POAGView.POAGTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            With Me
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
            End With

            InitClass()
        End Sub

        ''' <summary>
        ''' Returns what InitClone prepares from a parentless table made by the constructor above.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New USERDATZUIDBERTable)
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
        ''' Starts each row's key at its RowIdentifier; POAGRow.USERDATZUIDBER_Row replaces it with
        ''' a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and initialises the typed row without adding it to the table.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Child1N
            End Get
        End Property

        ''' <summary>
        ''' Typed row of USERDATZUIDBERTable; each accessor casts _container to that table type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

#Region " Properties"

            Public Property PKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning POAG row, set by POAGRow when it creates this row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property IDDB() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).IDDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The value Author reads and writes; its setter copies the same text into VALUE.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.[Get](CType(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
#End Region


#Region " Misc"
#End Region

        End Class

    End Class

    Partial Public Class POAGRowView
        Inherits ObroFen.Data.ModelRowView
#Region " Properties"
        ''' <summary>
        ''' Row-view properties go through the view's columns rather than the table's, casting
        ''' _container to POAGView, so the row view must belong to one. Each DisplayNameAttribute
        ''' drops the POAG_ prefix, so components that honour the attribute show the table column
        ''' names.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("ADRKRZNAM")> Public Property POAG_ADRKRZNAM() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_ADRKRZNAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_ADRKRZNAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("ADRNR")> Public Property POAG_ADRNR() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_ADRNRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_ADRNRColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("ADRPOSTART")> Public Property POAG_ADRPOSTART() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_ADRPOSTARTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_ADRPOSTARTColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("AMTAZ")> Public Property POAG_AMTAZ() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_AMTAZColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_AMTAZColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("AMTAZID")> Public Property POAG_AMTAZID() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_AMTAZIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_AMTAZIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("AUSGDAT")> Public Property POAG_AUSGDAT() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_AUSGDATColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_AUSGDATColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("BEA")> Public Property POAG_BEA() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_BEAColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_BEAColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("BEZDATSEG")> Public Property POAG_BEZDATSEG() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_BEZDATSEGColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_BEZDATSEGColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("DATUMÄN1")> Public Property POAG_DATUMÄN1() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_DATUMÄN1Column, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("DATUMÄN2")> Public Property POAG_DATUMÄN2() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_DATUMÄN2Column, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("DATUMÄN3")> Public Property POAG_DATUMÄN3() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_DATUMÄN3Column, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("DATUMZU")> Public Property POAG_DATUMZU() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_DATUMZUColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_DATUMZUColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        ''' <summary>
        ''' Addresses the view column bound to the table's PKEY, the value every POAGRow child
        ''' lookup keys on.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("PKEY")> Public Property POAG_PKEY() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal, matching the Decimal view and table columns for PORTO.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("PORTO")> Public Property POAG_PORTO() As Decimal
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_PORTOColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.[Set](CType(CType(_container, POAGView).POAG_PORTOColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("STATUS")> Public Property POAG_STATUS() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_STATUSColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_STATUSColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("STATUSDT")> Public Property POAG_STATUSDT() As DateTime
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_STATUSDTColumn, ModelColumn(Of DateTime)))
            End Get
            Set(value As DateTime)
                Me.[Set](CType(CType(_container, POAGView).POAG_STATUSDTColumn, ModelColumn(Of DateTime)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("STATUSUID")> Public Property POAG_STATUSUID() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_STATUSUIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_STATUSUIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("USERÄN1")> Public Property POAG_USERÄN1() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_USERÄN1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_USERÄN1Column, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("USERÄN2")> Public Property POAG_USERÄN2() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_USERÄN2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_USERÄN2Column, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("USERÄN3")> Public Property POAG_USERÄN3() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_USERÄN3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_USERÄN3Column, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("USERZU")> Public Property POAG_USERZU() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).POAG_USERZUColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).POAG_USERZUColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as UZ_DESC, the name of POAGRow's property that reads the same UZ VALUE
        ''' column.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("UZ_DESC")> Public Property UZ_VALUE() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).UZ_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).UZ_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as UZ, the name of POAGRow's property over the same UZ VALUEDB column; unlike
        ''' that property, writing here does not also set VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("UZ")> Public Property UZ_VALUEDB() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).UZ_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).UZ_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' The remaining UZ properties keep their own names as display names, as POAGRow has no
        ''' matching properties for them.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("UZ_VALUEFIC")> Public Property UZ_VALUEFIC() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).UZ_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).UZ_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("UZ_VALUEINFOCONDPARAM")> Public Property UZ_VALUEINFOCONDPARAM() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).UZ_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("UZ_VALUEQMODE")> Public Property UZ_VALUEQMODE() As String
            Get
                Return Me.[Get](CType(CType(_container, POAGView).UZ_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.[Set](CType(CType(_container, POAGView).UZ_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region


    End Class

End Class
End Namespace
