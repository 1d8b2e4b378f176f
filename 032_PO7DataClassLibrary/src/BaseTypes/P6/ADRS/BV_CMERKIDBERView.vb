Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data.Interfaces

Namespace BaseTypes.P6.ADRS

    Partial Public Class BV_CMERKIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These fields are assigned only in CreateColumns and stay Nothing until it has run. The
        ''' row-view properties read them on every Get and Set.
        ''' </summary>
        Protected _BV_CMERKIDBER_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB sit next to ID and each wraps the base table
        ''' column with the same suffix. The nested row view reads these fields directly through its
        ''' container cast, not through the public Column properties further down.
        ''' </summary>
        Protected _BV_CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ID1 uses Double for both type arguments. The row-view property converts this field with
        ''' CType to ModelColumn(Of Double), so any change to its type arguments must be matched
        ''' there and in the table's ID1Column, which is also declared Double.
        ''' </summary>
        Protected _BV_CMERKIDBER_ID1Column As ModelColumn(Of Double, Double)
        ''' <summary>
        ''' ID2 to ID17 are all String columns. Each wraps the table column with the same number,
        ''' and CreateColumns fills them in numeric order.
        ''' </summary>
        Protected _BV_CMERKIDBER_ID2Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID3Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID4Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID5Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID6Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID7Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID8Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID9Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID10Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID11Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID12Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID13Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID14Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID15Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID16Column As ModelColumn(Of String, String)
        Protected _BV_CMERKIDBER_ID17Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' ID18 ends the base-table group. Like ID1 it is Double, matching the table's ID18Column.
        ''' </summary>
        Protected _BV_CMERKIDBER_ID18Column As ModelColumn(Of Double, Double)

        ''' <summary>
        ''' These five fields take their source columns from the CMERKIDBER child table, one for
        ''' each of its VALUE columns. The view exposes that group under the CMERKIDBER_ prefix.
        ''' </summary>
        Protected _CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The CMERKDTIDBER group mirrors the CMERKIDBER group field for field, but its source
        ''' columns belong to the second child table.
        ''' </summary>
        Protected _CMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _CMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The table's CreateView calls this constructor when it receives no parent row. The result
        ''' is a view bound to the table alone, with no parent relation.
        ''' </summary>
        Public Sub New(mt As BV_CMERKIDBERTable)
            ' All five constructors pass the same view name "ADRS_BV_CMERKIDBER". They differ only
            ' in the parent row and relation the view is bound to, and the first has neither.
            MyBase.New("ADRS_BV_CMERKIDBER", mt)
        End Sub

        ''' <summary>
        ''' CreateView picks this constructor when the parent is an ADRS row view. The relation is
        ''' the one handed to that same CreateView call.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_CMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateView picks this constructor when the parent is a raw ADRS table row rather than
        ''' its row view.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_CMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here the parent is a row view of this same view type, so a BV_CMERKIDBER view can sit
        ''' under a row of another BV_CMERKIDBER view through the given relation.
        ''' </summary>
        Public Sub New(parentRow As BV_CMERKIDBERRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_CMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here the parent is a raw BV_CMERKIDBER table row. This is the last case CreateView
        ''' checks before it falls back to the base implementation.
        ''' </summary>
        Public Sub New(parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_CMERKIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fills Columns with 33 view columns: 23 from the base table (ID, its four companions,
        ''' then ID1 to ID18) and five from each child table. The base table's PKEY, REFPKEY, IDX
        ''' and ¤ValueList get no view column here, and neither do the child tables' PKEY, REFPKEY
        ''' and IDX.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys must equal the names the table classes pass to MyBase.New. DirectCast
            ' throws InvalidCastException if an entry holds a table of another type.
            Dim baseTable = DirectCast(_tables.Value("BV_CMERKIDBER"), BV_CMERKIDBERTable)
            Dim cmerkTable = DirectCast(_tables.Value("CMERKIDBER"), CMERKIDBERTable)
            ' The three locals are used only inside this method. Every source column below comes
            ' from the typed field of the table it belongs to, never from a lookup by column name.
            Dim cmerkDtTable = DirectCast(_tables.Value("CMERKDTIDBER"), CMERKDTIDBERTable)

            ' View column names carry the source table as a prefix. The two child tables use the
            ' same column names (VALUE, VALUEFIC and so on), and without the prefix
            ' CMERKIDBER_VALUE and CMERKDTIDBER_VALUE would collide.
            _BV_CMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID", baseTable.IDColumn, Nothing, Nothing)
            ' Each view column is added right after it is built. The Add calls therefore run base
            ' columns first, then CMERKIDBER, then CMERKDTIDBER, the same sequence as the field
            ' declarations.
            Columns.Add(_BV_CMERKIDBER_IDColumn)
            ' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB each take their same-named source column
            ' from baseTable. The view name is BV_CMERKIDBER_ followed by the table column name.
            _BV_CMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDFIC", baseTable.IDFICColumn, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_IDFICColumn)
            _BV_CMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDQMODE", baseTable.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_IDQMODEColumn)
            _BV_CMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDINFOCONDPARAM", baseTable.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_IDINFOCONDPARAMColumn)
            _BV_CMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_CMERKIDBER_IDDB", baseTable.IDDBColumn, Nothing, Nothing)
            ' With IDDB added, the five identifying columns are in place and the numbered columns
            ' follow.
            Columns.Add(_BV_CMERKIDBER_IDDBColumn)
            ' ID1 and ID18 are the only Double columns. They pass 0 as the fourth argument, where
            ' the string columns pass Nothing.
            _BV_CMERKIDBER_ID1Column = New ModelColumn(Of Double, Double)("BV_CMERKIDBER_ID1", baseTable.ID1Column, Nothing, 0)
            ' This Double view column takes ID1Column, a ModelColumn(Of Double), as its source, so
            ' the source type agrees with the view column's type arguments.
            Columns.Add(_BV_CMERKIDBER_ID1Column)
            ' From ID2 to ID17 each view column is named BV_CMERKIDBER_IDn and takes
            ' baseTable.IDnColumn. For n = 7, for example, view column BV_CMERKIDBER_ID7 wraps
            ' table column ID7.
            _BV_CMERKIDBER_ID2Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID2", baseTable.ID2Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID2Column)
            _BV_CMERKIDBER_ID3Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID3", baseTable.ID3Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID3Column)
            _BV_CMERKIDBER_ID4Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID4", baseTable.ID4Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID4Column)
            _BV_CMERKIDBER_ID5Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID5", baseTable.ID5Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID5Column)
            _BV_CMERKIDBER_ID6Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID6", baseTable.ID6Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID6Column)
            _BV_CMERKIDBER_ID7Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID7", baseTable.ID7Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID7Column)
            _BV_CMERKIDBER_ID8Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID8", baseTable.ID8Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID8Column)
            _BV_CMERKIDBER_ID9Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID9", baseTable.ID9Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID9Column)
            _BV_CMERKIDBER_ID10Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID10", baseTable.ID10Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID10Column)
            _BV_CMERKIDBER_ID11Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID11", baseTable.ID11Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID11Column)
            _BV_CMERKIDBER_ID12Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID12", baseTable.ID12Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID12Column)
            _BV_CMERKIDBER_ID13Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID13", baseTable.ID13Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID13Column)
            _BV_CMERKIDBER_ID14Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID14", baseTable.ID14Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID14Column)
            _BV_CMERKIDBER_ID15Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID15", baseTable.ID15Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID15Column)
            _BV_CMERKIDBER_ID16Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID16", baseTable.ID16Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID16Column)
            _BV_CMERKIDBER_ID17Column = New ModelColumn(Of String, String)("BV_CMERKIDBER_ID17", baseTable.ID17Column, Nothing, Nothing)
            Columns.Add(_BV_CMERKIDBER_ID17Column)
            ' ID18 repeats the ID1 pattern: Double type arguments, 0 as the last argument, and
            ' baseTable.ID18Column as the source.
            _BV_CMERKIDBER_ID18Column = New ModelColumn(Of Double, Double)("BV_CMERKIDBER_ID18", baseTable.ID18Column, Nothing, 0)
            Columns.Add(_BV_CMERKIDBER_ID18Column)

            ' From here on, the view columns come from the CMERKIDBER child table rather than the
            ' base table.
            _CMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUE", cmerkTable.VALUEColumn, Nothing, Nothing)
            ' The child VALUE column becomes view column CMERKIDBER_VALUE. On the row view it
            ' shows under the display name CMERKIDBER_DESC.
            Columns.Add(_CMERKIDBER_VALUEColumn)
            _CMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", cmerkTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CMERKIDBER_VALUEFICColumn)
            _CMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", cmerkTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CMERKIDBER_VALUEQMODEColumn)
            _CMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", cmerkTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CMERKIDBER_VALUEINFOCONDPARAMColumn)
            _CMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", cmerkTable.VALUEDBColumn, Nothing, Nothing)
            ' The child's VALUEDB becomes CMERKIDBER_VALUEDB. This is the column whose value the
            ' table row's CMERK property reads and writes.
            Columns.Add(_CMERKIDBER_VALUEDBColumn)

            ' These view columns come from the CMERKDTIDBER child table.
            _CMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUE", cmerkDtTable.VALUEColumn, Nothing, Nothing)
            ' The second child group uses the same five source column names but reads them from
            ' cmerkDtTable, so the two groups never share a source column object.
            Columns.Add(_CMERKDTIDBER_VALUEColumn)
            _CMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEFIC", cmerkDtTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CMERKDTIDBER_VALUEFICColumn)
            _CMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEQMODE", cmerkDtTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CMERKDTIDBER_VALUEQMODEColumn)
            _CMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEINFOCONDPARAM", cmerkDtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            _CMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEDB", cmerkDtTable.VALUEDBColumn, Nothing, Nothing)
            ' CMERKDTIDBER_VALUEDB wraps the child column behind the table row's CMERKDT property.
            Columns.Add(_CMERKDTIDBER_VALUEDBColumn)
        End Sub

