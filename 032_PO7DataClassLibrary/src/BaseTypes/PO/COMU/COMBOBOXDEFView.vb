' Builds a data view over the COMBOBOXDEF table that also exposes chosen columns of the
' COMBOVARFIELD and COMUST04 tables, together with the table and row types underneath it. The
' table declares key, index and string value columns, and tags VALUE1 to VALUE23 with a
' ColFunction extended property. When it is built under a COMUST04 table, it also creates three
' child tables and links them through row-identifier relations. The view maps all these columns
' into prefixed view columns in CreateColumns and wraps each inner row in a row view with typed
' properties. The table's CreateView picks the view constructor from the runtime type of the
' parent row.
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic
Imports System.ComponentModel

Namespace BaseTypes.PO.COMU

    Partial Public Class COMBOBOXDEFView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Creates a new view by using the given table data.
        ''' </summary>
        ''' <param name="mt">The model table.</param>
        Public Sub New(mt As COMBOBOXDEFTable)
            ' Every constructor passes "COMBOBOXDEF" as the view name. CreateColumns later uses
            ' the same string as the key for this view's own table in _tables, so the two literals
            ' have to stay in step.
            MyBase.New("COMBOBOXDEF", mt)
        End Sub

        ''' <summary>
        ''' Creates a new view by using the given row data.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation.</param>
        Public Sub New(parentRow As COMUST04View.COMUST04RowView, relation As ModelRelation)
            ' This overload is chosen by COMBOBOXDEFTable.CreateView when the parent is a COMUST04
            ' row view. The overload below takes the raw COMUST04 row instead, so both parent
            ' forms lead to the same kind of view.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new view by using the given row data.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation.</param>
        Public Sub New(parentRow As COMUST04View.COMUST04Table.COMUST04Row, relation As ModelRelation)
            ' This overload takes the raw COMUST04 table row rather than its row view. CreateView
            ' reaches it only after the row-view check has failed.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new view by using the given row data.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation.</param>
        Public Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
            ' Here a row view of this same type is the parent, so a COMBOBOXDEF view can be nested
            ' under a COMBOBOXDEF row through the given relation.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a new view by using the given row data.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The relation.</param>
        Public Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            ' The raw-row form of the self-parented case. It is the last typed branch in
            ' CreateView before that method falls back to the base implementation.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fills the view's column list from three tables looked up by name. Each view column wraps
        ''' a source-table column, and the view name is the table name plus an underscore plus the
        ''' source column name. The order of the Columns.Add calls sets the order of the view's
        ''' columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The cast throws InvalidCastException if the entry stored under "COMBOBOXDEF" is not
            ' a COMBOBOXDEFTable. A missing key fails in the dictionary lookup itself, before the
            ' cast runs.
            Dim tt As COMBOBOXDEFTable = CType(Me._tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
            ' The COMBOVARFIELD table is reached as a type nested in COMUST04View. Its name must
            ' be present in _tables, because five view columns below are built on its columns.
            Dim tt21 As COMUST04View.COMBOVARFIELDTable = CType(Me._tables.Value("COMBOVARFIELD"), COMUST04View.COMBOVARFIELDTable)
            ' COMUST04 is the table that the parent-row constructors and CreateView treat as this
            ' view's parent. Only three of its columns are mapped into the view.
            Dim tt26 As COMUST04View.COMUST04Table = CType(Me._tables.Value("COMUST04"), COMUST04View.COMUST04Table)
            ' Both type arguments are String, so the value passes through as text. For example,
            ' the view column "COMBOBOXDEF_VALUE" wraps tt.VALUEColumn, whose own name is "VALUE".
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", tt.VALUEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEColumn)
            ' From here the value columns follow an ordinal sort of their names, not a numeric
            ' one. VALUE1 is followed by VALUE10 through VALUE19 because the character '0' sorts
            ' before the end of the shorter name "VALUE2".
            _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", tt.VALUE1Column)
            Columns.Add(_COMBOBOXDEF_VALUE1Column)
            ' In the table's AddColumns, VALUE10 is added after VALUE9. In the view it is added
            ' right after VALUE1, so a column's position in the table and its position in the view
            ' are not the same.
            _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", tt.VALUE10Column)
            Columns.Add(_COMBOBOXDEF_VALUE10Column)
            _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", tt.VALUE11Column)
            Columns.Add(_COMBOBOXDEF_VALUE11Column)
            _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", tt.VALUE12Column)
            Columns.Add(_COMBOBOXDEF_VALUE12Column)
            _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", tt.VALUE13Column)
            Columns.Add(_COMBOBOXDEF_VALUE13Column)
            _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", tt.VALUE14Column)
            Columns.Add(_COMBOBOXDEF_VALUE14Column)
            _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", tt.VALUE15Column)
            Columns.Add(_COMBOBOXDEF_VALUE15Column)
            _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", tt.VALUE16Column)
            Columns.Add(_COMBOBOXDEF_VALUE16Column)
            _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", tt.VALUE17Column)
            Columns.Add(_COMBOBOXDEF_VALUE17Column)
            _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", tt.VALUE18Column)
            Columns.Add(_COMBOBOXDEF_VALUE18Column)
            _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", tt.VALUE19Column)
            Columns.Add(_COMBOBOXDEF_VALUE19Column)
            ' VALUE2 appears only after VALUE19 because, at the sixth character, '1' sorts before
            ' '2'. Any code that reads view columns by position must follow this order, not the
            ' numeric suffix.
            _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", tt.VALUE2Column)
            Columns.Add(_COMBOBOXDEF_VALUE2Column)
            ' VALUE20 to VALUE23 sit between VALUE2 and VALUE3 for the same reason: the names
            ' compare character by character.
            _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", tt.VALUE20Column)
            Columns.Add(_COMBOBOXDEF_VALUE20Column)
            _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", tt.VALUE21Column)
            Columns.Add(_COMBOBOXDEF_VALUE21Column)
            _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", tt.VALUE22Column)
            Columns.Add(_COMBOBOXDEF_VALUE22Column)
            _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", tt.VALUE23Column)
            Columns.Add(_COMBOBOXDEF_VALUE23Column)
            ' VALUE3 to VALUE9 each appear once all the two-digit names with a lower first digit
            ' have been added.
            _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", tt.VALUE3Column)
            Columns.Add(_COMBOBOXDEF_VALUE3Column)
            _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", tt.VALUE4Column)
            Columns.Add(_COMBOBOXDEF_VALUE4Column)
            _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", tt.VALUE5Column)
            Columns.Add(_COMBOBOXDEF_VALUE5Column)
            _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", tt.VALUE6Column)
            Columns.Add(_COMBOBOXDEF_VALUE6Column)
            _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", tt.VALUE7Column)
            Columns.Add(_COMBOBOXDEF_VALUE7Column)
            _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", tt.VALUE8Column)
            Columns.Add(_COMBOBOXDEF_VALUE8Column)
            _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", tt.VALUE9Column)
            Columns.Add(_COMBOBOXDEF_VALUE9Column)
            ' VALUEDB comes after VALUE9 because, in ordinal order, a letter sorts after the digit
            ' '9'. VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE then follow in alphabetical order.
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", tt.VALUEDBColumn)
            Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", tt.VALUEFICColumn)
            Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", tt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", tt.VALUEQMODEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            ' COMBOVARFIELD has columns named VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
            ' VALUEQMODE, the same as COMBOBOXDEF. The table prefix keeps the two sets of view
            ' names from clashing in one column list.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", tt21.VALUEColumn)
            Columns.Add(_COMBOVARFIELD_VALUEColumn)
            ' Wraps the DB column of the related table. The row view shows this column under the
            ' plain label "COMBOVARFIELD", not under its full name.
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", tt21.VALUEDBColumn)
            Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", tt21.VALUEFICColumn)
            Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", tt21.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", tt21.VALUEQMODEColumn)
            Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            ' The three COMUST04 columns come from tt26. This is the only table here that does not
            ' use the VALUE naming pattern.
            _COMUST04_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMUST04_COMBOBOXVALUE", tt26.COMBOBOXVALUEColumn)
            Columns.Add(_COMUST04_COMBOBOXVALUEColumn)
            _COMUST04_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMUST04_COMBOCOMMENT", tt26.COMBOCOMMENTColumn)
            Columns.Add(_COMUST04_COMBOCOMMENTColumn)
            ' The only column in the view that is not a string. Both type arguments are Date, and
            ' the matching row-view property casts it to ModelColumn(Of Date) instead of
            ' ModelColumn(Of String).
            _COMUST04_COMBODATEColumn = New ModelColumn(Of Date, Date)("COMUST04_COMBODATE", tt26.COMBODATEColumn)
            Columns.Add(_COMUST04_COMBODATEColumn)
        End Sub

        ''' <summary>
        ''' Each public column accessor just returns the protected field that CreateColumns assigns.
        ''' Until CreateColumns has run, the field keeps its default of Nothing, and so does the
        ''' property.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The backing field is Protected rather than Private, so a derived view that overrides
        ''' CreateColumns can assign its own column here.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE1, which AddColumns tags with the ColFunction value "NULLALLOWED".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE1Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE10, which AddColumns tags with the ColFunction value "PROTECT".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE10Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE11, which AddColumns tags with the ColFunction value "ATRTYPE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE11Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE12, which AddColumns tags with the ColFunction value "UNITID".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE12Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE13, which AddColumns tags with "UNITDECIMAL". Like every VALUE column here,
        ''' it is typed as String whatever the tag suggests.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE13Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE14, tagged "UNITMIN". VALUE15 holds the matching "UNITMAX" tag.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE14Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE15Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE16, tagged "USEUNITMIN". VALUE17 carries the matching "USEUNITMAX" tag.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE16Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE17Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE18, which AddColumns tags with "CURRENCYID".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE18Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE19, which AddColumns tags with "ISATTRIBUTE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE19Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE2, which AddColumns tags with "INSTEADOFNULL".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE2Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE20, tagged "COLORGRADIENT". VALUE22 carries the related "WITHCOLORSCALE" tag.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE20Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE21, which AddColumns tags with "UNITIDVALUE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE21Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE22Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE23, the last tagged column. Its ColFunction value is "ONLYONCE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE23Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE3, which AddColumns tags with "GALBETO".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE3Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE4, which AddColumns tags with "SQMODE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE4Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE5, which AddColumns tags with "LKEY".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE5Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE6 and VALUE7's neighbour tag pair: VALUE6 is tagged "VFCNTX" and VALUE7 is
        ''' tagged "VFMODE" in AddColumns.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE6Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE7Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps VALUE8, tagged "WITHDATE". VALUE9 carries "WITHREFERENCE".
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE8Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE9Column
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Of the untagged table columns, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
        ''' VALUEDB are mapped into the view. PKEY, REFPKEY and IDX are never given a view column.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This column and the VALUEQMODE one below mirror the same two COMBOVARFIELD columns. Each
        ''' pair sits side by side in the view, one with each table prefix.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property

        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The first of the columns whose source is another table. AddLoadedHandler registers this
        ''' view with that table, so its load events reach the view as well.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property

        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property

        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The last of the five COMBOVARFIELD columns. Each one is a String-to-String mapping, just
        ''' like the COMBOBOXDEF value columns.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property

        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The first of the three COMUST04 columns. Their source table is the one the parent-row
        ''' constructors take their rows from.
        ''' </summary>
        Public ReadOnly Property COMUST04_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMUST04_COMBOBOXVALUEColumn
            End Get
        End Property

        Protected _COMUST04_COMBOBOXVALUEColumn As ModelColumn(Of String, String)

        Public ReadOnly Property COMUST04_COMBOCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _COMUST04_COMBOCOMMENTColumn
            End Get
        End Property

        Protected _COMUST04_COMBOCOMMENTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The accessor's return type is ModelColumn(Of Date, Date), not the String form. Code that
        ''' iterates the accessors by type has to allow for this one case.
        ''' </summary>
        Public ReadOnly Property COMUST04_COMBODATEColumn() As ModelColumn(Of Date, Date)
            Get
                Return _COMUST04_COMBODATEColumn
            End Get
        End Property

        Protected _COMUST04_COMBODATEColumn As ModelColumn(Of Date, Date)

        ''' <summary>
        ''' Hooks load notifications for the two extra source tables after the base registration.
        ''' Without this, loading COMBOVARFIELD or COMUST04 would not reach this view through this
        ''' method.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ' Tables.Value is looked up by the same names that CreateColumns used. If a table name
            ' changes, both places must change together.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOVARFIELD"))
            ' The registration order follows the order in which the tables are mapped in
            ' CreateColumns. Only these two names are registered here.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMUST04"))
        End Sub

        '''<summary>
        '''Creates a new row based on the given model object.
        '''</summary>
        '''<param name="innerRow">The model object.</param>
        '''<returns>The view of the given row.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException if innerRow is not a COMBOBOXDEFRow. Every row
            ' view this view creates therefore wraps a row of its own table.
            Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type, not the table-row type. The nested table's RowType returns
        ''' COMBOBOXDEFRow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the real column objects and creates rows. The view above only wraps these columns.
        ''' The table also decides which view class to build for a given parent.
        ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column marked as the primary key. InitRow fills the table's primary-key
            ''' column from the row identifier, so a new row never starts with an empty key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is declared but gets no ColFunction tag. The view does not map it either, so
            ''' it can be reached only through the table row's property.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' The only Integer column in the table. The row reads and writes it with Get(Of
            ''' Integer) and Set(Of Integer).
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' In VB, instance field initializers run after MyBase.New and before the rest of the
            ''' constructor body. So every ReadOnly column is already set when AddColumns runs.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3")
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4")
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5")
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6")
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7")
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8")
            Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9")
            Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10")
            Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11")
            Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12")
            Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13")
            Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14")
            Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15")
            Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16")
            Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17")
            Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18")
            Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19")
            Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20")
            Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21")
            Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22")
            Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23")

            ''' <summary>
            ''' The parameterless constructor skips CreateChildTables and every CreateRelation call.
            ''' A table built this way, as in Clone, has its columns but gets nothing else from this
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF")
                ' Columns must exist before InitClass runs. The public constructor follows the
                ' same order.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor used when the table belongs to a COMUST04 table. It sets up columns
            ''' first, then child tables, then relations, then InitClass, and each step depends on
            ''' the one before it.
            ''' </summary>
            Public Sub New(parentTable As COMUST04View.COMUST04Table)
                MyBase.New("COMBOBOXDEF", parentTable)
                AddColumns()
                ' Child tables have to exist before the relations below, because each relation
                ' looks up a child column by table name. If this call ran later, those Column
                ' lookups would find no table.
                CreateChildTables()
                ' Links this table's ¤RowIdentifier to the child table's ¤ParentRowIdentifier.
                ' Child rows are therefore found by the parent's GUID identifier, not by PKEY.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                ' Same row-identifier link, for the second child table. The value stored under the
                ' relation's "Key" extended property is a fixed literal.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
                ' The third and last relation, matching the third child table made in
                ' CreateChildTables. It too stores a fixed literal as its "Key" extended property.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
                ' InitClass runs only after every relation has been created, so anything it sets
                ' up already sees the full set of child links.
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a table built by the parameterless constructor. Any child tables
            ''' or relations on the clone come from InitClone, not from the constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: keys, index, the untagged value columns, VALUE1
            ''' to VALUE23 in numeric order, and then the GUID row identifier.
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
                ' Each tag is set right after its column is added. The tag is stored only as
                ' column metadata, and nothing in this class reads it back.
                VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column)
                VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column)
                VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column)
                VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column)
                VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
                Columns.Add(VALUE16Column)
                VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
                Columns.Add(VALUE17Column)
                VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
                Columns.Add(VALUE18Column)
                VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
                Columns.Add(VALUE19Column)
                VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                Columns.Add(VALUE20Column)
                VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Columns.Add(VALUE21Column)
                VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Columns.Add(VALUE22Column)
                VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                Columns.Add(VALUE23Column)
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
                ' The ¤RowIdentifier column is added last, so it follows every data column. All
                ' three relations in the public constructor use it as their parent side.
                Columns.Add(New GuidColumn("¤RowIdentifier"))
                ' Finds the column again by table name and column name rather than keeping a
                ' reference to the new GuidColumn. The "COMBOBOXDEF" literal must therefore match
                ' the name given to MyBase.New.
                Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            End Sub

            ''' <summary>
            ''' Overridable, but the public constructor then looks up child columns under the names
            ''' COMBOBOXDEF_VALUEST00, 01 and 02. An override must still create tables reachable
            ''' under those names, or the relations fail.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives this table as its constructor argument. The local
                ' variables are not used afterwards, so the constructor call is the only effect
                ' here.
                Dim c As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim c2 As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim c3 As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow and checks each type in
            ''' turn. Any parent type not listed falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view is built straight from this table, and
                ' parentRelation is ignored.
                If parentRow Is Nothing Then
                    ' The single-argument view constructor takes no relation, so the view is not
                    ' filtered by any parent row.
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04RowView Then
                    ' A COMUST04 row view is checked before the raw COMUST04 row. The two types
                    ' get separate overloads, and the cast matches the branch that was taken.
                    Return New COMBOBOXDEFView(CType(parentRow, COMUST04View.COMUST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04View.COMUST04Table.COMUST04Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMUST04View.COMUST04Table.COMUST04Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                    ' A COMBOBOXDEF row view as parent gives a view of this same table under
                    ' another COMBOBOXDEF row, through parentRelation.
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Any other parent type, such as a row from an unrelated table, is handed to
                    ' the base CreateView unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Copies the row identifier into the primary-key column before the row is returned.
            ''' For example, a new row whose RowIdentifier is some GUID string ends up with that
            ''' same string in its primary-key column.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Every row created through this method passes through InitRow, so its key is set
                ' before any caller sees it.
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            ''' <summary>
            ''' Reports the table-row type, while the view's RowType reports COMBOBOXDEFRowView
            ''' instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as the VarTypes kind from the PatConstants enumTableKind
            ''' enumeration.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.VarTypes
                End Get
            End Property

            '''<summary>
            '''Represents a row object of the table.
            '''</summary>
            Public Class COMBOBOXDEFRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Keeps the owning table through the base constructor. Every property below reads
                ''' it back from _container.
                ''' </summary>
                Public Sub New(table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each typed property casts _container to COMBOBOXDEFTable to reach its column.
                ''' The cast throws InvalidCastException if the row belongs to a table of another
                ''' type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writes go through Set(Of String) on the table's own column object, not
                        ' through a view column. This is a raw-row write, separate from the row
                        ' view's Set.
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer. The type argument must match the column's
                ''' declared type, or the property would be asking for a different type than the
                ''' column holds.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four untagged value columns after it follow the same Get/Set
                ''' pattern as PKEY. None of them carries a ColFunction tag.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE23 are plain String properties. Whatever their ColFunction tag
                ''' says, this class does no conversion or checking on them.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                    End Set
                End Property

                Public Property VALUE8() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                    End Set
                End Property

                Public Property VALUE9() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                    End Set
                End Property

                Public Property VALUE10() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                    End Set
                End Property

                Public Property VALUE11() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                    End Set
                End Property

                Public Property VALUE12() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                    End Set
                End Property

                Public Property VALUE13() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                    End Set
                End Property

                Public Property VALUE14() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                    End Set
                End Property

                Public Property VALUE15() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                    End Set
                End Property

                Public Property VALUE16() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                    End Set
                End Property

                Public Property VALUE17() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                    End Set
                End Property

                Public Property VALUE18() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                    End Set
                End Property

                Public Property VALUE19() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                    End Set
                End Property

                Public Property VALUE20() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                    End Set
                End Property

                Public Property VALUE21() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                    End Set
                End Property

                Public Property VALUE22() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                    End Set
                End Property

                Public Property VALUE23() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class COMBOBOXDEFRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute from System.ComponentModel sets the label that
            ''' data-binding tools show for this property. Here the label is "COMBOBOXDEF_DESC"
            ''' rather than the property's own name.
            ''' </summary>
            <DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE() As String
                Get
                    ' The outer cast fails if _container is not a COMBOBOXDEFView. The inner cast
                    ' presents the view's two-parameter column in the single-parameter form that
                    ' Get accepts.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' The setter uses the same double cast, so reading and writing always go
                    ' through the one view column that CreateColumns assigned.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' For the COMBOBOXDEF value columns, the label is the source column name without the
            ''' table prefix, for example "VALUE1".
            ''' </summary>
            <DisplayName("VALUE1")>
            Public Property COMBOBOXDEF_VALUE1() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE10")>
            Public Property COMBOBOXDEF_VALUE10() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE11")>
            Public Property COMBOBOXDEF_VALUE11() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE12")>
            Public Property COMBOBOXDEF_VALUE12() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE13")>
            Public Property COMBOBOXDEF_VALUE13() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE14")>
            Public Property COMBOBOXDEF_VALUE14() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE15")>
            Public Property COMBOBOXDEF_VALUE15() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE16")>
            Public Property COMBOBOXDEF_VALUE16() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE17")>
            Public Property COMBOBOXDEF_VALUE17() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE18")>
            Public Property COMBOBOXDEF_VALUE18() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE19")>
            Public Property COMBOBOXDEF_VALUE19() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE2")>
            Public Property COMBOBOXDEF_VALUE2() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE20")>
            Public Property COMBOBOXDEF_VALUE20() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE21")>
            Public Property COMBOBOXDEF_VALUE21() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE22")>
            Public Property COMBOBOXDEF_VALUE22() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE23")>
            Public Property COMBOBOXDEF_VALUE23() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE3")>
            Public Property COMBOBOXDEF_VALUE3() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE4")>
            Public Property COMBOBOXDEF_VALUE4() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE5")>
            Public Property COMBOBOXDEF_VALUE5() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE6")>
            Public Property COMBOBOXDEF_VALUE6() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE7")>
            Public Property COMBOBOXDEF_VALUE7() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE8")>
            Public Property COMBOBOXDEF_VALUE8() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUE9")>
            Public Property COMBOBOXDEF_VALUE9() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB property is labelled with the bare table name "COMBOBOXDEF". Renaming
            ''' the label changes what bound grids show in their headers.
            ''' </summary>
            <DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "COMBOVARFIELD_DESC", in the same way as COMBOBOXDEF_VALUE. The column
            ''' behind it belongs to the COMBOVARFIELD table mapped in CreateColumns.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare name "COMBOVARFIELD", which matches the labelling used for
            ''' COMBOBOXDEF_VALUEDB.
            ''' </summary>
            <DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining COMBOVARFIELD properties keep their full prefixed names as labels,
            ''' unlike the COMBOBOXDEF ones, which drop the prefix.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The three COMUST04 properties read and write through view columns built on the
            ''' COMUST04 table's columns, and they are labelled with their full names.
            ''' </summary>
            <DisplayName("COMUST04_COMBOBOXVALUE")>
            Public Property COMUST04_COMBOBOXVALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBOBOXVALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBOBOXVALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("COMUST04_COMBOCOMMENT")>
            Public Property COMUST04_COMBOCOMMENT() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBOCOMMENTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBOCOMMENTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("COMUST04_COMBODATE")>
            Public Property COMUST04_COMBODATE() As Date
                Get
                    ' The only property that casts to ModelColumn(Of Date). Its getter returns a
                    ' Date value, where every other row-view property returns a String.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBODATEColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' Writes a Date through the same view column that the getter reads, so the
                    ' value types on the two sides line up.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMUST04_COMBODATEColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

        End Class
    End Class

End Namespace
