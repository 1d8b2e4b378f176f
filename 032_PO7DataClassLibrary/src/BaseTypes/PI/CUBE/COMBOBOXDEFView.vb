Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.CUBE
Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Parent columns taken from CUBEST02. The date column is the only column of the view that is
    ''' not a string.
    ''' </summary>
    Protected _CUBEST02_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Both type arguments are Date, so the row view property CUBEST02_COMBODATE and the accessor
    ''' CUBEST02_COMBODATEColumn are typed Date as well, and all three have to change together.
    ''' </summary>
    Protected _CUBEST02_COMBODATEColumn As ModelColumn(Of Date, Date)
    'Parent Column Values for COMBOBOXDEF Child
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This field and the four that follow it correspond to the COMBOVARFIELD table columns VALUE,
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. CreateColumns assigns and adds them in
    ''' that order.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
    'Column Values for COMBOBOXDEF Child
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Each field here pairs with the COMBOVARFIELD field of the same suffix above. These wrap
    ''' columns of COMBOBOXDEFTable, not of COMBOVARFIELDTable, so the two sets can hold different
    ''' values for the same column name.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' One field per setting column, VALUE1 to VALUE23. Each is set in CreateColumns from the table
    ''' column with the same number.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbering runs without gaps, and the field for VALUEn always wraps the table column
    ''' VALUEn. That table column carries its own ColFunction tag from AddColumns, so the number
    ''' alone ties a view field to its setting.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE10 wraps the table column tagged PROTECT, which is the tenth tag assigned in
    ''' AddColumns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE17 wraps the table column tagged USEUNITMAX. VALUE16 before it wraps USEUNITMIN, and
    ''' both sit next to the UNITMIN and UNITMAX columns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String) 'Column Values for COMBOBOXDEF Child
    ''' <summary>
    ''' This is the last setting field, wrapping the table column tagged ONLYONCE. It becomes the
    ''' 35th and final column that CreateColumns adds.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
#Region "Creation & Init"
    ''' <summary>
    ''' Root view over the whole table, with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' The root view passes only the view name and the table to the base. The name
        ' "COMBOBOXDEF" is the same key CreateColumns uses to fetch this view's own table from
        ' _tables.
        MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' The four parent constructors differ only in the parent row type, and CreateView chooses
    ''' between them. A COMBOBOXDEF parent means entries can be nested under another entry.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEST02View.CUBEST02RowView, relation As ModelRelation)
        ' The relation is handed to the base unchanged. CreateView supplies it from its
        ' parentRelation argument when the parent row is a CUBEST02 row view.
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This overload takes the raw CUBEST02 table row instead of its row view. CreateView picks it
    ''' in its own TypeOf branch.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEST02View.CUBEST02Table.CUBEST02Row, relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' The parent is another COMBOBOXDEF entry seen through its row view. This lets a COMBOBOXDEF
    ''' view list entries that hang below another COMBOBOXDEF entry.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This is the raw-row counterpart of the previous overload. It is matched in CreateView by the
    ''' last TypeOf branch before the fallback to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The view's column list is built from three source tables: 2 CUBEST02 columns, 5
    ''' COMBOVARFIELD columns, then 5 plus 23 COMBOBOXDEF columns, 35 in all. Each field is assigned
    ''' just before its Columns.Add call, so the accessors, the row view and the Columns collection
    ''' all refer to the same column objects.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The three source tables are fetched by name from _tables and cast with DirectCast. A
        ' missing name or a table of another type fails here with an exception before any column
        ' is added. COMBOVARFIELDTable is nested in CUBEST02View, not in this view.
        Dim cUBEST02Table = DirectCast(_tables("CUBEST02"), CUBEST02View.CUBEST02Table)
        Dim cOMBOVARFIELDTable = DirectCast(_tables("COMBOVARFIELD"), CUBEST02View.COMBOVARFIELDTable)
        ' comboBoxDefTable is the nested COMBOBOXDEFTable type declared further down. Its
        ' VALUEColumn through VALUE23Column fields are the source of the last 28 view columns.
        Dim comboBoxDefTable = DirectCast(_tables("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
        ' Each view column wraps a source table column under the name table + "_" + column. For
        ' example, CUBEST02's COMBOBOXVALUE becomes CUBEST02_COMBOBOXVALUE. The row view
        ' properties below use the same names.
        _CUBEST02_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("CUBEST02_COMBOBOXVALUE", cUBEST02Table.COMBOBOXVALUEColumn)
        ' Each column is added straight after its field is assigned, so the Columns order follows
        ' the field order: the CUBEST02 pair first, then COMBOVARFIELD, then COMBOBOXDEF.
        Columns.Add(_CUBEST02_COMBOBOXVALUEColumn)
        ' This is the only column built as ModelColumn(Of Date, Date). The row view's
        ' CUBEST02_COMBODATE property reads and writes it as Date.
        _CUBEST02_COMBODATEColumn = New ModelColumn(Of Date, Date)("CUBEST02_COMBODATE", cUBEST02Table.COMBODATEColumn)
        Columns.Add(_CUBEST02_COMBODATEColumn)
        ' The row view labels this column COMBOVARFIELD_DESC through its DisplayNameAttribute,
        ' although the view column keeps the name COMBOVARFIELD_VALUE.
        _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", cOMBOVARFIELDTable.VALUEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEColumn)
        _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", cOMBOVARFIELDTable.VALUEFICColumn)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
        _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", cOMBOVARFIELDTable.VALUEQMODEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", cOMBOVARFIELDTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        ' VALUEDB of COMBOVARFIELD is the fifth and last column from that table. The row view
        ' labels it simply COMBOVARFIELD.
        _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", cOMBOVARFIELDTable.VALUEDBColumn)
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
        ' From here on the columns come from this view's own table. The COMBOBOXDEF_ prefix keeps
        ' them apart from the same-named COMBOVARFIELD columns added above. For example, VALUEFIC
        ' exists in both tables and appears as COMBOVARFIELD_VALUEFIC and COMBOBOXDEF_VALUEFIC.
        _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", comboBoxDefTable.VALUEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEColumn)
        _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", comboBoxDefTable.VALUEFICColumn)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
        _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", comboBoxDefTable.VALUEQMODEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", comboBoxDefTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        ' The row view labels this column COMBOBOXDEF. It is the fifth column from this view's own
        ' table and the 12th column of the view.
        _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", comboBoxDefTable.VALUEDBColumn)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
        ' The 23 setting columns are added in order VALUE1 through VALUE23, each wrapping the
        ' table column with the same number, matching the order of the table's AddColumns.
        _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", comboBoxDefTable.VALUE1Column)
        ' Positions are worked out as 2 CUBEST02 columns, plus 5 COMBOVARFIELD, plus 5
        ' COMBOBOXDEF, which is 12. So VALUE1 becomes the 13th view column, and in general VALUEn
        ' lands at position 12 + n.
        Columns.Add(_COMBOBOXDEF_VALUE1Column)
        _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", comboBoxDefTable.VALUE2Column)
        Columns.Add(_COMBOBOXDEF_VALUE2Column)
        _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", comboBoxDefTable.VALUE3Column)
        Columns.Add(_COMBOBOXDEF_VALUE3Column)
        _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", comboBoxDefTable.VALUE4Column)
        Columns.Add(_COMBOBOXDEF_VALUE4Column)
        _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", comboBoxDefTable.VALUE5Column)
        Columns.Add(_COMBOBOXDEF_VALUE5Column)
        _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", comboBoxDefTable.VALUE6Column)
        Columns.Add(_COMBOBOXDEF_VALUE6Column)
        _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", comboBoxDefTable.VALUE7Column)
        Columns.Add(_COMBOBOXDEF_VALUE7Column)
        _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", comboBoxDefTable.VALUE8Column)
        Columns.Add(_COMBOBOXDEF_VALUE8Column)
        _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", comboBoxDefTable.VALUE9Column)
        Columns.Add(_COMBOBOXDEF_VALUE9Column)
        ' VALUE10 wraps the table column that AddColumns tags PROTECT. The tag is set on the table
        ' column object, which is the object passed into this view column.
        _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", comboBoxDefTable.VALUE10Column)
        Columns.Add(_COMBOBOXDEF_VALUE10Column)
        _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", comboBoxDefTable.VALUE11Column)
        Columns.Add(_COMBOBOXDEF_VALUE11Column)
        _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", comboBoxDefTable.VALUE12Column)
        Columns.Add(_COMBOBOXDEF_VALUE12Column)
        _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", comboBoxDefTable.VALUE13Column)
        Columns.Add(_COMBOBOXDEF_VALUE13Column)
        _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", comboBoxDefTable.VALUE14Column)
        Columns.Add(_COMBOBOXDEF_VALUE14Column)
        _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", comboBoxDefTable.VALUE15Column)
        Columns.Add(_COMBOBOXDEF_VALUE15Column)
        ' Using 12 + n, VALUE16 is the view's 28th column. It wraps the table column tagged
        ' USEUNITMIN.
        _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", comboBoxDefTable.VALUE16Column)
        Columns.Add(_COMBOBOXDEF_VALUE16Column)
        _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", comboBoxDefTable.VALUE17Column)
        Columns.Add(_COMBOBOXDEF_VALUE17Column)
        _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", comboBoxDefTable.VALUE18Column)
        Columns.Add(_COMBOBOXDEF_VALUE18Column)
        _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", comboBoxDefTable.VALUE19Column)
        Columns.Add(_COMBOBOXDEF_VALUE19Column)
        _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", comboBoxDefTable.VALUE20Column)
        Columns.Add(_COMBOBOXDEF_VALUE20Column)
        _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", comboBoxDefTable.VALUE21Column)
        Columns.Add(_COMBOBOXDEF_VALUE21Column)
        _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", comboBoxDefTable.VALUE22Column)
        Columns.Add(_COMBOBOXDEF_VALUE22Column)
        ' VALUE23 is the 35th and last column. Adding a further table column here needs a field, a
        ' ModelColumn plus Columns.Add at this point, a public accessor, and a row view property
        ' that uses the same name.
        _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", comboBoxDefTable.VALUE23Column) 'Column Values for COMBOBOXDEF Child

        Columns.Add(_COMBOBOXDEF_VALUE23Column)
    End Sub

    ''' <summary>
    ''' Besides what the base registers for loadable, this also registers load handling for the
    ''' CUBEST02 and COMBOVARFIELD tables. Those are the two source tables, other than COMBOBOXDEF,
    ''' whose columns CreateColumns adds.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
        ' The base call comes first and handles the loadable passed in.
        MyBase.AddLoadedHandler(loadable)

        ' Tables is looked up with the same names CreateColumns uses on _tables.
        AddLoadedHandler(Me, Tables("CUBEST02"))
        ' Both calls take two arguments, so they go to a different AddLoadedHandler overload
        ' rather than back into this one-argument override, and there is no recursion. The view
        ' itself is passed as the first argument each time.
        AddLoadedHandler(Me, Tables("COMBOVARFIELD"))
    End Sub
#End Region

#Region "Collection Infos"
    ''' <summary>
    ''' These accessors return the column objects built in CreateColumns. Until those fields are
    ''' assigned they hold Nothing.
    ''' </summary>
    Public ReadOnly Property CUBEST02_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _CUBEST02_COMBOBOXVALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' This is the only accessor typed ModelColumn(Of Date, Date). Its type has to stay in step
    ''' with the field and with the row view's Date property.
    ''' </summary>
    Public ReadOnly Property CUBEST02_COMBODATEColumn As ModelColumn(Of Date, Date)
        Get
            Return _CUBEST02_COMBODATEColumn
        End Get
    End Property
    ''' <summary>
    ''' The five COMBOVARFIELD accessors start here. Unlike the two CUBEST02 properties, which read
    ''' the fields directly, the row view reads these columns through these public accessors.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' The row view displays the column returned here with the label COMBOVARFIELD.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOVARFIELD_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on the accessors return columns built from this view's own table. The row view
    ''' reaches each of them through these properties.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' The row view displays the column returned here with the label COMBOBOXDEF.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' This returns the view column over VALUE1, the table column tagged NULLALLOWED. It is Nothing
    ''' if read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE2Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE3, which AddColumns tags GALBETO.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE4Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE5, which AddColumns tags LKEY.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE6Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE7, which AddColumns tags VFMODE. VALUE6 before it is
    ''' tagged VFCNTX.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE8Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE9, which AddColumns tags WITHREFERENCE. VALUE8 before
    ''' it is tagged WITHDATE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE9Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE10Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE11, which AddColumns tags ATRTYPE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE11Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE12Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE13, which AddColumns tags UNITDECIMAL. VALUE12 before
    ''' it is tagged UNITID.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE13Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE14Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE15, which AddColumns tags UNITMAX. VALUE14 before it
    ''' is tagged UNITMIN.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE15Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE16Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE17Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE18, which AddColumns tags CURRENCYID.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE18Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE19Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE20, which AddColumns tags COLORGRADIENT. VALUE19
    ''' before it is tagged ISATTRIBUTE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE20Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE21Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column over VALUE22, which AddColumns tags WITHCOLORSCALE. VALUE21
    ''' before it is tagged UNITIDVALUE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE22Column
        End Get
    End Property
    ''' <summary>
    ''' This returns the last setting column, over VALUE23, which AddColumns tags ONLYONCE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUE23Column
        End Get
    End Property


#End Region

#Region "Row creation"
    ''' <summary>
    ''' The new row view is given this view as its container. That is what lets every
    ''' COMBOBOXDEFRowView accessor DirectCast _container to COMBOBOXDEFView.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The inner row must be a COMBOBOXDEFRow. CType throws InvalidCastException for a row of
        ' any other type, so this view can only wrap rows of COMBOBOXDEFTable.
        Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates, COMBOBOXDEFRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property
#End Region

#Region "Table"
    ''' <summary>
    ''' This nested table holds the stored COMBOBOXDEF rows: key columns, five descriptive strings,
    ''' 23 tagged setting strings and a GUID row identifier. The public constructor also links three
    ''' child value tables to it through named relations. Its NewRow produces COMBOBOXDEFRow objects
    ''' with the key already filled.
    ''' </summary>
    Public Class COMBOBOXDEFTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Collection Infos"
        ''' <summary>
        ''' Primary key column. Its default is Nothing, but InitRow fills it with the row identifier
        ''' for every row made through NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY is declared with no default and no tag. Neither InitRow nor any other code in
        ''' this table writes to it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is the only Integer column of the table, and the row's IDX property is typed to
        ''' match.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        ''' <summary>
        ''' The default is given as vbNullString, a null string reference, like PKEY's Nothing. The
        ''' other data columns pass no default.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", vbNullString)
        ''' <summary>
        ''' VALUEFIC through VALUEDB share their names with COMBOVARFIELD columns. That is why the
        ''' view prefixes each set with its table name.
        ''' </summary>
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' The declarations run in the same order AddColumns adds them. The ColFunction tags are
        ''' not given here but are attached right after each Columns.Add call.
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
        ''' <summary>
        ''' VALUE10 is declared like the others. The only thing that sets it apart is the PROTECT
        ''' tag it receives in AddColumns.
        ''' </summary>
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
        ''' <summary>
        ''' VALUE23 is the last declared data column. The GUID identifier column has no field of its
        ''' own and is created inside AddColumns.
        ''' </summary>
        Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23") 'Column Definitions for COMBOBOXDEF Child

#End Region

#Region "Creation & Init"
        ''' <summary>
        ''' Adds the columns and runs InitClass, but sets no parent table and creates no child
        ''' tables or relations. Clone builds on this constructor.
        ''' </summary>
        Protected Sub New()
            ' This base overload is given only the table name and no parent table. The public
            ' constructor, by contrast, passes its CUBEST02 parent as well.
            MyBase.New("COMBOBOXDEF")
            AddColumns()
            ' InitClass runs last, after every column exists.
            InitClass()
        End Sub
        ''' <summary>
        ''' Step order matters: columns first, then child tables, then the relations that need both,
        ''' and InitClass last.
        ''' </summary>
        Public Sub New(ByVal parentTable As CUBEST02View.CUBEST02Table)
            ' Only this constructor receives a parent table. Clone goes through the parameterless
            ' one, so a clone is created without this parent argument.
            MyBase.New("COMBOBOXDEF", parentTable)
            AddColumns()
            ' The child tables are built before the relations because each CreateRelation call
            ' fetches the child's ¤ParentRowIdentifier column by table name. AddColumns must also
            ' have run first, since the parent side of every relation is this table's
            ' ¤RowIdentifier column.
            CreateChildTables()
            ' Each relation is named "COMBOBOXDEF_" plus the child table name and joins this
            ' table's ¤RowIdentifier to the child's ¤ParentRowIdentifier. Each relation carries
            ' its own fixed "Key" value in its extended properties, and that value must stay with
            ' its relation if relations are renamed, reordered or added.
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00",
                Columns.Column("¤RowIdentifier"),
                Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier")).ExtendedProperties("Key") = ""
            ' All three relations share the same parent column, this table's ¤RowIdentifier. Only
            ' the child table name and the Key string differ between them.
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01",
                Columns.Column("¤RowIdentifier"),
                Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier")).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
            CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02",
                Columns.Column("¤RowIdentifier"),
                Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier")).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

            InitClass()
        End Sub

        ''' <summary>
        ''' The return type is the base ObroFen.Data.ModelTable, so a caller that needs
        ''' COMBOBOXDEFTable members on the clone has to cast it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parameterless constructor, so it has this table's columns
            ' but none of the child tables or relations made by the public constructor. Anything
            ' more comes from InitClone.
            Return InitClone(New COMBOBOXDEFTable)
        End Function

        ''' <summary>
        ''' This fixes the table's column order as PKEY, REFPKEY, IDX, the five VALUE columns,
        ''' VALUE1 to VALUE23, then ¤RowIdentifier, 32 columns in all. Both constructors call it
        ''' before any step that looks up a column by name.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is marked IsPKey in its declaration. InitRow writes each new row's identifier
            ' through PrimaryKeyColumn.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            ' VALUE through VALUEDB carry no ColFunction tag. The view mirrors them as
            ' COMBOBOXDEF_VALUE to COMBOBOXDEF_VALUEDB.
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            ' VALUE1 to VALUE23 are plain string columns. Their meaning is given only by the
            ' ColFunction tag attached here, one distinct tag per column. Moving a tag to another
            ' column changes which behaviour setting that column holds. The view's
            ' COMBOBOXDEF_VALUE1 to COMBOBOXDEF_VALUE23 columns follow the same numbering.
            Columns.Add(VALUE1Column) : VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            Columns.Add(VALUE2Column) : VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            Columns.Add(VALUE3Column) : VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE4Column) : VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            Columns.Add(VALUE5Column) : VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            Columns.Add(VALUE6Column) : VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            Columns.Add(VALUE7Column) : VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            Columns.Add(VALUE8Column) : VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Columns.Add(VALUE9Column) : VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            Columns.Add(VALUE10Column) : VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            Columns.Add(VALUE11Column) : VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            ' UNITID on VALUE12 begins a run of unit-named tags: UNITDECIMAL, UNITMIN, UNITMAX,
            ' then USEUNITMIN and USEUNITMAX on VALUE13 to VALUE17.
            Columns.Add(VALUE12Column) : VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            Columns.Add(VALUE13Column) : VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            Columns.Add(VALUE14Column) : VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            Columns.Add(VALUE15Column) : VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            Columns.Add(VALUE16Column) : VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            Columns.Add(VALUE17Column) : VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            Columns.Add(VALUE18Column) : VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            Columns.Add(VALUE19Column) : VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            Columns.Add(VALUE20Column) : VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            Columns.Add(VALUE21Column) : VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            Columns.Add(VALUE22Column) : VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            ' ONLYONCE is the 23rd and last tag. A new setting column would need its own field, an
            ' Add here with a tag no other column uses, a row property, and the matching view
            ' field, column and properties.
            Columns.Add(VALUE23Column) : VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE" 'Column Definitions for COMBOBOXDEF Child

            ' The GUID row identifier is added after all data columns. The relations and InitRow
            ' depend on it, so it must stay in AddColumns and keep its exact name, including the
            ' leading ¤ character.
            Columns.Add(New GuidColumn("¤RowIdentifier"))
            ' The identifier column is flagged through its extended properties. It is looked up by
            ' table and column name, so "COMBOBOXDEF" here must match the name this table was
            ' created with.
            Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub
        ''' <summary>
        ''' Creates the three child value tables with this table as their parent. The public
        ''' constructor then fetches them by name to build the relations. An override must still
        ''' produce tables named COMBOBOXDEF_VALUEST00 to COMBOBOXDEF_VALUEST02, or those lookups
        ''' find no child column.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Each child table constructor receives this table as its parent. The locals x, y and
            ' z are not read again, because the public constructor reaches the children afterwards
            ' through Column(childName, "¤ParentRowIdentifier").
            Dim x = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            Dim y = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            Dim z = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        ''' <summary>
        ''' Picks the view constructor from the runtime type of parentRow. With no parent you get a
        ''' root view over this table. A CUBEST02 row or row view gives the entries under that
        ''' CUBEST02 row. A COMBOBOXDEF row or row view gives entries nested under another entry.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' The parent row is tested before anything else, so a root view is returned whenever
            ' parentRow is Nothing, even if a parentRelation was passed in.
            If parentRow Is Nothing Then
                ' With no parent row the view is bound to this table directly, with no relation.
                Return New COMBOBOXDEFView(Me)
            ElseIf TypeOf parentRow Is CUBEST02View.CUBEST02RowView Then
                ' Each branch casts to exactly the type its TypeOf has just tested, so the CType
                ' succeeds. parentRelation is passed on to the chosen constructor unchanged.
                Return New COMBOBOXDEFView(CType(parentRow, CUBEST02View.CUBEST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is CUBEST02View.CUBEST02Table.CUBEST02Row Then
                Return New COMBOBOXDEFView(CType(parentRow, CUBEST02View.CUBEST02Table.CUBEST02Row), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                ' Passing a COMBOBOXDEF row view as the parent gives a view of entries nested
                ' under that entry, built through the constructor that takes COMBOBOXDEFRowView.
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            Else
                ' Parent rows of any type not listed above are left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row made through NewRow gets its primary key set to its own row identifier, so
            ' PKEY and ¤RowIdentifier start out equal. Code that assigns PKEY later makes the two
            ' differ for that row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            ' The same row object that came in is returned. That lets NewRow hand its caller the
            ' initialised row directly.
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' New rows go through InitRow so that each one starts with PKEY already set.
            Return InitRow(New COMBOBOXDEFRow(Me))
        End Function

        ''' <summary>
        ''' Must match the type NewRow below creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property
        ''' <summary>
        ''' This table reports its kind as enumTableKind.Are_Functional. The property is a constant
        ''' and returns that value for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Are_Functional
            End Get
        End Property

        ''' <summary>
        ''' This is the typed row of COMBOBOXDEFTable. Each property maps one table column onto the
        ''' base [Get] and [Set] calls, using the column field of the owning table.
        ''' </summary>
        Public Class COMBOBOXDEFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table's NewRow calls this constructor with Me, so the row's container is the
            ''' COMBOBOXDEFTable that created it.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' Every accessor casts _container to COMBOBOXDEFTable. The only constructor
                    ' takes that type, so the cast holds for rows created through it.
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY is declared without a default, unlike PKEY, and InitRow leaves it unset. Its
            ''' value comes only from code that writes this property or the column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This is the only Integer property, matching IDXColumn, which is declared as
            ''' ModelColumn(Of Integer). Every other property in this row is String.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE reads the column declared with vbNullString as its default. The view shows
            ''' this column as COMBOBOXDEF_DESC.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last of the five untagged descriptive columns. The view shows it
            ''' under the label COMBOBOXDEF.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 reads and writes the column tagged NULLALLOWED. What the setting means comes
            ''' from that tag, not from the property name.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE2 reads and writes the column tagged INSTEADOFNULL.
            ''' </summary>
            Public Property VALUE2() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE3 reads and writes the column tagged GALBETO.
            ''' </summary>
            Public Property VALUE3() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE4 reads and writes the column tagged SQMODE.
            ''' </summary>
            Public Property VALUE4() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE5 reads and writes the column tagged LKEY.
            ''' </summary>
            Public Property VALUE5() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE6 reads and writes the column tagged VFCNTX.
            ''' </summary>
            Public Property VALUE6() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE7 reads and writes the column tagged VFMODE.
            ''' </summary>
            Public Property VALUE7() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE8 reads and writes the column tagged WITHDATE.
            ''' </summary>
            Public Property VALUE8() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE9 reads and writes the column tagged WITHREFERENCE.
            ''' </summary>
            Public Property VALUE9() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE10 reads and writes the column tagged PROTECT.
            ''' </summary>
            Public Property VALUE10() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE11 reads and writes the column tagged ATRTYPE.
            ''' </summary>
            Public Property VALUE11() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE12 reads and writes the column tagged UNITID.
            ''' </summary>
            Public Property VALUE12() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE13 reads and writes the column tagged UNITDECIMAL.
            ''' </summary>
            Public Property VALUE13() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE14 reads and writes the column tagged UNITMIN. Like every setting column it is
            ''' a String, whatever its content looks like.
            ''' </summary>
            Public Property VALUE14() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE15 reads and writes the column tagged UNITMAX.
            ''' </summary>
            Public Property VALUE15() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE16 reads and writes the column tagged USEUNITMIN.
            ''' </summary>
            Public Property VALUE16() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE17 reads and writes the column tagged USEUNITMAX.
            ''' </summary>
            Public Property VALUE17() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE18 reads and writes the column tagged CURRENCYID.
            ''' </summary>
            Public Property VALUE18() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE19 reads and writes the column tagged ISATTRIBUTE.
            ''' </summary>
            Public Property VALUE19() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE20 reads and writes the column tagged COLORGRADIENT.
            ''' </summary>
            Public Property VALUE20() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE21 reads and writes the column tagged UNITIDVALUE.
            ''' </summary>
            Public Property VALUE21() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE22 reads and writes the column tagged WITHCOLORSCALE.
            ''' </summary>
            Public Property VALUE22() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE23 reads and writes the column tagged ONLYONCE, the last property of the row.
            ''' </summary>
            Public Property VALUE23() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column, value)
                End Set
            End Property
        End Class
#End Region

    End Class
#End Region

#Region "Row"
    Partial Public Class COMBOBOXDEFRowView
        Inherits ModelRowView

#Region "Parent Columns"
        <System.ComponentModel.DisplayNameAttribute("CUBEST02_COMBOBOXVALUE")>
        Public Property CUBEST02_COMBOBOXVALUE() As String
            Get
                ' The two parent column properties read the protected fields directly, while the
                ' others go through the public column properties. Both paths reach the same column
                ' object.
                Return [Get](DirectCast(_container, COMBOBOXDEFView)._CUBEST02_COMBOBOXVALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView)._CUBEST02_COMBOBOXVALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is typed Date and reads the CUBEST02 date column through the view's
        ''' protected field, just as the CUBEST02_COMBOBOXVALUE property above does.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("CUBEST02_COMBODATE")>
        Public Property CUBEST02_COMBODATE() As Date
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView)._CUBEST02_COMBODATEColumn)
            End Get
            Set(value As Date)
                [Set](DirectCast(_container, COMBOBOXDEFView)._CUBEST02_COMBODATEColumn, value)
            End Set
        End Property