#Region "BV_CMERKIDBER Columns"
        ''' <summary>
        ''' The accessors in this region return the protected fields without checking them. Callers
        ''' get the same ModelColumn objects that CreateColumns placed in Columns, or Nothing if it
        ''' has not run yet.
        ''' </summary>
        Public ReadOnly Property BV_CMERKIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Callers get the two-argument Double column here. The row view converts it to
        ''' ModelColumn(Of Double) before reading.
        ''' </summary>
        Public ReadOnly Property BV_CMERKIDBER_ID1Column() As ModelColumn(Of Double, Double)
            Get
                Return _BV_CMERKIDBER_ID1Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID2Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID2Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID3Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID3Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID4Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID4Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID5Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID5Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID6Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID6Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID7Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID7Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID8Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID8Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID9Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID9Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID10Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID10Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID11Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID11Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID12Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID12Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID13Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID13Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID14Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID14Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID15Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID15Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID16Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID16Column
            End Get
        End Property

        Public ReadOnly Property BV_CMERKIDBER_ID17Column() As ModelColumn(Of String, String)
            Get
                Return _BV_CMERKIDBER_ID17Column
            End Get
        End Property

        ''' <summary>
        ''' This is Double like ID1Column. Every other accessor in the BV_CMERKIDBER group returns a
        ''' String column.
        ''' </summary>
        Public ReadOnly Property BV_CMERKIDBER_ID18Column() As ModelColumn(Of Double, Double)
            Get
                Return _BV_CMERKIDBER_ID18Column
            End Get
        End Property

        ''' <summary>
        ''' From here on, the accessors return the child-table groups. The CMERKIDBER_ prefix keeps
        ''' them apart from the CMERKDTIDBER accessors below, which share the same suffixes.
        ''' </summary>
        Public ReadOnly Property CMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The CMERKDTIDBER accessors mirror the CMERKIDBER ones one for one, each returning the
        ''' field built from cmerkDtTable.
        ''' </summary>
        Public ReadOnly Property CMERKDTIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKDTIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKDTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKDTIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CMERKDTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKDTIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CMERKDTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKDTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CMERKDTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CMERKDTIDBER_VALUEDBColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' The inner row must be a BV_CMERKIDBERRow. DirectCast throws InvalidCastException for any
        ''' other row type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Me is handed to the row view as its container. Every row-view property later casts
            ' that container back to BV_CMERKIDBERView to reach the column fields, so a row view
            ' built any other way would fail those casts.
            Return New BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
        End Function

        ''' <summary>
        ''' This must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_CMERKIDBERRowView)
            End Get
        End Property

        Partial Public Class BV_CMERKIDBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "BV_CMERKIDBER Properties"
            ''' <summary>
            ''' Each display name is the table column name without the BV_CMERKIDBER_ prefix. Each
            ''' accessor casts the view field to the single-type-argument ModelColumn before calling
            ''' Get or Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BV_CMERKIDBER_ID() As String
                Get
                    ' Get receives the view column field, not the table column. The field is
                    ' reached through CType of _container, which throws InvalidCastException if
                    ' the row view belongs to a container of another type.
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    ' Set passes the same converted column as Get, so reading and writing this
                    ' property always address one view column.
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB follow the same shape as ID: a String
            ''' property whose display name drops the BV_CMERKIDBER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BV_CMERKIDBER_IDFIC() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BV_CMERKIDBER_IDQMODE() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BV_CMERKIDBER_IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BV_CMERKIDBER_IDDB() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_IDDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property


            ''' <summary>
            ''' ID1 is read and written as Double, and its view column defaults to 0.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID1")>
            Public Property BV_CMERKIDBER_ID1() As Double
                Get
                    ' The conversion target is ModelColumn(Of Double), matching the field's Double
                    ' type arguments, where the String properties convert to ModelColumn(Of
                    ' String).
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID1Column, ModelColumn(Of Double)))
                End Get
                Set(ByVal Value As Double)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID1Column, ModelColumn(Of Double)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ID2 through ID17 all have this shape: String type, display name IDn, and a
            ''' conversion of the matching field to ModelColumn(Of String).
            ''' </summary>
            <System.ComponentModel.DisplayName("ID2")>
            Public Property BV_CMERKIDBER_ID2() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID2Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID3")>
            Public Property BV_CMERKIDBER_ID3() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID3Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID4")>
            Public Property BV_CMERKIDBER_ID4() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID4Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID4Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID5")>
            Public Property BV_CMERKIDBER_ID5() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID5Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID5Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID6")>
            Public Property BV_CMERKIDBER_ID6() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID6Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID6Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID7")>
            Public Property BV_CMERKIDBER_ID7() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID7Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID7Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID8")>
            Public Property BV_CMERKIDBER_ID8() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID8Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID8Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID9")>
            Public Property BV_CMERKIDBER_ID9() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID9Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID9Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID10")>
            Public Property BV_CMERKIDBER_ID10() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID10Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID10Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID11")>
            Public Property BV_CMERKIDBER_ID11() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID11Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID11Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID12")>
            Public Property BV_CMERKIDBER_ID12() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID12Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID12Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID13")>
            Public Property BV_CMERKIDBER_ID13() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID13Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID13Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID14")>
            Public Property BV_CMERKIDBER_ID14() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID14Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID14Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID15")>
            Public Property BV_CMERKIDBER_ID15() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID15Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID15Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID16")>
            Public Property BV_CMERKIDBER_ID16() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID16Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID16Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID17")>
            Public Property BV_CMERKIDBER_ID17() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID17Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID17Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ID18 is the second Double column and also defaults to 0.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID18")>
            Public Property BV_CMERKIDBER_ID18() As Double
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID18Column, ModelColumn(Of Double)))
                End Get
                Set(ByVal Value As Double)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._BV_CMERKIDBER_ID18Column, ModelColumn(Of Double)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name differs from the property name. This VALUE column shows as
            ''' CMERKIDBER_DESC, matching CMERK_DESC on the table row.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKIDBER_DESC")>
            Public Property CMERKIDBER_VALUE() As String
                Get
                    ' The getter reads the view column whose source is the CMERKIDBER table's
                    ' VALUE column, not a column of the base table.
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their full view name as display
            ''' name, unlike VALUE and VALUEDB, which are renamed.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKIDBER_VALUEFIC")>
            Public Property CMERKIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CMERKIDBER_VALUEQMODE")>
            Public Property CMERKIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")>
            Public Property CMERKIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column shows under the bare name CMERKIDBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKIDBER")>
            Public Property CMERKIDBER_VALUEDB() As String
                Get
                    ' This reads the view column over the child's VALUEDB, the same child column
                    ' the table row's CMERK property returns.
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKIDBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property


            ''' <summary>
            ''' This VALUE column shows as CMERKDTIDBER_DESC, matching CMERKDT_DESC on the table
            ''' row.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKDTIDBER_DESC")>
            Public Property CMERKDTIDBER_VALUE() As String
                Get
                    ' This reads the view column over the CMERKDTIDBER table's VALUE, which the
                    ' table row's CMERKDT setter overwrites on every change.
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The next three keep their full view names as display names, as in the CMERKIDBER
            ''' group.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEFIC")>
            Public Property CMERKDTIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEFICColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEQMODE")>
            Public Property CMERKDTIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEQMODEColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEINFOCONDPARAM")>
            Public Property CMERKDTIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column shows under the bare name CMERKDTIDBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("CMERKDTIDBER")>
            Public Property CMERKDTIDBER_VALUEDB() As String
                Get
                    ' This reads the view column over CMERKDTIDBER's VALUEDB, the value behind the
                    ' table row's CMERKDT property.
                    Return [Get](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(CType(_container, BV_CMERKIDBERView)._CMERKDTIDBER_VALUEDBColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

#End Region

        End Class

        ''' <summary>
        ''' This is the base table of the model. Each row reaches one row in CMERKIDBER and one in
        ''' CMERKDTIDBER through the child's REFPKEY, created on first access if absent.
        ''' </summary>
        Public Class BV_CMERKIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Shadows hides the base class member of the same name. Code holding this table as
            ''' ModelTable sees the base member, not this field. InitRow goes through
            ''' PrimaryKeyColumn instead.
            ''' </summary>
            Public ReadOnly Shadows PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is a plain String column. The relations built in the parent-taking
            ''' constructor join to the child tables' REFPKEY, not to this one. In this code it is
            ''' reached only through the row's REFPKEY property.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column of the table. It has no view column and no
            ''' ColFunction tag.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' The data columns are ID and its four companions, then ID1 to ID18. The view's
            ''' CreateColumns reads each of these fields by name to build its wrapping columns.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            ''' <summary>
            ''' ID1 and ID18 are declared as ModelColumn(Of Double). Every other data column is
            ''' String.
            ''' </summary>
            Public ReadOnly ID1Column As ModelColumn(Of Double)
            Public ReadOnly ID2Column As ModelColumn(Of String)
            Public ReadOnly ID3Column As ModelColumn(Of String)
            Public ReadOnly ID4Column As ModelColumn(Of String)
            Public ReadOnly ID5Column As ModelColumn(Of String)
            Public ReadOnly ID6Column As ModelColumn(Of String)
            Public ReadOnly ID7Column As ModelColumn(Of String)
            Public ReadOnly ID8Column As ModelColumn(Of String)
            Public ReadOnly ID9Column As ModelColumn(Of String)
            Public ReadOnly ID10Column As ModelColumn(Of String)
            Public ReadOnly ID11Column As ModelColumn(Of String)
            Public ReadOnly ID12Column As ModelColumn(Of String)
            Public ReadOnly ID13Column As ModelColumn(Of String)
            Public ReadOnly ID14Column As ModelColumn(Of String)
            Public ReadOnly ID15Column As ModelColumn(Of String)
            Public ReadOnly ID16Column As ModelColumn(Of String)
            Public ReadOnly ID17Column As ModelColumn(Of String)
            Public ReadOnly ID18Column As ModelColumn(Of Double)

            ''' <summary>
            ''' This parameterless constructor, used by Clone, builds the columns only. Unlike the
            ''' constructor taking the ADRS parent table, it creates no child tables and no
            ''' relations.
            ''' </summary>
            Protected Sub New()
                ' The name passed here is the key under which the view finds this table in
                ' _tables. The parameterless form passes no parent table.
                MyBase.New("BV_CMERKIDBER")

                ' Both constructors assign every ReadOnly column field. VB lets a ReadOnly field
                ' be set only in a constructor, so this work cannot move into AddColumns or
                ' InitClass.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' This column is marked as the key. Child rows refer to its value through REFPKEY.
                PKEYColumn.IsPKey = True

                ' REFPKEY is created before IDX and the data columns, the same position AddColumns
                ' gives it.
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")


                IDXColumn = New ModelColumn(Of Integer)("IDX")

                ' Each table column carries only its bare name. The view adds the BV_CMERKIDBER_
                ' prefix when it wraps these columns.
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                ID1Column = New ModelColumn(Of Double)("ID1")
                ID2Column = New ModelColumn(Of String)("ID2")
                ID3Column = New ModelColumn(Of String)("ID3")
                ID4Column = New ModelColumn(Of String)("ID4")
                ID5Column = New ModelColumn(Of String)("ID5")
                ID6Column = New ModelColumn(Of String)("ID6")
                ID7Column = New ModelColumn(Of String)("ID7")
                ID8Column = New ModelColumn(Of String)("ID8")
                ID9Column = New ModelColumn(Of String)("ID9")
                ID10Column = New ModelColumn(Of String)("ID10")
                ID11Column = New ModelColumn(Of String)("ID11")
                ID12Column = New ModelColumn(Of String)("ID12")
                ID13Column = New ModelColumn(Of String)("ID13")
                ID14Column = New ModelColumn(Of String)("ID14")
                ID15Column = New ModelColumn(Of String)("ID15")
                ID16Column = New ModelColumn(Of String)("ID16")
                ID17Column = New ModelColumn(Of String)("ID17")
                ID18Column = New ModelColumn(Of Double)("ID18")

                ' AddColumns reads every field assigned above, so it must come after them. A field
                ' not yet assigned would still be Nothing at that point.
                AddColumns()
                ' InitClass runs after AddColumns in both constructors, so it sees the full column
                ' set, including ¤ValueList.
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor runs in a fixed order: columns, then child tables, then relations,
            ''' then InitClass. Each relation needs its child table in place.
            ''' </summary>
            Public Sub New(ParentTable As ADRSView.ADRSTable)
                ' Unlike the parameterless form, this constructor passes the ADRS parent table to
                ' the base together with the table name.
                MyBase.New("BV_CMERKIDBER", ParentTable)

                ' Column creation here repeats the parameterless constructor exactly. A column
                ' added in one constructor has to be added in the other, or a table made by Clone
                ' would differ in layout from one made with a parent.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")


                IDXColumn = New ModelColumn(Of Integer)("IDX")

                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                ID1Column = New ModelColumn(Of Double)("ID1")
                ID2Column = New ModelColumn(Of String)("ID2")
                ID3Column = New ModelColumn(Of String)("ID3")
                ID4Column = New ModelColumn(Of String)("ID4")
                ID5Column = New ModelColumn(Of String)("ID5")
                ID6Column = New ModelColumn(Of String)("ID6")
                ID7Column = New ModelColumn(Of String)("ID7")
                ID8Column = New ModelColumn(Of String)("ID8")
                ID9Column = New ModelColumn(Of String)("ID9")
                ID10Column = New ModelColumn(Of String)("ID10")
                ID11Column = New ModelColumn(Of String)("ID11")
                ID12Column = New ModelColumn(Of String)("ID12")
                ID13Column = New ModelColumn(Of String)("ID13")
                ID14Column = New ModelColumn(Of String)("ID14")
                ID15Column = New ModelColumn(Of String)("ID15")
                ID16Column = New ModelColumn(Of String)("ID16")
                ID17Column = New ModelColumn(Of String)("ID17")
                ID18Column = New ModelColumn(Of Double)("ID18")

                ' AddColumns must also come first here, because CreateRelation is passed
                ' PKEYColumn, which AddColumns has by then placed in Columns.
                AddColumns()
                ' Must run before the CreateRelation calls below, which need the child tables to
                ' exist.
                CreateChildTables()

                ' Both relations look up their child column by table name through Me(table,
                ' column), so CreateChildTables must run before them. Each relation joins this
                ' table's PKEY to the child's REFPKEY, the same pair the CMERKIDBER_Row and
                ' CMERKDTIDBER_Row lookups use.
                CreateRelation("BV_CMERKIDBER_CMERKIDBER", PKEYColumn, Me("CMERKIDBER", "REFPKEY"), True)
                ' This relation has the same shape as the one above, joining this table's PKEY to
                ' the REFPKEY of the CMERKDTIDBER table.
                CreateRelation("BV_CMERKIDBER_CMERKDTIDBER", PKEYColumn, Me("CMERKDTIDBER", "REFPKEY"), True)
                ' InitClass comes last, after the columns, the child tables and both relations are
                ' in place.
                InitClass()
            End Sub

            Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
                ' The instance handed to InitClone comes from the parameterless constructor. It
                ' starts with no child tables and no relations.
                Return InitClone(New BV_CMERKIDBERTable)
            End Function

            ''' <summary>
            ''' Both constructors call this after the column fields are assigned. It adds 27 columns
            ''' in total: PKEY, REFPKEY, IDX, the 23 data columns, and ¤ValueList.
            ''' </summary>
            Protected Sub AddColumns()

                ' Columns are added in this order: key, parent reference, index, then data. The
                ' view's CreateColumns binds to these through the typed fields, not by position.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)

                ' The data columns follow in the same sequence that the view's CreateColumns uses:
                ' ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB, then ID1 to ID18.
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(ID1Column)
                ' Only ID1 to ID18 carry a ColFunction tag. PKEY, REFPKEY, IDX and the ID, IDFIC,
                ' IDQMODE, IDINFOCONDPARAM and IDDB columns carry none. The tags are plain
                ' strings, so a lookup by tag matches only the exact text.
                ID1Column.ExtendedProperties("ColFunction") = "KEINEINTRAG"
                ' From ID2 on, each Add is followed by its tag assignment. The tag is set on the
                ' same object the typed field holds, so it can be read through the field or
                ' through Columns.
                Columns.Add(ID2Column)
                ID2Column.ExtendedProperties("ColFunction") = "COMBOWERTBER"
                Columns.Add(ID3Column)
                ID3Column.ExtendedProperties("ColFunction") = "TABNAME"
                Columns.Add(ID4Column)
                ID4Column.ExtendedProperties("ColFunction") = "IDFELD"
                Columns.Add(ID5Column)
                ID5Column.ExtendedProperties("ColFunction") = "BEZFELD"
                Columns.Add(ID6Column)
                ID6Column.ExtendedProperties("ColFunction") = "WHEREKLAUSEL"
                Columns.Add(ID7Column)
                ID7Column.ExtendedProperties("ColFunction") = "ORDERBYKLAUSEL"
                Columns.Add(ID8Column)
                ' ID8 to ID11 carry the same tag text with a number from 1 to 4 in parentheses. A
                ' lookup by tag must match the full text, parentheses included.
                ID8Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(1)"
                Columns.Add(ID9Column)
                ID9Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(2)"
                Columns.Add(ID10Column)
                ID10Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(3)"
                Columns.Add(ID11Column)
                ID11Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(4)"
                Columns.Add(ID12Column)
                ID12Column.ExtendedProperties("ColFunction") = "LEEREINTRAG"
                Columns.Add(ID13Column)
                ' ID13 to ID16 carry tags that differ only in the two-digit number, 01 to 04.
                ID13Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL01BER"
                Columns.Add(ID14Column)
                ID14Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL02BER"
                Columns.Add(ID15Column)
                ID15Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL03BER"
                Columns.Add(ID16Column)
                ID16Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL04BER"
                Columns.Add(ID17Column)
                ID17Column.ExtendedProperties("ColFunction") = "TOOLTIPTEXT"
                Columns.Add(ID18Column)
                ID18Column.ExtendedProperties("ColFunction") = "DATUMOBLIGA "

                ' This column has no typed field, no row property and no view column. It can be
                ' reached only through Columns by its full name, including the leading ¤
                ' character.
                Columns.Add(New ModelColumn(Of String)("¤ValueList"))
            End Sub

            ''' <summary>
            ''' This is Overridable, so a derived table can replace it. The constructor's
            ''' CreateRelation calls that follow still expect child tables named CMERKIDBER and
            ''' CMERKDTIDBER, each with a REFPKEY column.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The locals are not used again. The tables are reached later only by the names
                ' "CMERKIDBER" and "CMERKDTIDBER", in the relations and the row lookups. Those
                ' names must stay in step with the names the child constructors pass to their
                ' base.
                Dim c = New CMERKIDBERTable(Me)
                ' Both child constructors receive Me as their parent table, the same parent type
                ' their public constructors require.
                Dim c1 = New CMERKDTIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' This dispatches on the concrete parent row type. Nothing yields a view bound only to
            ''' this table, and any type not listed is passed to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The checks run top to bottom and the first match returns. For example, an
                ' ADRSRowView parent takes the second branch, while a non-Nothing row of a type
                ' not listed falls through to MyBase.CreateView.
                If parentRow Is Nothing Then
                    Return New BV_CMERKIDBERView(Me)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSRowView Then
                    Return New BV_CMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow Then
                    ' An ADRSRow and an ADRSRowView take separate branches and constructors,
                    ' though both end up passing the same view name and relation to the base.
                    Return New BV_CMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
                    ' A BV_CMERKIDBER row view as parent yields a view nested under a row of the
                    ' same kind.
                    Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                    Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' NewRow calls this on each fresh row. It writes the key through PrimaryKeyColumn, a
            ''' base member, rather than through the shadowing PKEYColumn field.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every row made by NewRow gets its primary key from RowIdentifier before the
                ' caller sees it, so no new row is keyless.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is built with Me as its table and keyed by InitRow. The child lookups in the
            ''' row class show how such rows are used here: NewRow, set fields, then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_CMERKIDBERRow(Me))
            End Function

            ''' <summary>
            ''' This names the same type that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_CMERKIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' This table reports BaseType, while both child tables report PrimaryData.
                    Return enumTableKind.BaseType
                End Get
            End Property

            ''' <summary>
            ''' The typed properties read and write through the columns of the owning
            ''' BV_CMERKIDBERTable. The child-row properties at the end add rows to the child tables
            ''' when read.
            ''' </summary>
            Public Class BV_CMERKIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every property below casts _container to BV_CMERKIDBERTable to reach its typed
                ''' column fields. The table passed here by NewRow is of that type.
                ''' </summary>
                Public Sub New(Table As BV_CMERKIDBERTable)
                    MyBase.New(Table)
                End Sub

#Region "BV_CMERKIDBER Properties"

                ''' <summary>
                ''' Child rows are linked to this value. CMERKIDBER_Row and CMERKDTIDBER_Row read it
                ''' on every access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' This reads through the shadowing PKEYColumn field of the table, while
                        ' InitRow sets the key through PrimaryKeyColumn.
                        Return [Get](CType(_container, BV_CMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        ' Changing PKEY on a row that already has children leaves them behind. The
                        ' child lookups would find no row whose REFPKEY equals the new value and
                        ' would create fresh ones.
                        [Set](CType(_container, BV_CMERKIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the row's own REFPKEY, separate from the child rows' REFPKEY that the
                ''' lookups below set to this row's PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property of the row.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Each data property reads and writes the table column directly. A row view of
                ''' this row goes through the view's wrapping columns instead.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' ID1 is Double on the row, as it is in the view.
                ''' </summary>
                Public Property ID1() As Double
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID1Column)
                    End Get
                    Set(ByVal Value As Double)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID1Column, Value)
                    End Set
                End Property

                Public Property ID2() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID2Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID2Column, Value)
                    End Set
                End Property

                Public Property ID3() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID3Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID3Column, Value)
                    End Set
                End Property

                Public Property ID4() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID4Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID4Column, Value)
                    End Set
                End Property

                Public Property ID5() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID5Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID5Column, Value)
                    End Set
                End Property

                Public Property ID6() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID6Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID6Column, Value)
                    End Set
                End Property

                Public Property ID7() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID7Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID7Column, Value)
                    End Set
                End Property

                Public Property ID8() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID8Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID8Column, Value)
                    End Set
                End Property

                Public Property ID9() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID9Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID9Column, Value)
                    End Set
                End Property

                Public Property ID10() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID10Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID10Column, Value)
                    End Set
                End Property

                Public Property ID11() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID11Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID11Column, Value)
                    End Set
                End Property

                Public Property ID12() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID12Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID12Column, Value)
                    End Set
                End Property

                Public Property ID13() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID13Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID13Column, Value)
                    End Set
                End Property

                Public Property ID14() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID14Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID14Column, Value)
                    End Set
                End Property

                Public Property ID15() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID15Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID15Column, Value)
                    End Set
                End Property

                Public Property ID16() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID16Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID16Column, Value)
                    End Set
                End Property

                Public Property ID17() As String
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID17Column)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID17Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' ID18 is the last Double property. ID2 to ID17 above are String.
                ''' </summary>
                Public Property ID18() As Double
                    Get
                        Return [Get](CType(_container, BV_CMERKIDBERTable).ID18Column)
                    End Get
                    Set(ByVal Value As Double)
                        [Set](CType(_container, BV_CMERKIDBERTable).ID18Column, Value)
                    End Set
                End Property


                ''' <summary>
                ''' Reading this property has a side effect. If no CMERKIDBER row has REFPKEY equal
                ''' to this row's PKEY, a new row is created and added to the child table. A plain
                ''' getter call from binding or display can therefore add one child row per parent.
                ''' When several rows match, only the first one returned by the index is used, and
                ''' the others are never read here.
                ''' </summary>
                Public ReadOnly Property CMERKIDBER_Row() As CMERKIDBERTable.CMERKIDBERRow
                    Get
                        ' The name passed here is the one the child constructor gives its base.
                        ' DirectCast throws InvalidCastException if that name leads to a table of
                        ' another type.
                        Dim t = DirectCast(GetSafeChildTableProperties("CMERKIDBER"), CMERKIDBERTable)
                        ' The index is keyed on the child's REFPKEY column and queried with this
                        ' row's PKEY. For example, with PKEY p1 and one child whose REFPKEY is p1,
                        ' Rows returns that row. If no child has REFPKEY p1, it returns an empty
                        ' set and the Else branch runs.
                        Dim rows = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim result As CMERKIDBERTable.CMERKIDBERRow
                        ' Count is an Integer used as a Boolean, so any nonzero count takes the
                        ' existing row.
                        If rows.Count Then
                            ' rows(0) is cast to CMERKIDBERRow. The index holds rows of the
                            ' CMERKIDBER table, and that table's NewRow builds rows of this type.
                            result = DirectCast(rows(0), CMERKIDBERTable.CMERKIDBERRow)
                        Else
                            ' NewRow already gives the row a primary key from RowIdentifier
                            ' through InitRow. The next line replaces that key with a fresh GUID,
                            ' so the RowIdentifier value does not survive on child rows created
                            ' here.
                            result = DirectCast(t.NewRow, CMERKIDBERTable.CMERKIDBERRow)
                            ' Format "N" writes the GUID as 32 hex digits with no hyphens, where
                            ' the default format gives 36 characters.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The lookup above finds the row only through REFPKEY = PKEY, the same
                            ' pair the table's relation joins on. A row added without this link
                            ' would not be found again, and the next read would create another
                            ' one.
                            result.REFPKEY = PKEY
                            ' AddRow places the row in the child table, so the next read of this
                            ' property finds it through the REFPKEY index and returns it instead
                            ' of creating another.
                            t.AddRow(result)
                        End If
                        ' The caller gets the row object itself, so writes made through it, as in
                        ' the CMERK setter, change that child row with no further call.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the raw VALUEDB. Like every access here, it creates the child
                ''' row first when none exists.
                ''' </summary>
                Public Property CMERK() As String
                    Get
                        ' With no child row yet, reading CMERK first creates and adds one, then
                        ' returns whatever VALUEDB that fresh row holds.
                        Return CMERKIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        ' The With block evaluates CMERKIDBER_Row once. The comparison and both
                        ' writes therefore hit the same child row, and the index lookup runs a
                        ' single time instead of once per member access.
                        With CMERKIDBER_Row
                            ' When Compare.String reports the values equal, nothing is written. In
                            ' that case an existing VALUE that differs from VALUEDB is kept.
                            If Not Compare.String(.VALUEDB, Value) Then
                                ' For example, with VALUEDB "A" and VALUE "x", setting "B" writes
                                ' VALUEDB "B" here and VALUE "B" next.
                                .VALUEDB = Value
                                ' Every change overwrites VALUE with the raw value. Any
                                ' description held in VALUE before is lost, and CMERK_DESC then
                                ' returns the same text as CMERK.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the CMERK setter keeps equal to VALUEDB. Reading it also
                ''' creates the child row when missing.
                ''' </summary>
                Public ReadOnly Property CMERK_DESC() As String
                    Get
                        ' For example, after CMERK is set to "B", CMERK_DESC also reads "B",
                        ' because the setter wrote VALUE as well.
                        Return CMERKIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' This is the same lookup-or-create as CMERKIDBER_Row, but against CMERKDTIDBER.
                ''' Reading it adds a row to that table when none references this PKEY, and when
                ''' several match only the first is used.
                ''' </summary>
                Public ReadOnly Property CMERKDTIDBER_Row() As CMERKDTIDBERTable.CMERKDTIDBERRow
                    Get
                        Dim t = DirectCast(GetSafeChildTableProperties("CMERKDTIDBER"), CMERKDTIDBERTable)
                        ' For example, if the CMERKDTIDBER table holds rows with REFPKEY p1 and p2
                        ' and this row's PKEY is p2, Rows returns only the p2 row.
                        Dim rows = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
                        Dim result As CMERKDTIDBERTable.CMERKDTIDBERRow
                        If rows.Count Then
                            result = DirectCast(rows(0), CMERKDTIDBERTable.CMERKDTIDBERRow)
                        Else
                            result = DirectCast(t.NewRow, CMERKDTIDBERTable.CMERKDTIDBERRow)
                            ' This replaces the RowIdentifier key set by InitRow with a 32-digit
                            ' GUID in "N" format.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Without this link the row would not be found by the REFPKEY index
                            ' lookup on the next read.
                            result.REFPKEY = PKEY
                            ' Once added, the row is visible to the REFPKEY index, so later reads
                            ' of CMERKDT and CMERKDT_DESC reach this same row.
                            t.AddRow(result)
                        End If
                        ' The caller gets the child row object itself, so the CMERKDT setter's
                        ' writes go straight to it.
                        Return result
                    End Get
                End Property

                Public Property CMERKDT() As String
                    Get
                        ' This returns the raw VALUEDB of the CMERKDTIDBER child row, creating
                        ' that row first if none references PKEY.
                        Return CMERKDTIDBER_Row.VALUEDB
                    End Get
                    Set(Value As String)
                        ' One evaluation of CMERKDTIDBER_Row serves the comparison and both
                        ' writes.
                        With CMERKDTIDBER_Row
                            If Not Compare.String(.VALUEDB, Value) Then
                                ' For example, with VALUEDB "A" and an incoming "A",
                                ' Compare.String reports them equal and neither VALUEDB nor VALUE
                                ' is written.
                                .VALUEDB = Value
                                ' VALUE is reset to the raw value on each change, so CMERKDT_DESC
                                ' then equals CMERKDT.
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE and, like CMERKDT, creates the child row when it is missing.
                ''' </summary>
                Public ReadOnly Property CMERKDT_DESC() As String
                    Get
                        ' A CMERKDTIDBER row created by this read has not had VALUE written by
                        ' this class before the value is returned.
                        Return CMERKDTIDBER_Row.VALUE
                    End Get
                End Property
#End Region

            End Class

        End Class


        ''' <summary>
        ''' This child table holds the value rows linked to a BV_CMERKIDBER row through REFPKEY. The
        ''' relation is created by the parent table, not here.
        ''' </summary>
        Public Class CMERKIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Shadows hides the base member here as in the parent table. InitRow in this table
            ''' also writes the key through PrimaryKeyColumn, not this field.
            ''' </summary>
            Public ReadOnly Shadows PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning BV_CMERKIDBER row. The parent's CMERKIDBER_Row
            ''' finds child rows only through this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' VALUE and VALUEDB are the two columns that the parent row's CMERK and CMERK_DESC
            ''' properties touch. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only
            ''' through this row class and the view.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' This constructor is used by Clone and has no parent table.
            ''' </summary>
            Protected Sub New()
                ' CMERKIDBER is the name that the parent's relation, the parent row's lookup and
                ' the view's _tables lookup all rely on.
                MyBase.New("CMERKIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' PKEY is the key column. Rows created by the parent's lookup carry a GUID in it
                ' instead of the RowIdentifier.
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX")

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns runs after every column field is assigned, then InitClass, in the
                ' same order as the parent table.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Only columns are set up here. The relation to the parent's PKEY is added by the
            ''' parent's constructor after this one returns.
            ''' </summary>
            Public Sub New(ParentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
                ' The parent passed here is the BV_CMERKIDBER table whose CreateChildTables calls
                ' this constructor.
                MyBase.New("CMERKIDBER", ParentTable)
                ' Column setup repeats the parameterless constructor, so a cloned table has the
                ' same layout as one built with a parent.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX")

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, which passes no parent table to
            ''' the base.
            ''' </summary>
            Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
                Return InitClone(New CMERKIDBERTable)
            End Function

            Protected Sub AddColumns()
                ' There are eight columns, in this order: PKEY, REFPKEY, IDX, then the five VALUE
                ' columns. This table sets no ColFunction tags.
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
            ''' New rows are keyed by RowIdentifier. CMERKIDBER_Row overwrites this with a GUID for
            ''' rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' CMERKIDBER_Row calls AddRow after it sets PKEY and REFPKEY on the row returned
                ' here.
                Return InitRow(New CMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This names the type that NewRow builds.
                    Return GetType(CMERKIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PrimaryData
                End Get
            End Property

            ''' <summary>
            ''' This gives typed access to one CMERKIDBER row. Each property casts _container to
            ''' CMERKIDBERTable to reach its column field.
            ''' </summary>
            Public Class CMERKIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(Table As CMERKIDBERTable)
                    MyBase.New(Table)
                End Sub

#Region "CMERKIDBER Properties"
                ''' <summary>
                ''' For rows made by the parent's lookup this holds a 32-digit GUID. Otherwise it
                ''' holds the RowIdentifier that InitRow wrote.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's lookup sets this to the parent row's PKEY. Changing it takes the
                ''' row out of that lookup's matches, and the next read would create a new child
                ''' row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, CMERKIDBERTable).IDXColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' The parent's CMERK setter writes this together with VALUEDB, and CMERK_DESC
                ''' reads it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's CMERK getter returns this value, and its setter compares against it
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, CMERKIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region

            End Class

        End Class

        ''' <summary>
        ''' This table has the same layout as CMERKIDBERTable and is linked to the same parent in
        ''' the same way through REFPKEY.
        ''' </summary>
        Public Class CMERKDTIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column set is the same as CMERKIDBERTable's, and the parent's relation and
            ''' lookup code treat both tables the same way.
            ''' </summary>
            Public ReadOnly Shadows PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' CMERKDTIDBER_Row and the BV_CMERKIDBER_CMERKDTIDBER relation both match this column
            ''' against the parent's PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' VALUE and VALUEDB back the parent's CMERKDT_DESC and CMERKDT properties.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' This constructor is used by Clone and has no parent table.
            ''' </summary>
            Protected Sub New()
                ' CMERKDTIDBER is the key that the view and the parent row use to find this table.
                MyBase.New("CMERKDTIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX")

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                ' AddColumns follows the field assignments and InitClass comes last, as in the
                ' other two tables.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The relation to the parent's PKEY is added by the parent's constructor, not here.
            ''' </summary>
            Public Sub New(ParentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
                ' The parent's CreateChildTables calls this with the parent table as argument.
                MyBase.New("CMERKDTIDBER", ParentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ModelColumn(Of Integer)("IDX")

                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone uses the parameterless constructor, so the copy starts with no parent table
            ''' passed to its base.
            ''' </summary>
            Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
                Return InitClone(New CMERKDTIDBERTable)
            End Function

            ''' <summary>
            ''' These are the same eight columns in the same order as CMERKIDBERTable, with no
            ''' ColFunction tags.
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
            ''' New rows are keyed by RowIdentifier. CMERKDTIDBER_Row overwrites this with a GUID
            ''' for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The parent's CMERKDTIDBER_Row calls this, sets PKEY and REFPKEY on the result,
                ' then places it with AddRow.
                Return InitRow(New CMERKDTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This names the type that NewRow builds.
                    Return GetType(CMERKDTIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.PrimaryData
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row for CMERKDTIDBER. Its properties cast _container to
            ''' CMERKDTIDBERTable.
            ''' </summary>
            Public Class CMERKDTIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(Table As CMERKDTIDBERTable)
                    MyBase.New(Table)
                End Sub

#Region "CMERKDTIDBER Properties"
                ''' <summary>
                ''' For rows the parent's lookup creates, this holds a 32-digit GUID.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' This must equal the parent row's PKEY for CMERKDTIDBER_Row to find this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](CType(_container, CMERKDTIDBERTable).IDXColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' The parent's CMERKDT setter overwrites this with the raw value each time it
                ''' changes VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's CMERKDT setter compares this with the incoming value before any
                ''' write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, CMERKDTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](CType(_container, CMERKDTIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

#End Region


            End Class

        End Class

    End Class

End Namespace
