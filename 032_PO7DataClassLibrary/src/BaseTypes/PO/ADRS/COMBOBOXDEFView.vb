' Defines a typed data view that combines the COMBOBOXDEF table with columns from the ADRSST01 and
' COMBOVARFIELD tables, together with the nested table and row classes that hold the COMBOBOXDEF
' data. The nested COMBOBOXDEFTable declares its columns and adds them in a fixed order, tags
' VALUE1 through VALUE23 with a ColFunction extended property, and, when built under an ADRSST01
' table, creates three child tables linked to it by row identifier. COMBOBOXDEFRow reads and
' writes those columns through its container table. COMBOBOXDEFView wraps source columns from the
' three tables in its own named view columns during CreateColumns, and COMBOBOXDEFRowView exposes
' them as typed properties. CreateView picks a view constructor from the runtime type of the
' parent row, and the view turns inner rows into row views through NewRow.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS
    ''' <summary>
    ''' View over the COMBOBOXDEF table. Every constructor passes the name "COMBOBOXDEF" to the
    ''' base, and the column set is built in the CreateColumns override rather than in the
    ''' constructors, so the column fields below stay Nothing until CreateColumns has run.
    ''' </summary>
    Public Class COMBOBOXDEFView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view-column field is assigned only in CreateColumns. The public read-only
        ''' properties further down return these fields directly, so reading one of them before
        ''' CreateColumns has run yields Nothing.
        ''' </summary>
        Protected _ADRSST01_COMBOBOXVALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The only view column typed DateTime; every other view column in this class is String.
        ''' </summary>
        Protected _ADRSST01_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)

        Protected _ADRSST01_COMBOCOMMENTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over COMBOBOXDEFTable's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
        ''' VALUEDB columns. The same five source names come back for COMBOVARFIELD at the end of
        ''' the field list.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' One view column for each of COMBOBOXDEFTable's VALUE1 to VALUE23 columns. The field
        ''' number, the view-column name and the source column always match: for example,
        ''' _COMBOBOXDEF_VALUE5Column wraps VALUE5Column, which AddColumns tags with ColFunction
        ''' LKEY.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' View columns over the COMBOVARFIELD table whose typed class is
        ''' ADRSST01View.COMBOVARFIELDTable. They use the same five source column names as the first
        ''' COMBOBOXDEF group, so only the table prefix in the field and view-column names tells the
        ''' two groups apart.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a view over a whole COMBOBOXDEFTable with no parent row.
        ''' COMBOBOXDEFTable.CreateView uses this overload when it receives no parent row.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF", mt)
        End Sub
        ''' <summary>
        ''' The next four constructors build a view tied to a parent row and the relation that leads
        ''' to it. Each parent type (ADRSST01 row view, ADRSST01 row, COMBOBOXDEF row view,
        ''' COMBOBOXDEF row) has its own overload and a matching branch in
        ''' COMBOBOXDEFTable.CreateView. Adding a new parent type needs both a constructor here and
        ''' a branch there.
        ''' </summary>
        Public Sub New(parentRow As ADRSST01View.ADRSST01RowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        Public Sub New(parentRow As ADRSST01View.ADRSST01Table.ADRSST01Row, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A COMBOBOXDEF row view can itself be the parent, so a COMBOBOXDEF view can be built
        ''' beneath a row of another COMBOBOXDEF view.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the overload above, but for a plain table row instead of a row view. Both forms
        ''' are accepted because CreateView may be handed either kind of parent.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Resolves the three source tables by name and casts each one to its typed class. The
        ''' typed references are needed because the source columns are reached as fields of those
        ''' classes. A table stored under one of these names with another type makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' If a lookup yields Nothing, CType passes Nothing through, and the first member
            ' access on that table below throws NullReferenceException. So all three tables must
            ' be present for CreateColumns to finish.
            Dim _AdrsSt01 As ADRSST01View.ADRSST01Table = CType(_tables.Value("ADRSST01"), ADRSST01View.ADRSST01Table)
            Dim _ComboBoxDef As COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
            Dim _ComboVarField As ADRSST01View.COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), ADRSST01View.COMBOVARFIELDTable)

            ' Each pair of lines creates a view column whose name is the source table prefix plus
            ' the source column name, wrapping that source column, and then adds it to Columns.
            ' The order of the Add calls sets the view's column order, which starts with these
            ' three ADRSST01 columns.
            _ADRSST01_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("ADRSST01_COMBOBOXVALUE", _AdrsSt01.COMBOBOXVALUEColumn)
            Columns.Add(_ADRSST01_COMBOBOXVALUEColumn)

            ' The DateTime source column is wrapped with ModelColumn(Of DateTime, DateTime). A
            ' change of the source column's type has to be mirrored here, in the field, in the
            ' accessor and in the row-view property.
            _ADRSST01_COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("ADRSST01_COMBODATE", _AdrsSt01.COMBODATEColumn)
            Columns.Add(_ADRSST01_COMBODATEColumn)

            _ADRSST01_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("ADRSST01_COMBOCOMMENT", _AdrsSt01.COMBOCOMMENTColumn)
            Columns.Add(_ADRSST01_COMBOCOMMENTColumn)


            ' The COMBOBOXDEF columns follow. The view leaves out PKEY, REFPKEY, IDX and
            ' ¤RowIdentifier, so those table columns have no view column and no row-view property.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", _ComboBoxDef.VALUEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEColumn)
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", _ComboBoxDef.VALUEFICColumn)
            Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", _ComboBoxDef.VALUEQMODEColumn)
            Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", _ComboBoxDef.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", _ComboBoxDef.VALUEDBColumn)
            Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

            ' VALUE1 through VALUE23 are added in numeric order. With 3 ADRSST01 columns, 5
            ' leading COMBOBOXDEF columns, these 23 and 5 COMBOVARFIELD columns, this method adds
            ' 36 view columns in all.
            _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", _ComboBoxDef.VALUE1Column)
            Columns.Add(_COMBOBOXDEF_VALUE1Column)
            _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", _ComboBoxDef.VALUE2Column)
            Columns.Add(_COMBOBOXDEF_VALUE2Column)
            _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", _ComboBoxDef.VALUE3Column)
            Columns.Add(_COMBOBOXDEF_VALUE3Column)
            _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", _ComboBoxDef.VALUE4Column)
            Columns.Add(_COMBOBOXDEF_VALUE4Column)
            _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", _ComboBoxDef.VALUE5Column)
            Columns.Add(_COMBOBOXDEF_VALUE5Column)
            _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", _ComboBoxDef.VALUE6Column)
            Columns.Add(_COMBOBOXDEF_VALUE6Column)
            _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", _ComboBoxDef.VALUE7Column)
            Columns.Add(_COMBOBOXDEF_VALUE7Column)
            _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", _ComboBoxDef.VALUE8Column)
            Columns.Add(_COMBOBOXDEF_VALUE8Column)
            _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", _ComboBoxDef.VALUE9Column)
            Columns.Add(_COMBOBOXDEF_VALUE9Column)
            _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", _ComboBoxDef.VALUE10Column)
            Columns.Add(_COMBOBOXDEF_VALUE10Column)
            _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", _ComboBoxDef.VALUE11Column)
            Columns.Add(_COMBOBOXDEF_VALUE11Column)
            _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", _ComboBoxDef.VALUE12Column)
            Columns.Add(_COMBOBOXDEF_VALUE12Column)
            _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", _ComboBoxDef.VALUE13Column)
            Columns.Add(_COMBOBOXDEF_VALUE13Column)
            _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", _ComboBoxDef.VALUE14Column)
            Columns.Add(_COMBOBOXDEF_VALUE14Column)
            ' Example trace: view column COMBOBOXDEF_VALUE15 wraps COMBOBOXDEFTable.VALUE15Column,
            ' tagged UNITMAX in AddColumns, and the row-view property COMBOBOXDEF_VALUE15 reaches
            ' it through the COMBOBOXDEF_VALUE15Column accessor.
            _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", _ComboBoxDef.VALUE15Column)
            Columns.Add(_COMBOBOXDEF_VALUE15Column)
            _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", _ComboBoxDef.VALUE16Column)
            Columns.Add(_COMBOBOXDEF_VALUE16Column)
            _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", _ComboBoxDef.VALUE17Column)
            Columns.Add(_COMBOBOXDEF_VALUE17Column)
            _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", _ComboBoxDef.VALUE18Column)
            Columns.Add(_COMBOBOXDEF_VALUE18Column)
            _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", _ComboBoxDef.VALUE19Column)
            Columns.Add(_COMBOBOXDEF_VALUE19Column)
            _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", _ComboBoxDef.VALUE20Column)
            Columns.Add(_COMBOBOXDEF_VALUE20Column)
            _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", _ComboBoxDef.VALUE21Column)
            Columns.Add(_COMBOBOXDEF_VALUE21Column)
            _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", _ComboBoxDef.VALUE22Column)
            Columns.Add(_COMBOBOXDEF_VALUE22Column)
            _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", _ComboBoxDef.VALUE23Column)
            Columns.Add(_COMBOBOXDEF_VALUE23Column)

            ' The COMBOVARFIELD columns come last. Their source names repeat those of the
            ' COMBOBOXDEF group, so the table prefix is what keeps the view-column names distinct;
            ' for example, COMBOBOXDEF_VALUEFIC and COMBOVARFIELD_VALUEFIC wrap same-named columns
            ' of different tables.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", _ComboVarField.VALUEColumn)
            Columns.Add(_COMBOVARFIELD_VALUEColumn)
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", _ComboVarField.VALUEFICColumn)
            Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", _ComboVarField.VALUEQMODEColumn)
            Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", _ComboVarField.VALUEINFOCONDPARAMColumn)
            Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", _ComboVarField.VALUEDBColumn)
            Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' The read-only properties below return the fields filled by CreateColumns.
        ''' COMBOBOXDEFRowView reads one of them, through its container, in each of its getters and
        ''' setters.
        ''' </summary>
        Public ReadOnly Property ADRSST01_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSST01_COMBOBOXVALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Returns the DateTime view column used by COMBOBOXDEFRowView.ADRSST01_COMBODATE.
        ''' </summary>
        Public ReadOnly Property ADRSST01_COMBODATEColumn() As ModelColumn(Of DateTime, DateTime)
            Get
                Return _ADRSST01_COMBODATEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSST01_COMBOCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSST01_COMBOCOMMENTColumn
            End Get
        End Property
        ''' <summary>
        ''' Accessors for the five leading COMBOBOXDEF view columns, read by the row-view properties
        ''' COMBOBOXDEF_VALUE through COMBOBOXDEF_VALUEDB.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' One accessor for each VALUE1 to VALUE23 view column, used by the equally numbered
        ''' COMBOBOXDEF_VALUEn property of COMBOBOXDEFRowView.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE8Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE9Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE10Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE11Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE12Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE13Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE14Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE15Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE16Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE17Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE18Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE19Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE20Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE21Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE22Column
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE23Column
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the COMBOVARFIELD view columns, read by the last five properties of
        ''' COMBOBOXDEFRowView.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Runs the base registration first. It then also registers this view with the ADRSST01 and
        ''' COMBOVARFIELD tables, the two tables besides COMBOBOXDEF whose columns CreateColumns
        ''' wraps. The COMBOBOXDEF table itself is not named in this override.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ' The tables are looked up by name here, so these strings must stay in step with the
            ' names CreateColumns looks up.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("ADRSST01"))
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOVARFIELD"))
        End Sub
        ''' <summary>
        ''' Wraps an inner row in a COMBOBOXDEFRowView tied to this view. The CType makes any inner
        ''' row that is not a COMBOBOXDEFRow throw InvalidCastException, even though the row-view
        ''' constructor itself would accept any ModelRowBase.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function
        ''' <summary>
        ''' Reports the row-view type and has to match what NewRow builds; change the two together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property
        ''' <summary>
        ''' Typed table that holds COMBOBOXDEF rows. It declares the columns, adds them in a fixed
        ''' order and, when built under an ADRSST01 table, also creates three child tables linked to
        ''' it by row identifier.
        ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Protected constructor used by Clone. It builds the columns and calls InitClass but
            ''' creates no child tables or relations.
            ''' </summary>
            Protected Sub New()
                ' The table name "COMBOBOXDEF" is passed here as well, so a clone keeps the name
                ' that the IsGuidColumn lookup in AddColumns relies on.
                MyBase.New("COMBOBOXDEF")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' The only public constructor. It gives the base both the table name and the ADRSST01
            ''' parent table, then sets up columns, child tables and relations before InitClass.
            ''' </summary>
            Public Sub New(parentTable As ADRSST01View.ADRSST01Table)
                MyBase.New("COMBOBOXDEF", parentTable)
                AddColumns()
                ' The order of steps is required. AddColumns runs first because the relations read
                ' this table's ¤RowIdentifier column. CreateChildTables runs before the relations
                ' because each relation names one child table's ¤ParentRowIdentifier column.
                CreateChildTables()
                ' Each relation joins this table's ¤RowIdentifier to ¤ParentRowIdentifier in one
                ' child table and is named COMBOBOXDEF_ plus that child table's name.
                ' CreateRelation returns the relation, and its ExtendedProperties receive a Key
                ' string, which is different for each of the three relations.
                Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
                Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
                ' InitClass runs last in both constructors, after columns and, in this
                ' constructor, child tables and relations are in place.
                InitClass()
            End Sub
            ''' <summary>
            ''' Returns a copy started from the protected constructor. The new table therefore
            ''' begins with this table's columns but with no child tables or relations of its own
            ''' unless InitClone adds them.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFTable())
            End Function
            ''' <summary>
            ''' In VB, instance field initializers run right after MyBase.New returns, so these
            ''' column objects exist before AddColumns adds them. They are ReadOnly, so each table
            ''' instance keeps its own column objects for its whole life. PKEY is the only column
            ''' declared with IsPKey = True.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Integer column and the only one built with a second constructor
            ''' argument, 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' VALUE1 to VALUE23 are plain String columns. AddColumns gives each one a ColFunction
            ''' tag; nothing else in this class tells them apart.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
            Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
            Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")
            Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9")
            Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10")
            Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11")
            Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12")
            Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13")
            Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14")
            Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15")
            Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16")
            Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17")
            Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18")
            Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19")
            Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20")
            Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21")
            Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22")
            Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23")
            ''' <summary>
            ''' Adds the columns in declaration order, with PKEY first and ¤RowIdentifier last. That
            ''' makes 32 columns in all: PKEY, REFPKEY and IDX, the five leading VALUE columns,
            ''' VALUE1 to VALUE23, and the GUID column. Both constructors call it before anything
            ''' that reads columns by name.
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
                ' From VALUE1 on, each column is tagged with a ColFunction extended property right
                ' after it is added, and no two columns share a tag. For example, VALUE1 gets
                ' NULLALLOWED and VALUE23 gets ONLYONCE. The five VALUE columns added before
                ' VALUE1 get no tag.
                Columns.Add(VALUE1Column)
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
                ' VALUE10 gets PROTECT and VALUE11 gets ATRTYPE. Moving a tag to another column
                ' changes which VALUEn column carries that ColFunction, and with it which row-view
                ' property COMBOBOXDEF_VALUEn leads to it.
                Columns.Add(VALUE10Column)
                VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
                Columns.Add(VALUE12Column)
                VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
                ' VALUE14 to VALUE17 are tagged UNITMIN, UNITMAX, USEUNITMIN and USEUNITMAX in
                ' that order, and VALUE12, tagged UNITID, and VALUE21, tagged UNITIDVALUE, carry
                ' related names.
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
                ' The GUID row-identifier column is added last and then found again by table and
                ' column name so that IsGuidColumn can be set. The lookup names the table
                ' "COMBOBOXDEF", the same name both constructors pass to MyBase.New. This is also
                ' the column the relations in the parent-table constructor start from.
                Columns.Add(New GuidColumn("¤RowIdentifier"))
                Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            End Sub
            ''' <summary>
            ''' Typed row of COMBOBOXDEFTable. Every property casts _container to COMBOBOXDEFTable
            ''' to reach its column object, so a row whose container is another table type throws
            ''' InvalidCastException on any property access.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Rows are made against their table; COMBOBOXDEFTable.NewRow creates them this way
                ''' and then keys them through InitRow.
                ''' </summary>
                Public Sub New(table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' For a row made by NewRow, PKEY already holds the value InitRow copied from
                ''' RowIdentifier. Writing PKEY afterwards replaces that value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed Integer and backed by the one column built with the second argument 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 through VALUE23 map one to one to the equally numbered table columns,
                ''' whose ColFunction tags are set in AddColumns. For example, VALUE2 reads and
                ''' writes the column tagged INSTEADOFNULL.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                    End Set
                End Property
                Public Property VALUE6() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                    End Set
                End Property
                Public Property VALUE7() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                    End Set
                End Property
                Public Property VALUE8() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                    End Set
                End Property
                Public Property VALUE9() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                    End Set
                End Property
                Public Property VALUE10() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                    End Set
                End Property
                Public Property VALUE11() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE12 uses the column tagged UNITID; VALUE21, further down, uses UNITIDVALUE.
                ''' </summary>
                Public Property VALUE12() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                    End Set
                End Property
                Public Property VALUE13() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                    End Set
                End Property
                Public Property VALUE14() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                    End Set
                End Property
                Public Property VALUE15() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                    End Set
                End Property
                Public Property VALUE16() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                    End Set
                End Property
                Public Property VALUE17() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                    End Set
                End Property
                Public Property VALUE18() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE18Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                    End Set
                End Property
                Public Property VALUE19() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE19Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                    End Set
                End Property
                Public Property VALUE20() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE20Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                    End Set
                End Property
                Public Property VALUE21() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE21Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                    End Set
                End Property
                Public Property VALUE22() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE22Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                    End Set
                End Property
                Public Property VALUE23() As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEFTable).VALUE23Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                    End Set
                End Property
            End Class
            ''' <summary>
            ''' Creates the three child tables and gives each one this table as its parent. It is
            ''' called only from the parent-table constructor, between AddColumns and the
            ''' CreateRelation calls. Because the method is Overridable, an override must still
            ''' produce the tables COMBOBOXDEF_VALUEST00 to COMBOBOXDEF_VALUEST02, since the
            ''' relations look them up by those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim COMBOBOXDEF_VALUEST00Table = New ADRS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim COMBOBOXDEF_VALUEST01Table = New ADRS.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim COMBOBOXDEF_VALUEST02Table = New ADRS.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub
            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. No parent gives a view
            ''' over the whole table, each of the four known parent types gets its matching
            ''' overload, and any other type is handed to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The check for Nothing comes first. A TypeOf test on Nothing is False in VB, so
                ' without this branch a missing parent would fall through to the base method.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, ADRSST01View.ADRSST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01Table.ADRSST01Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, ADRSST01View.ADRSST01Table.ADRSST01Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Any other parent type goes to the base method, so a COMBOBOXDEF table under
                    ' an unexpected parent still gets whatever view the base builds.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Copies RowIdentifier into the PrimaryKeyColumn of the new row, so every row created
            ''' through NewRow starts with a key. It returns the same row object it was given.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Creates a COMBOBOXDEFRow bound to this table and passes it through InitRow before
            ''' returning it, so the caller never receives an unkeyed row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function
            ''' <summary>
            ''' Has to match the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property
            ''' <summary>
            ''' Reports this table as the VIEW member of PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VIEW
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Row wrapper produced by COMBOBOXDEFView.NewRow. Each property casts _container to
        ''' COMBOBOXDEFView and passes one of the view's columns to [Get] or [Set]. Values from all
        ''' three source tables are therefore reached through the view's column objects, not through
        ''' a table row type.
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Accepts any ModelRowBase; the COMBOBOXDEFRow cast happens earlier, in the view's
            ''' NewRow.
            ''' </summary>
            Public Sub New(container As ObroFen.Data.ModelView, row As ModelRowBase)
                MyBase.New(container, row)
            End Sub
            ''' <summary>
            ''' The DisplayName attributes set the name shown by components that read
            ''' System.ComponentModel metadata, such as property grids or bound grid headers. For
            ''' most properties that name equals the property name or the source column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSST01_COMBOBOXVALUE")> Public Property ADRSST01_COMBOBOXVALUE() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).ADRSST01_COMBOBOXVALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).ADRSST01_COMBOBOXVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Typed DateTime, unlike every other property in this class, and backed by the view's
            ''' ADRSST01_COMBODATEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSST01_COMBODATE")> Public Property ADRSST01_COMBODATE() As DateTime
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).ADRSST01_COMBODATEColumn)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, COMBOBOXDEFView).ADRSST01_COMBODATEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSST01_COMBOCOMMENT")> Public Property ADRSST01_COMBOCOMMENT() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).ADRSST01_COMBOCOMMENTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).ADRSST01_COMBOCOMMENTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as COMBOBOXDEF_DESC instead of its property name. Changing the attribute
            ''' changes only the shown name, while code that reaches the property by name still uses
            ''' COMBOBOXDEF_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")> Public Property COMBOBOXDEF_VALUE() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This display name and the next two drop the COMBOBOXDEF_ prefix and show only the
            ''' source column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> Public Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is shown simply as the table name, COMBOBOXDEF.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")> Public Property COMBOBOXDEF_VALUEDB() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Example trace: COMBOBOXDEF_VALUE1 reads the view's COMBOBOXDEF_VALUE1Column, which
            ''' CreateColumns built over COMBOBOXDEFTable.VALUE1Column, the column tagged
            ''' NULLALLOWED. For VALUE1 to VALUE23 the display name is just VALUEn.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUE1")> Public Property COMBOBOXDEF_VALUE1() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE2")> Public Property COMBOBOXDEF_VALUE2() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE3")> Public Property COMBOBOXDEF_VALUE3() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE4")> Public Property COMBOBOXDEF_VALUE4() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE5")> Public Property COMBOBOXDEF_VALUE5() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE6")> Public Property COMBOBOXDEF_VALUE6() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE7")> Public Property COMBOBOXDEF_VALUE7() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE8")> Public Property COMBOBOXDEF_VALUE8() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE9")> Public Property COMBOBOXDEF_VALUE9() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE10")> Public Property COMBOBOXDEF_VALUE10() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE11")> Public Property COMBOBOXDEF_VALUE11() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE12")> Public Property COMBOBOXDEF_VALUE12() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE13")> Public Property COMBOBOXDEF_VALUE13() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE14")> Public Property COMBOBOXDEF_VALUE14() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE15")> Public Property COMBOBOXDEF_VALUE15() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE16")> Public Property COMBOBOXDEF_VALUE16() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE17")> Public Property COMBOBOXDEF_VALUE17() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE18")> Public Property COMBOBOXDEF_VALUE18() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE19")> Public Property COMBOBOXDEF_VALUE19() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE20")> Public Property COMBOBOXDEF_VALUE20() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE21")> Public Property COMBOBOXDEF_VALUE21() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE22")> Public Property COMBOBOXDEF_VALUE22() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE23")> Public Property COMBOBOXDEF_VALUE23() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as COMBOVARFIELD_DESC, following the COMBOBOXDEF_DESC pattern. Unlike their
            ''' COMBOBOXDEF counterparts, the next three COMBOVARFIELD properties keep their full
            ''' prefixed names as display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")> Public Property COMBOVARFIELD_VALUE() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")> Public Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")> Public Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")> Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is shown as the table name COMBOVARFIELD, just as COMBOBOXDEF_VALUEDB is
            ''' shown as COMBOBOXDEF.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD")> Public Property COMBOVARFIELD_VALUEDB() As String
                Get
                    Return [Get](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
