Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.PO.XDOC
    Partial Public Class COMBOBOXDEFView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' View over COMBOBOXDEF rows that also carries XDOCST04's selected value, date and comment
        ''' and the COMBOVARFIELD settings as extra columns. Every constructor fixes the view name
        ''' to COMBOBOXDEF. The four parent-row forms match the branches in
        ''' COMBOBOXDEFTable.CreateView, so adding a parent type means adding a constructor here and
        ''' a branch there.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            ' Builds the view over a whole COMBOBOXDEF table with no parent row. CreateView
            ' returns this form whenever its parentRow is Nothing, and then it never looks at the
            ' relation argument. Every constructor passes the literal COMBOBOXDEF as the view
            ' name, which is the same string the table gives its own base constructor.
            MyBase.New("COMBOBOXDEF", mt)
        End Sub
        ''' <summary>
        ''' CreateView picks this form when the parent is an XDOCST04RowView. Neither argument is
        ''' checked or inspected here: the row view and the relation go to the base constructor
        ''' unchanged, so a Nothing relation reaches the base as it is.
        ''' </summary>
        Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart of the previous constructor. CreateView reaches it for a plain
        ''' XDOCST04Row only after the XDOCST04RowView test has failed.
        ''' </summary>
        Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04Table.XDOCST04Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets a COMBOBOXDEF row, given as its row view, act as parent of another COMBOBOXDEF
        ''' view. CreateColumns does not depend on which constructor ran, so a view built this way
        ''' gets the same column set as one built from an XDOCST04 parent or from the bare table.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart for a COMBOBOXDEF parent. CreateView reaches it only after the
        ''' COMBOBOXDEFRowView test has failed.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Builds 36 view columns: three from XDOCST04, 28 from COMBOBOXDEF and five from
        ''' COMBOVARFIELD. COMBOBOXDEF's PKEY, REFPKEY, IDX and ¤RowIdentifier get no view column,
        ''' so code that holds only a COMBOBOXDEFRowView cannot reach them through its typed
        ''' properties.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The three source tables are fetched by name from _tables. CType throws
            ' InvalidCastException if an entry holds another table type. XDOCST04 and
            ' COMBOVARFIELD are the same names that AddLoadedHandler registers, so renaming either
            ' table means changing both places.
            Dim xdocTable As XDOCST04View.XDOCST04Table = CType(_tables.Value("XDOCST04"), XDOCST04View.XDOCST04Table)
            ' COMBOBOXDEF is the one name read here that AddLoadedHandler does not pass to its
            ' two-argument overload. The base call in AddLoadedHandler covers only the loadable it
            ' is given.
            Dim defTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            ' The COMBOVARFIELD table type is nested in XDOCST04View. The five column fields used
            ' at the end of this method must exist there under exactly these names, or this method
            ' stops compiling.
            Dim varFieldTable As XDOCST04View.COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), XDOCST04View.COMBOVARFIELDTable)

            ' View columns carry their source table name as a prefix. COMBOBOXDEF and
            ' COMBOVARFIELD both have VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB,
            ' and the prefix keeps pairs such as COMBOBOXDEF_VALUE and COMBOVARFIELD_VALUE apart
            ' within one view.
            _XDOCST04_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("XDOCST04_COMBOBOXVALUE", _
                                                                                xdocTable.COMBOBOXVALUEColumn, Nothing, Nothing)
            ' The XDOCST04 columns are added first, so they come before every COMBOBOXDEF and
            ' COMBOVARFIELD column in Columns. Anything that walks the view columns by position
            ' depends on this order.
            Columns.Add(_XDOCST04_COMBOBOXVALUEColumn)
            ' The last argument is DateTime.MinValue here, where the string columns pass Nothing.
            ' For a Date the two are the same value, since Nothing converted to Date is
            ' DateTime.MinValue.
            _XDOCST04_COMBODATEColumn = New ModelColumn(Of Date, Date) _
                                                       ("XDOCST04_COMBODATE", _
                                                        xdocTable.COMBODATEColumn, _
                                                        Nothing, _
                                                        DateTime.MinValue)
            ' This is the only view column typed Date. Every other one is ModelColumn(Of String,
            ' String), and this is the only one whose fourth argument is not the literal Nothing.
            Columns.Add(_XDOCST04_COMBODATEColumn)
            ' The comment column is added after the date, so the three XDOCST04 columns run in the
            ' order value, date, comment.
            _XDOCST04_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("XDOCST04_COMBOCOMMENT", _
                                                                                xdocTable.COMBOCOMMENTColumn, Nothing, Nothing)
            ' This closes the XDOCST04 part. No other column from that table, including its keys,
            ' is brought into this view.
            Columns.Add(_XDOCST04_COMBOCOMMENTColumn)

            ' CreateColumns is where these fields get assigned, and the properties below return
            ' whatever the fields hold, so the fields stay Nothing until it has run. Each
            ' COMBOBOXDEF view column wraps the field of defTable with the same suffix, in the
            ' same order as the table's AddColumns.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", _
                                                                                defTable.VALUEColumn, Nothing, Nothing)
            ' Wraps the COMBOBOXDEF VALUE column. COMBOBOXDEFRowView exposes it as
            ' COMBOBOXDEF_VALUE under the display name COMBOBOXDEF_DESC. Its COMBOVARFIELD twin is
            ' added near the end of this method.
            Columns.Add(_COMBOBOXDEF_VALUEColumn)
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", _
                                                                                defTable.VALUEFICColumn, Nothing, Nothing)
            ' The view column name here is a plain string, separate from the field name, and the
            ' two are kept equal only by hand. The row view shows this column under the bare
            ' display name VALUEFIC.
            Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", _
                                                                                defTable.VALUEQMODEColumn, Nothing, Nothing)
            ' Wraps defTable.VALUEQMODEColumn. COMBOBOXDEFRowView.COMBOBOXDEF_VALUEQMODE reads and
            ' writes through it and shows the display name VALUEQMODE.
            Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                                                                                "COMBOBOXDEF_VALUEINFOCONDPARAM", _
                                                                                defTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            ' The source is defTable.VALUEINFOCONDPARAMColumn. Only the length of the name moved
            ' this string onto its own line, and it still follows the COMBOBOXDEF_ plus column
            ' name rule.
            Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", _
                                                                                defTable.VALUEDBColumn, Nothing, Nothing)
            ' VALUEDB is the last of the five named COMBOBOXDEF value columns. Its row view
            ' property is displayed as COMBOBOXDEF, the same string as the view name.
            Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            ' VALUE1 to VALUE23 follow in numeric order. VALUE1 wraps the table column tagged
            ' NULLALLOWED. The tag stays on defTable.VALUE1Column and is not copied to this view
            ' column, because CreateColumns sets no extended properties at all.
            _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", _
                                                                                defTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE1Column)
            ' VALUE2 wraps the table column that AddColumns tags INSTEADOFNULL.
            _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", _
                                                                                defTable.VALUE2Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE2Column)
            ' VALUE3 wraps the column tagged GALBETO.
            _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", _
                                                                                defTable.VALUE3Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE3Column)
            ' VALUE4 wraps the column tagged SQMODE. That column is different from the named
            ' VALUEQMODE column added above.
            _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", _
                                                                                defTable.VALUE4Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE4Column)
            ' VALUE5 wraps the column tagged LKEY.
            _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", _
                                                                                defTable.VALUE5Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE5Column)
            ' VALUE6 wraps the column tagged VFCNTX.
            _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", _
                                                                                defTable.VALUE6Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE6Column)
            ' VALUE7 wraps the column tagged VFMODE.
            _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", _
                                                                                defTable.VALUE7Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE7Column)
            ' VALUE8 wraps the column tagged WITHDATE. Like every COMBOBOXDEF column except IDX,
            ' it is a String column, unlike the Date-typed XDOCST04_COMBODATE above.
            _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", _
                                                                                defTable.VALUE8Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE8Column)
            ' VALUE9 wraps the column tagged WITHREFERENCE.
            _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", _
                                                                                defTable.VALUE9Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE9Column)
            ' VALUE10 wraps the column tagged PROTECT.
            _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", _
                                                                                defTable.VALUE10Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE10Column)
            ' VALUE11 wraps the column tagged ATRTYPE.
            _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", _
                                                                                defTable.VALUE11Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE11Column)
            ' VALUE12 wraps the column tagged UNITID. Do not mix it up with VALUE21, whose tag is
            ' UNITIDVALUE.
            _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", _
                                                                                defTable.VALUE12Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE12Column)
            ' VALUE13 wraps the column tagged UNITDECIMAL. It holds a String, not a number, at
            ' this layer.
            _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", _
                                                                                defTable.VALUE13Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE13Column)
            ' VALUE14 wraps the column tagged UNITMIN.
            _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", _
                                                                                defTable.VALUE14Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE14Column)
            ' VALUE15 wraps the column tagged UNITMAX.
            _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", _
                                                                                defTable.VALUE15Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE15Column)
            ' VALUE16 wraps the column tagged USEUNITMIN, which is a separate column from the
            ' UNITMIN one at VALUE14.
            _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", _
                                                                                defTable.VALUE16Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE16Column)
            ' VALUE17 wraps the column tagged USEUNITMAX, which is separate from UNITMAX at
            ' VALUE15.
            _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", _
                                                                                defTable.VALUE17Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE17Column)
            ' VALUE18 wraps the column tagged CURRENCYID.
            _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", _
                                                                                defTable.VALUE18Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE18Column)
            ' VALUE19 wraps the column tagged ISATTRIBUTE.
            _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", _
                                                                                defTable.VALUE19Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE19Column)
            ' VALUE20 wraps the column tagged COLORGRADIENT.
            _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", _
                                                                                defTable.VALUE20Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE20Column)
            ' VALUE21 wraps the column tagged UNITIDVALUE.
            _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", _
                                                                                defTable.VALUE21Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE21Column)
            ' VALUE22 wraps the column tagged WITHCOLORSCALE.
            _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", _
                                                                                defTable.VALUE22Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE22Column)
            ' VALUE23 wraps the column tagged ONLYONCE, the highest numbered value column the
            ' table declares.
            _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", _
                                                                                defTable.VALUE23Column, Nothing, Nothing)
            ' This ends the 28 COMBOBOXDEF view columns. A new VALUEn column needs a line pair
            ' here as well as its field and property further down.
            Columns.Add(_COMBOBOXDEF_VALUE23Column)

            ' COMBOVARFIELD contributes only these five columns. Its table type is declared in
            ' XDOCST04View, not in this view.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", _
                                                                                varFieldTable.VALUEColumn, Nothing, Nothing)
            ' COMBOVARFIELD_VALUE is shown in the row view as COMBOVARFIELD_DESC, which mirrors
            ' the COMBOBOXDEF_VALUE and COMBOBOXDEF_DESC pair.
            Columns.Add(_COMBOVARFIELD_VALUEColumn)
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", _
                                                                                varFieldTable.VALUEFICColumn, Nothing, Nothing)
            ' This has the same source column name, VALUEFIC, as COMBOBOXDEF_VALUEFIC above. The
            ' two view columns wrap fields of different table objects, varFieldTable and defTable.
            Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", _
                                                                                varFieldTable.VALUEQMODEColumn, Nothing, Nothing)
            ' Wraps varFieldTable.VALUEQMODEColumn. The row view shows it as
            ' COMBOVARFIELD_VALUEQMODE.
            Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                                                                                "COMBOVARFIELD_VALUEINFOCONDPARAM", _
                                                                                varFieldTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            ' Wraps varFieldTable.VALUEINFOCONDPARAMColumn. It is the longest name in the view,
            ' and only its length split the call over three lines.
            Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", _
                                                                                varFieldTable.VALUEDBColumn, Nothing, Nothing)
            ' This is the last column added, which gives 36 in total. COMBOVARFIELD has no
            ' counterpart for VALUE1 to VALUE23.
            Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The field is Protected, so a subclass can assign it after CreateColumns, and the public
        ''' property below would then return the replacement.
        ''' </summary>
        Protected _XDOCST04_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' COMBOBOXDEFRowView.XDOCST04_COMBOBOXVALUE goes through this property on every get and
        ''' set.
        ''' </summary>
        Public ReadOnly Property XDOCST04_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOCST04_COMBOBOXVALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The field is typed ModelColumn(Of Date, Date), so it cannot hold one of the String
        ''' columns. The row view's XDOCST04_COMBODATE returns a Date through it.
        ''' </summary>
        Protected _XDOCST04_COMBODATEColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' This is the only Date-typed column property of the view.
        ''' </summary>
        Public ReadOnly Property XDOCST04_COMBODATEColumn() As ModelColumn(Of Date, Date)
            Get
                Return _XDOCST04_COMBODATEColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the XDOCST04 comment column. CreateColumns assigns it third, after the date
        ''' column.
        ''' </summary>
        Protected _XDOCST04_COMBOCOMMENTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' COMBOBOXDEFRowView.XDOCST04_COMBOCOMMENT reads and writes through this property, under
        ''' the display name XDOCST04_COMBOCOMMENT.
        ''' </summary>
        Public ReadOnly Property XDOCST04_COMBOCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _XDOCST04_COMBOCOMMENTColumn
            End Get
        End Property

        ''' <summary>
        ''' Holds the COMBOBOXDEF VALUE view column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' COMBOBOXDEFRowView.COMBOBOXDEF_VALUE uses this property, and its display name is
        ''' COMBOBOXDEF_DESC rather than this column's name.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOBOXDEF VALUEFIC view column. The COMBOVARFIELD field of the same suffix
        ''' is declared separately further down.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOBOXDEF VALUEQMODE view column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOBOXDEF VALUEINFOCONDPARAM view column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOBOXDEF VALUEDB view column, displayed in the row view as COMBOBOXDEF.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The fields and properties for VALUE1 to VALUE23 follow in numeric order, matching the
        ''' Columns.Add order in CreateColumns. Each property only returns its field and does no
        ''' lookup by name.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Backs COMBOBOXDEFRowView.COMBOBOXDEF_VALUE1, the NULLALLOWED-tagged column.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' VALUE2 wraps the INSTEADOFNULL-tagged table column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE2Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE3Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE4Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE5Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE6Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE7Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE8Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE9Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE10Column
            End Get
        End Property
        ''' <summary>
        ''' VALUE11 wraps the ATRTYPE-tagged table column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE11Column
            End Get
        End Property
        ''' <summary>
        ''' VALUE12 wraps the UNITID-tagged table column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE12Column
            End Get
        End Property
        ''' <summary>
        ''' VALUE13 wraps the UNITDECIMAL-tagged table column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE13Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE14Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE15Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE16Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE17Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE18Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE19Column
            End Get
        End Property
        ''' <summary>
        ''' VALUE20 wraps the COLORGRADIENT-tagged table column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE20Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE21Column
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE22Column
            End Get
        End Property
        ''' <summary>
        ''' This is the last COMBOBOXDEF value column field. It wraps the ONLYONCE-tagged table
        ''' column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE23Column
            End Get
        End Property

        ''' <summary>
        ''' The COMBOVARFIELD fields start here. Their five suffixes match the five named
        ''' COMBOBOXDEF fields, but they have no VALUE1 to VALUE23 counterparts.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' COMBOBOXDEFRowView.COMBOVARFIELD_VALUE uses this property and shows COMBOVARFIELD_DESC.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOVARFIELD VALUEFIC view column, displayed with its prefixed name.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOVARFIELD VALUEQMODE view column.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOVARFIELD VALUEINFOCONDPARAM view column.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Holds the COMBOVARFIELD VALUEDB view column, displayed in the row view simply as
        ''' COMBOVARFIELD.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The base registration for the given loadable runs first, then XDOCST04, then
        ''' COMBOVARFIELD. This order holds on every call of this override.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ' This two-argument call binds to a different overload than the one being overridden,
            ' so it does not recurse. It adds this view to the loading of the XDOCST04 and
            ' COMBOVARFIELD tables, whose columns CreateColumns joins in. The base call covers
            ' only the loadable passed in. These names must match the keys CreateColumns reads
            ' from _tables.
            AddLoadedHandler(Me, Me.Tables.Value("XDOCST04"))
            ' COMBOVARFIELD is registered after XDOCST04. Both names are read through Me.Tables
            ' here, while CreateColumns reads its entries through _tables.
            AddLoadedHandler(Me, Me.Tables.Value("COMBOVARFIELD"))
        End Sub

        ''' <summary>
        ''' Each call wraps the inner table row in a new COMBOBOXDEFRowView tied to this view. Two
        ''' calls with the same inner row therefore give two distinct wrapper objects, both reaching
        ''' the 36 view columns through Me.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row is cast to COMBOBOXDEFRow, so a row of any other type throws
            ' InvalidCastException. RowType below must name the type created here.
            Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' The type returned is the one whose accessors cast their container to COMBOBOXDEFView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must stay the type that NewRow creates.
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
            End Get
        End Property

        Partial Public Class COMBOBOXDEFTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Table of combo-box definitions. It holds PKEY, REFPKEY, IDX, the value columns VALUE
            ''' to VALUEDB, and VALUE1 to VALUE23, whose roles come only from their ColFunction
            ''' tags. The column fields are initialized at declaration. In Visual Basic these
            ''' initializers run after the MyBase.New call and before the rest of the constructor
            ''' body, so AddColumns can use them, while code run from inside MyBase.New would still
            ''' see Nothing in them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is not a key of this table, since only PKEYColumn has IsPKey set. None of
            ''' the three relations in this class uses it either.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the one column here declared with a non-String type parameter.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                New ModelColumn(Of Integer)("IDX", Nothing)
            ''' <summary>
            ''' VALUE is the first of five named value columns. The view pairs them with
            ''' COMBOVARFIELD columns of the same names.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB closes the named value columns. AddColumns adds all of these in the same
            ''' order as they are declared.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE23 carry no ColFunction tag at declaration. AddColumns sets each tag,
            ''' so the declaration order alone says nothing about what a column is for.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE8", Nothing)
            Public ReadOnly VALUE9Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE9", Nothing)
            Public ReadOnly VALUE10Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE10", Nothing)
            Public ReadOnly VALUE11Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE11", Nothing)
            Public ReadOnly VALUE12Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE12", Nothing)
            Public ReadOnly VALUE13Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE13", Nothing)
            Public ReadOnly VALUE14Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE14", Nothing)
            Public ReadOnly VALUE15Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE15", Nothing)
            Public ReadOnly VALUE16Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE16", Nothing)
            Public ReadOnly VALUE17Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE17", Nothing)
            Public ReadOnly VALUE18Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE18", Nothing)
            Public ReadOnly VALUE19Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE19", Nothing)
            Public ReadOnly VALUE20Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE20", Nothing)
            Public ReadOnly VALUE21Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE21", Nothing)
            Public ReadOnly VALUE22Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE22", Nothing)
            ''' <summary>
            ''' VALUE23 is the last declared field. ¤RowIdentifier has no field of its own and is
            ''' created inside AddColumns.
            ''' </summary>
            Public ReadOnly VALUE23Column As ModelColumn(Of String) = _
                 New ModelColumn(Of String)("VALUE23", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns but creates no child
            ''' tables and no relations, unlike the constructor that takes a parent table.
            ''' </summary>
            Protected Sub New()
                ' Only the table name goes to the base, so a table built this way has no parent
                ' XDOCST04 table.
                MyBase.New("COMBOBOXDEF")
                ' Columns and tags come first here too, so they are all in place by the time
                ' InitClass runs.
                AddColumns()
                ' CreateChildTables is never called on this path, so an override of it does not
                ' run for a table built by Clone.
                InitClass()
            End Sub
            ''' <summary>
            ''' Only this constructor builds child tables and relations. Its order is fixed:
            ''' AddColumns, then CreateChildTables, then CreateRelation, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCST04View.XDOCST04Table)
                ' Unlike the parameterless form, this one hands the parent XDOCST04 table to the
                ' base constructor along with the name.
                MyBase.New("COMBOBOXDEF", parentTable)
                ' Running AddColumns here means each child table constructor called from
                ' CreateChildTables receives a table whose columns are already in place.
                AddColumns()
                CreateChildTables()
                ' The relations are created only after CreateChildTables, because Column(...)
                ' looks up each child table by its name and then its ¤ParentRowIdentifier column.
                ' The child tables must therefore exist under exactly COMBOBOXDEF_VALUEST00,
                ' COMBOBOXDEF_VALUEST01 and COMBOBOXDEF_VALUEST02 by this point. The parent side
                ' is this table's ¤RowIdentifier, which AddColumns adds, so AddColumns must also
                ' run first. Each relation name is the parent table name followed by the child
                ' table name.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                ' Each relation gets its own Key extended property. The three values differ and
                ' belong to their relation name, so a new relation needs its Key set on its own
                ' line and should not copy another relation's Key.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
                ' The object CreateRelation returns is used only to set its Key. No relation is
                ' kept in a field of this class, so all three can be reached later only through
                ' whatever the base keeps.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
                ' InitClass runs after the relations exist. It is the last step here, as it is in
                ' the parameterless constructor.
                InitClass()
            End Sub
            ''' <summary>
            ''' The copy is built through the parameterless constructor, so no override of
            ''' CreateChildTables runs while it is made.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the protected parameterless constructor. That constructor
                ' gives it this table's columns and ColFunction tags from AddColumns, but none of
                ' the three child tables or relations unless InitClone supplies them.
                Return InitClone(New COMBOBOXDEFTable)
            End Function
            ''' <summary>
            ''' AddColumns fixes the column order: the keys first, then the value fields, then
            ''' VALUE1 to VALUE23, then ¤RowIdentifier. Both constructors call it before anything
            ''' that looks up a column.
            ''' </summary>
            Protected Sub AddColumns()
                ' AddColumns adds the declared field objects themselves. PKEYColumn and the other
                ' public fields are the very entries held in Columns, so a tag set on a field
                ' shows on the column.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                ' VALUE to VALUEDB come next. These are the five names the view also takes from
                ' COMBOVARFIELD.
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

                ' The role of each generic VALUEn column is given only by its ColFunction tag, not
                ' by its name. For example, VALUE8 is WITHDATE, VALUE13 is UNITDECIMAL and VALUE23
                ' is ONLYONCE. Anything that reads the tag relies on this exact pairing, so
                ' swapping or renumbering these lines moves a role onto another stored column.
                ' Each tag is set on the same column object that was just added.
                Columns.Add(VALUE1Column)
                ' The tag is written after the Add call, on the same object. Putting the
                ' assignment first would still tag the field, since the field and the column entry
                ' are one object.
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
                ' UNITID here and UNITIDVALUE on VALUE21 are different tags. A prefix match on
                ' UNITID would also hit VALUE21, so code that looks up a role must compare the
                ' whole tag.
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                ' UNITMIN is contained in USEUNITMIN, the tag of VALUE16. A substring match on
                ' UNITMIN would return both VALUE14 and VALUE16.
                VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                ' UNITMAX pairs with USEUNITMAX on VALUE17 in the same way, so exact comparison is
                ' needed there as well.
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
                ' A new VALUE24 would need a field, an Add line and a tag line here, a view column
                ' and field in CreateColumns, and a property on both COMBOBOXDEFRow and
                ' COMBOBOXDEFRowView.
                VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

                ' ¤RowIdentifier is added last and marked IsGuidColumn. Its name, including the ¤
                ' sign, must stay equal to the name used in the relation calls, which pair it with
                ' the ¤ParentRowIdentifier column of each child table.
                Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier"))
                ' The first argument names the table, as in the relation calls, so it must stay
                ' equal to the name given to MyBase.New in both constructors.
                Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            End Sub
            ''' <summary>
            ''' This method is Overridable and is called from the constructor. An override replaces
            ''' all three child tables, yet the relation calls still expect tables named
            ''' COMBOBOXDEF_VALUEST00 to COMBOBOXDEF_VALUEST02. In Visual Basic a derived class's
            ''' field initializers run only after the base constructor returns, so an override
            ''' called from here still sees its own fields at their default values.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The child table instances are not kept in these locals. Each constructor
                ' receives Me, and the relation calls that follow find the tables again only by
                ' name, so these constructors must attach their table to this one. Removing a line
                ' here breaks the matching CreateRelation call in the constructor.
                Dim dummy As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                ' The tables are created in the order ST00, ST01, ST02, the same order as the
                ' three CreateRelation calls in the constructor.
                Dim dummy1 As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                ' Each child table type lives in its own view class, and each is constructed with
                ' Me as its only argument.
                Dim dummy2 As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub
            ''' <summary>
            ''' The tests run in a fixed order: Nothing, then XDOCST04RowView, XDOCST04Row,
            ''' COMBOBOXDEFRowView and COMBOBOXDEFRow, and the first match returns. For example, a
            ''' COMBOBOXDEFRow parent fails the first three type tests and matches the fourth.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view covers this table alone and parentRelation is not
                ' used.
                If parentRow Is Nothing Then Return New COMBOBOXDEFView(Me)
                ' Both the row-view form and the table-row form are accepted as parents for
                ' XDOCST04 and for COMBOBOXDEF, and each maps to the constructor with the same
                ' parameter type. Any other parent row type falls through to the base
                ' implementation.
                If TypeOf parentRow Is XDOCST04View.XDOCST04RowView Then Return New COMBOBOXDEFView(CType(parentRow, XDOCST04View.XDOCST04RowView), parentRelation)
                ' The CType cannot fail here, because the TypeOf test on the same line has just
                ' passed.
                If TypeOf parentRow Is XDOCST04View.XDOCST04Table.XDOCST04Row Then Return New COMBOBOXDEFView(CType(parentRow, XDOCST04View.XDOCST04Table.XDOCST04Row), parentRelation)
                ' A COMBOBOXDEF row view as parent gives a view over this table again, with
                ' parentRelation passed through unchanged.
                If TypeOf parentRow Is COMBOBOXDEFRowView Then Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
                ' The raw COMBOBOXDEFRow is tested last among the four known types.
                If TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ' Any parent row that is not Nothing and matches none of the four types goes to
                ' the base implementation. Which view comes back then is not decided in this
                ' method.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' For example, a row whose RowIdentifier is G leaves InitRow with PKEY equal to G. The
            ''' same row object is returned, not a new one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new row's primary key is set to its RowIdentifier, so each row created through
                ' NewRow starts with a key equal to its row identifier. This relies on PKEY being
                ' the column marked IsPKey.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                ' Returning the object received lets NewRow hand its freshly built row back in one
                ' expression.
                Return result
            End Function
            ''' <summary>
            ''' Every call creates a COMBOBOXDEFRow bound to Me and runs it through InitRow before
            ''' returning it. That is the type COMBOBOXDEFView.NewRow casts its inner row to.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
            End Function
            ''' <summary>
            ''' This must agree with the type NewRow builds and with the cast in
            ''' COMBOBOXDEFView.NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports enumTableKind.TextTable as a constant; it does not depend on the table's
            ''' contents or on which constructor ran.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.TextTable
                End Get
            End Property

            ''' <summary>
            ''' Holds one typed property for each of the 31 declared column fields. ¤RowIdentifier
            ''' has no typed property here, and the PKEY initialisation belongs to InitRow.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' A row built by calling this constructor directly skips InitRow, so its PKEY
                ''' stays unset. The table's NewRow is the path that fills it in.
                ''' </summary>
                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    ' The parameter has the concrete COMBOBOXDEFTable type, so this constructor
                    ' cannot build a row against another table type.
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        ' Every accessor casts _container to COMBOBOXDEFTable on each call, so a
                        ' row whose container is another table type throws InvalidCastException
                        ' here.
                        Return [Get](CType(_container, COMBOBOXDEFTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing PKEY replaces the value InitRow copied from the row identifier,
                        ' and nothing in this class keeps the two equal afterwards.
                        [Set](CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        ' No code in this class sets REFPKEY, so a new row keeps whatever the
                        ' column gives it until a caller writes it.
                        Return [Get](CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        ' IDX is the only Integer column of this table, and all the others are
                        ' strings.
                        Return [Get](CType(_container, COMBOBOXDEFTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' The setter takes an Integer, matching IDXColumn's ModelColumn(Of
                        ' Integer) type.
                        [Set](CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Inside this setter, the name value means the parameter. Visual Basic
                        ' ignores case, and the parameter shadows the property of the same name.
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is the column AddColumns tags NULLALLOWED. The accessor stores and
                ''' returns a String without conversion.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE2 holds the INSTEADOFNULL-tagged column.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE8 holds the WITHDATE-tagged column, yet it is still read and written as a
                ''' String.
                ''' </summary>
                Public Property VALUE8() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                    End Set
                End Property
                Public Property VALUE9() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE9Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE10Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                    End Set
                End Property
                Public Property VALUE11() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE11Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE12 holds the UNITID-tagged column.
                ''' </summary>
                Public Property VALUE12() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE13 holds the UNITDECIMAL-tagged column as a String. Any numeric reading is
                ''' left to the caller.
                ''' </summary>
                Public Property VALUE13() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                    End Set
                End Property
                Public Property VALUE14() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                    End Set
                End Property
                Public Property VALUE15() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                    End Set
                End Property
                Public Property VALUE16() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                    End Set
                End Property
                Public Property VALUE17() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                    End Set
                End Property
                Public Property VALUE18() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                    End Set
                End Property
                Public Property VALUE19() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                    End Set
                End Property
                Public Property VALUE20() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE21 holds the UNITIDVALUE-tagged column.
                ''' </summary>
                Public Property VALUE21() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE21Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                    End Set
                End Property
                Public Property VALUE22() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE22Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE23 holds the ONLYONCE-tagged column, the last property of this row class.
                ''' </summary>
                Public Property VALUE23() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE23Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Represents a set of data, contained in a single ModelRow.
        ''' </summary>
        Partial Public Class COMBOBOXDEFRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Represents the related column XDOCST04_COMBOBOXVALUE
            ''' </summary>
            <System.ComponentModel.DisplayName("XDOCST04_COMBOBOXVALUE")> _
            Public Property XDOCST04_COMBOBOXVALUE() As String
                Get
                    ' Every accessor in this row view casts _container to COMBOBOXDEFView on each
                    ' call, so the row view must belong to such a view.
                    Return [Get](CType(_container, COMBOBOXDEFView).XDOCST04_COMBOBOXVALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' The value goes through the view column XDOCST04_COMBOBOXVALUE. How that
                    ' column passes it to the XDOCST04 side is left to ModelColumn.
                    [Set](CType(_container, COMBOBOXDEFView).XDOCST04_COMBOBOXVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only property of this row view typed Date.
            ''' </summary>
            <System.ComponentModel.DisplayName("XDOCST04_COMBODATE")> _
            Public Property XDOCST04_COMBODATE() As Date
                Get
                    ' Date is a value type, so this property cannot return Nothing. Nothing
                    ' assigned to a Date becomes DateTime.MinValue, the same value CreateColumns
                    ' gives this column.
                    Return [Get](CType(_container, COMBOBOXDEFView).XDOCST04_COMBODATEColumn)
                End Get
                Set(ByVal value As Date)
                    ' The setter takes a Date, so a caller cannot pass Nothing through as a null;
                    ' it arrives as DateTime.MinValue.
                    [Set](CType(_container, COMBOBOXDEFView).XDOCST04_COMBODATEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name is the prefixed view column name, like the other two XDOCST04
            ''' properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("XDOCST04_COMBOCOMMENT")> _
            Public Property XDOCST04_COMBOCOMMENT() As String
                Get
                    ' Reads the comment column that CreateColumns builds third.
                    Return [Get](CType(_container, COMBOBOXDEFView).XDOCST04_COMBOCOMMENTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).XDOCST04_COMBOCOMMENTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Represents the related column COMBOBOXDEF_DESC
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")> _
            Public Property COMBOBOXDEF_VALUE() As String
                Get
                    ' The display name COMBOBOXDEF_DESC differs from the property name, so
                    ' anything that lists or binds by DisplayName sees that string and not
                    ' COMBOBOXDEF_VALUE.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through COMBOBOXDEF_VALUEColumn, while tools that list by display
                    ' name show this property as COMBOBOXDEF_DESC.
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The COMBOBOXDEF properties from here on show the bare source column name, such as
            ''' VALUEFIC or VALUE1, as their DisplayName. The COMBOVARFIELD properties keep the
            ''' prefixed name, so no two properties share a display name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    ' Reads the COMBOBOXDEF VALUEFIC column. The COMBOVARFIELD_VALUEFIC property
                    ' further down reads a different column with the same source name.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    ' Reads the COMBOBOXDEF VALUEQMODE column, shown as VALUEQMODE.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    ' Reads the COMBOBOXDEF VALUEINFOCONDPARAM column, shown as
                    ' VALUEINFOCONDPARAM.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The DisplayName here is COMBOBOXDEF, not VALUEDB. COMBOVARFIELD_VALUEDB follows the
            ''' same pattern and shows COMBOVARFIELD.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")> _
            Public Property COMBOBOXDEF_VALUEDB() As String
                Get
                    ' Reads the COMBOBOXDEF VALUEDB column, shown under the display name
                    ' COMBOBOXDEF.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE1")> _
            Public Property COMBOBOXDEF_VALUE1() As String
                Get
                    ' Reads the NULLALLOWED-tagged VALUE1. Its display name VALUE1 does not carry
                    ' the tag.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE2")> _
            Public Property COMBOBOXDEF_VALUE2() As String
                Get
                    ' Reads the INSTEADOFNULL-tagged VALUE2.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE3")> _
            Public Property COMBOBOXDEF_VALUE3() As String
                Get
                    ' Reads the GALBETO-tagged VALUE3.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE4")> _
            Public Property COMBOBOXDEF_VALUE4() As String
                Get
                    ' Reads the SQMODE-tagged VALUE4.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE5")> _
            Public Property COMBOBOXDEF_VALUE5() As String
                Get
                    ' Reads the LKEY-tagged VALUE5.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE6")> _
            Public Property COMBOBOXDEF_VALUE6() As String
                Get
                    ' Reads the VFCNTX-tagged VALUE6.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE7")> _
            Public Property COMBOBOXDEF_VALUE7() As String
                Get
                    ' Reads the VFMODE-tagged VALUE7.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE8")> _
            Public Property COMBOBOXDEF_VALUE8() As String
                Get
                    ' Reads the WITHDATE-tagged VALUE8, returned as a String.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE9")> _
            Public Property COMBOBOXDEF_VALUE9() As String
                Get
                    ' Reads the WITHREFERENCE-tagged VALUE9.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE10")> _
            Public Property COMBOBOXDEF_VALUE10() As String
                Get
                    ' Reads the PROTECT-tagged VALUE10.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE11")> _
            Public Property COMBOBOXDEF_VALUE11() As String
                Get
                    ' Reads the ATRTYPE-tagged VALUE11.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE12")> _
            Public Property COMBOBOXDEF_VALUE12() As String
                Get
                    ' Reads the UNITID-tagged VALUE12.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE13")> _
            Public Property COMBOBOXDEF_VALUE13() As String
                Get
                    ' Reads the UNITDECIMAL-tagged VALUE13.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE14")> _
            Public Property COMBOBOXDEF_VALUE14() As String
                Get
                    ' Reads the UNITMIN-tagged VALUE14.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE15")> _
            Public Property COMBOBOXDEF_VALUE15() As String
                Get
                    ' Reads the UNITMAX-tagged VALUE15.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE16")> _
            Public Property COMBOBOXDEF_VALUE16() As String
                Get
                    ' Reads the USEUNITMIN-tagged VALUE16.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE17")> _
            Public Property COMBOBOXDEF_VALUE17() As String
                Get
                    ' Reads the USEUNITMAX-tagged VALUE17.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE18")> _
            Public Property COMBOBOXDEF_VALUE18() As String
                Get
                    ' Reads the CURRENCYID-tagged VALUE18.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE19")> _
            Public Property COMBOBOXDEF_VALUE19() As String
                Get
                    ' Reads the ISATTRIBUTE-tagged VALUE19.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE20")> _
            Public Property COMBOBOXDEF_VALUE20() As String
                Get
                    ' Reads the COLORGRADIENT-tagged VALUE20.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE21")> _
            Public Property COMBOBOXDEF_VALUE21() As String
                Get
                    ' Reads the UNITIDVALUE-tagged VALUE21.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE22")> _
            Public Property COMBOBOXDEF_VALUE22() As String
                Get
                    ' Reads the WITHCOLORSCALE-tagged VALUE22.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE23")> _
            Public Property COMBOBOXDEF_VALUE23() As String
                Get
                    ' Reads the ONLYONCE-tagged VALUE23, the last COMBOBOXDEF property in this row
                    ' view.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Represents the related column COMBOVARFIELD_DESC
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")> _
            Public Property COMBOVARFIELD_VALUE() As String
                Get
                    ' The display name COMBOVARFIELD_DESC differs from the property name
                    ' COMBOVARFIELD_VALUE.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through COMBOVARFIELD_VALUEColumn, which wraps
                    ' varFieldTable.VALUEColumn rather than the COMBOBOXDEF column of the same
                    ' source name.
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")> _
            Public Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    ' Reads the COMBOVARFIELD VALUEFIC column. Its display name keeps the prefix,
                    ' unlike COMBOBOXDEF_VALUEFIC.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")> _
            Public Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    ' Reads the COMBOVARFIELD VALUEQMODE column.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")> _
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    ' Reads the COMBOVARFIELD VALUEINFOCONDPARAM column.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD")> _
            Public Property COMBOVARFIELD_VALUEDB() As String
                Get
                    ' Reads the COMBOVARFIELD VALUEDB column, the last of the 36 properties, shown
                    ' under the display name COMBOVARFIELD.
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