#End Region

        ' Parent Column Values for COMBOBOXDEF Child
        <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE() As String
            Get
                ' Shown as COMBOVARFIELD_DESC rather than under its property name. Components that
                ' read DisplayNameAttribute, such as property grids and bound grid headers, use
                ' that label, while code binds by the property name.
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Here the display name equals the property name. Among the COMBOVARFIELD properties, only
        ''' VALUE and VALUEDB are given a different label.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The label COMBOVARFIELD_VALUEQMODE is the same as the view column name built in
        ''' CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The VALUEDB column of COMBOVARFIELD is shown simply as COMBOVARFIELD.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

        ' Column Values for COMBOBOXDEF Child
        <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE() As String
            Get
                ' Shown as COMBOBOXDEF_DESC, the same pattern as COMBOVARFIELD_VALUE above.
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(value As String)
                ' A write goes through COMBOBOXDEF_VALUEColumn to the VALUE column of the
                ' underlying COMBOBOXDEF table row.
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' From here the display names drop the COMBOBOXDEF_ prefix. For example,
        ''' COMBOBOXDEF_VALUEFIC shows as VALUEFIC and COMBOBOXDEF_VALUE1 as VALUE1, matching the
        ''' table's own column names.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The VALUEDB column of this table is shown simply as COMBOBOXDEF.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This reads and writes the view column COMBOBOXDEF_VALUE1, the 13th column of the view,
        ''' which wraps the NULLALLOWED-tagged table column. The label VALUE1 repeats the table
        ''' column name, not the tag.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE1")>
        Public Property COMBOBOXDEF_VALUE1() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE2")>
        Public Property COMBOBOXDEF_VALUE2() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE3")>
        Public Property COMBOBOXDEF_VALUE3() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE4")>
        Public Property COMBOBOXDEF_VALUE4() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE5")>
        Public Property COMBOBOXDEF_VALUE5() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE6 is the 18th view column (12 + 6) and wraps the table column tagged
        ''' VFCNTX.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE6")>
        Public Property COMBOBOXDEF_VALUE6() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE7")>
        Public Property COMBOBOXDEF_VALUE7() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE8")>
        Public Property COMBOBOXDEF_VALUE8() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE9")>
        Public Property COMBOBOXDEF_VALUE9() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE10 is the 22nd view column and wraps the table column tagged PROTECT.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE10")>
        Public Property COMBOBOXDEF_VALUE10() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE11")>
        Public Property COMBOBOXDEF_VALUE11() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE12")>
        Public Property COMBOBOXDEF_VALUE12() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE13")>
        Public Property COMBOBOXDEF_VALUE13() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE14 is the 26th view column and wraps the table column tagged UNITMIN.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE14")>
        Public Property COMBOBOXDEF_VALUE14() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE15")>
        Public Property COMBOBOXDEF_VALUE15() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE16")>
        Public Property COMBOBOXDEF_VALUE16() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE17")>
        Public Property COMBOBOXDEF_VALUE17() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE18 is the 30th view column and wraps the table column tagged
        ''' CURRENCYID.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE18")>
        Public Property COMBOBOXDEF_VALUE18() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE19")>
        Public Property COMBOBOXDEF_VALUE19() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE20")>
        Public Property COMBOBOXDEF_VALUE20() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE21 is the 33rd view column and wraps the table column tagged
        ''' UNITIDVALUE.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE21")>
        Public Property COMBOBOXDEF_VALUE21() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayNameAttribute("VALUE22")>
        Public Property COMBOBOXDEF_VALUE22() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE23 is the 35th and last view column and wraps the table column tagged
        ''' ONLYONCE. Its label VALUE23 follows the same pattern as the other setting properties.
        ''' </summary>
        <System.ComponentModel.DisplayNameAttribute("VALUE23")>
        Public Property COMBOBOXDEF_VALUE23() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
            End Set
        End Property


    End Class

#End Region

End Class
End Namespace
