Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.RQEL

''' <summary>
''' COMBOBOXDEFView flattens one COMBOBOXDEF row and columns from the RQELST01 and COMBOVARFIELD
''' tables into a single view row of 35 columns. The nested COMBOBOXDEFTable stores the definition
''' rows, and its CreateView picks which constructor of this view to use for a given parent.
''' CreateColumns then wraps source columns in the view columns held by the protected fields.
''' COMBOBOXDEFRowView reads and writes every value through those fields. NewRow and RowType must
''' agree on COMBOBOXDEFRowView.
''' </summary>
Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These fields stay Nothing until CreateColumns assigns them, and the properties below return
    ''' them as they are. Replacing a field after CreateColumns leaves Columns holding the old
    ''' instance.
    ''' </summary>
    Protected _RQELST01_COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The two DateTime type arguments match the DateTime row-view property RQELST01_COMBODATE.
    ''' Changing them means changing that property, the public RQELST01_COMBODATEColumn property and
    ''' the constructor call in CreateColumns together.
    ''' </summary>
    Protected _RQELST01_COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' From here down to VALUE23 the fields follow COMBOBOXDEFTable's own columns: VALUE through
    ''' VALUEDB, then VALUE1 through VALUE23. PKEY, REFPKEY and IDX get no view column, so a view
    ''' row cannot read or set them, and code that needs them must go to the underlying
    ''' COMBOBOXDEFRow.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbered fields carry the same number as the table columns they wrap. For example,
    ''' COMBOBOXDEF_VALUE12 belongs with VALUE12Column, which AddColumns marks UNITID. A new
    ''' numbered column needs a table field, a field here, a pair of lines in CreateColumns, a
    ''' property below and a row-view property.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE10Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE12Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE17Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE23Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields wrap columns of the COMBOVARFIELD table from RQELST01View, not of
    ''' COMBOBOXDEFTable, although their suffixes repeat the first five COMBOBOXDEF_ fields. The
    ''' prefix alone keeps each view column name unique, as with COMBOBOXDEF_VALUEFIC against
    ''' COMBOVARFIELD_VALUEFIC.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' A view over the whole table, with no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' COMBOBOXDEFTable.CreateView uses this overload when it is handed no parent row. No
        ' relation is passed, so no parent limits the rows this view covers.
        MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' The parent can be an RQELST01 row view or raw row, or a COMBOBOXDEF row view or raw row.
    ''' Every overload names the view "COMBOBOXDEF", the same name the table uses.
    ''' </summary>
    Public Sub New(ByVal parentRow As RQELST01View.RQELST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' CreateView chooses this overload when the parent is an RQELST01RowView. The relation
        ' goes unchanged to the base, and the base alone decides how the parent limits the rows.
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This overload does the same for a raw RQELST01Row instead of its view row. CreateView tests
    ''' for the row-view type before this one.
    ''' </summary>
    Public Sub New(ByVal parentRow As RQELST01View.RQELST01Table.RQELST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A COMBOBOXDEFRowView can itself be the parent, so a view of this type can sit below a row of
    ''' another view of the same type. The relation again selects which rows belong to it.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the counterpart for a raw COMBOBOXDEFRow and is reached from the last typed branch
    ''' of CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub


    ''' <summary>
    ''' CreateColumns builds all 35 view columns: 2 from RQELST01, 28 from COMBOBOXDEF and 5 from
    ''' COMBOVARFIELD. Each view column is named from the source table prefix plus the source column
    ''' name and wraps that source column; for example, COMBOBOXDEF_VALUE3 wraps
    ''' theTable.VALUE3Column. It must have run before any row-view property is used, because every
    ''' one of those properties goes through the fields assigned here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The three tables are fetched by name. DirectCast throws InvalidCastException if a name
        ' maps to a table of another type. A missing name yields Nothing, which fails at the first
        ' column access below.
        Dim parentTable As RQELST01View.RQELST01Table = DirectCast(Me.Tables("RQELST01"), RQELST01View.RQELST01Table)
        ' The literal "COMBOBOXDEF" here is the same one COMBOBOXDEFTable passes to MyBase.New and
        ' the view constructors pass to theirs. A rename has to change every copy, or this lookup
        ' no longer finds the table.
        Dim theTable As COMBOBOXDEFTable = DirectCast(Me.Tables("COMBOBOXDEF"), COMBOBOXDEFTable)
        ' childTable's type comes from RQELST01View, so its VALUE through VALUEDB columns are
        ' fields of that class. This method relies only on those five column members existing
        ' there.
        Dim childTable As RQELST01View.COMBOVARFIELDTable = DirectCast(Me.Tables("COMBOVARFIELD"), RQELST01View.COMBOVARFIELDTable)

        ' The columns are added in three groups: parent RQELST01 columns first, then this table's,
        ' then COMBOVARFIELD's. Each field is assigned before it is added, so the matching
        ' property returns the same instance that sits in Columns.
        Me._RQELST01_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("RQELST01_COMBOBOXVALUE", parentTable.COMBOBOXVALUEColumn)
        ' Each field is assigned and then added on consecutive lines. Without the Add, the
        ' property would return a column that Columns does not hold. Without the assignment,
        ' Columns would hold a column that the property never returns.
        Me.Columns.Add(Me._RQELST01_COMBOBOXVALUEColumn)
        ' This is the only DateTime column and the only one built with the four-argument
        ' constructor. The row-view property is typed DateTime, a value type, so it cannot hand
        ' back Nothing for an absent date.
        Me._RQELST01_COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("RQELST01_COMBODATE", parentTable.COMBODATEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._RQELST01_COMBODATEColumn)
        ' theTable.VALUEColumn is a ReadOnly field of the table instance fetched above. The view
        ' column is therefore given the very object that the table's AddColumns put into the
        ' table's Columns.
        Me._COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", theTable.VALUEColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEColumn)
        ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB follow VALUE in the same order as
        ' the table adds them. None of these four carries a ColFunction marker in the table.
        Me._COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", theTable.VALUEFICColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEFICColumn)
        Me._COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", theTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEQMODEColumn)
        Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", theTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        ' COMBOBOXDEF_VALUEDB is the column the row view exposes under the display name that
        ' equals the table name itself.
        Me._COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", theTable.VALUEDBColumn)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUEDBColumn)
        ' The numbered columns run from 1 to 23, and on each line the name string and the source
        ' field must carry the same number. The compiler cannot catch a pair such as
        ' "COMBOBOXDEF_VALUE7" with VALUE8Column, because both columns have the same type. The row
        ' view would then show VALUE8's data under its VALUE7 property.
        Me._COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", theTable.VALUE1Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE1Column)
        ' No ColFunction marker is set on any view column in this method. The markers exist only
        ' on the table columns these view columns wrap, so code looking for a marker has to reach
        ' the table column.
        Me._COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", theTable.VALUE2Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE2Column)
        Me._COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", theTable.VALUE3Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE3Column)
        Me._COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", theTable.VALUE4Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE4Column)
        Me._COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", theTable.VALUE5Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE5Column)
        Me._COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", theTable.VALUE6Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE6Column)
        Me._COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", theTable.VALUE7Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE7Column)
        Me._COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", theTable.VALUE8Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE8Column)
        Me._COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", theTable.VALUE9Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE9Column)
        Me._COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", theTable.VALUE10Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE10Column)
        Me._COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", theTable.VALUE11Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE11Column)
        ' VALUE12 through VALUE17 are the columns the table marks with the UNIT group of markers.
        ' They are wrapped here exactly like the others, in number order.
        Me._COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", theTable.VALUE12Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE12Column)
        Me._COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", theTable.VALUE13Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE13Column)
        Me._COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", theTable.VALUE14Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE14Column)
        Me._COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", theTable.VALUE15Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE15Column)
        Me._COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", theTable.VALUE16Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE16Column)
        Me._COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", theTable.VALUE17Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE17Column)
        Me._COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", theTable.VALUE18Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE18Column)
        Me._COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", theTable.VALUE19Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE19Column)
        Me._COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", theTable.VALUE20Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE20Column)
        Me._COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", theTable.VALUE21Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE21Column)
        Me._COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", theTable.VALUE22Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE22Column)
        ' VALUE23 is the last COMBOBOXDEF_ column. Every column after it wraps a childTable column
        ' instead of a theTable column.
        Me._COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", theTable.VALUE23Column)
        Me.Columns.Add(Me._COMBOBOXDEF_VALUE23Column)
        ' childTable is the COMBOVARFIELD table declared in RQELST01View. Its five columns appear
        ' here under the COMBOVARFIELD_ prefix and use the same names as this table's VALUE
        ' through VALUEDB.
        Me._COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", childTable.VALUEColumn)
        ' The COMBOVARFIELD_ columns follow the same assign-then-add pairing as above, so dropping
        ' either line of a pair has the same effect described there.
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEColumn)
        Me._COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", childTable.VALUEFICColumn)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEFICColumn)
        Me._COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", childTable.VALUEQMODEColumn)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEQMODEColumn)
        Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        ' This is the last of the 35 columns and the last use of childTable. The three table
        ' locals end with the method, and afterwards the view reaches the source columns only
        ' through the wrapper fields.
        Me._COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", childTable.VALUEDBColumn)
        Me.Columns.Add(Me._COMBOVARFIELD_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Returns Nothing until CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property RQELST01_COMBOBOXVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' The properties below only return their fields. The row view calls them on every Get
            ' and Set, so a row-view access made before CreateColumns hands Nothing as the column
            ' to Get or Set.
            Return Me._RQELST01_COMBOBOXVALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' This is the only accessor typed ModelColumn(Of DateTime, DateTime). The row view's DateTime
    ''' property is declared against exactly this type, so the two change together.
    ''' </summary>
    Public ReadOnly Property RQELST01_COMBODATEColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return Me._RQELST01_COMBODATEColumn
        End Get
    End Property
    ''' <summary>
    ''' The COMBOBOXDEF_ accessors from here to VALUE23 return the wrapper columns built in
    ''' CreateColumns, not the table's own column fields. Code that needs the table column itself,
    ''' for example to read its ColFunction marker, goes to COMBOBOXDEFTable instead.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUEDBColumn
        End Get
    End Property
    ''' <summary>
    ''' The numbered accessors are in number order, matching the fields, the CreateColumns pairs and
    ''' the row-view properties. Removing one breaks the row-view property that reads it.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE2Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE3Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE4Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE5Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE6Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE7Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE8Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE9Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE10Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE11Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE12Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE13Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE14Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE15Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE16Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE17Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE18Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE19Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE20Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE21Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE22Column
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOBOXDEF_VALUE23Column
        End Get
    End Property
    ''' <summary>
    ''' These five accessors return the wrappers around childTable's columns, so they belong to the
    ''' COMBOVARFIELD table and not to COMBOBOXDEF rows, despite the shared suffixes.
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._COMBOVARFIELD_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' The view draws columns from RQELST01 and COMBOVARFIELD as well as from its own table, so it
    ''' registers load handlers on both. The base call covers the loadable passed in. CType throws
    ''' InvalidCastException if either table does not implement ILoadable.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ' The shared form of AddLoadedHandler takes this view as its first argument. RQELST01 is
        ' fetched by name again here, since the locals of CreateColumns are not kept.
        ModelView.AddLoadedHandler(Me, CType(Me.Tables("RQELST01"), ObroFen.Interfaces.ILoadable))
        ' These two calls cover the two source tables other than COMBOBOXDEF that CreateColumns
        ' draws columns from.
        ModelView.AddLoadedHandler(Me, CType(Me.Tables("COMBOVARFIELD"), ObroFen.Interfaces.ILoadable))
    End Sub

    ''' <summary>
    ''' Only inner rows of type COMBOBOXDEFRow are accepted; any other row type makes DirectCast
    ''' throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The view passes itself as the first argument. The fully qualified cast names the nested
        ' COMBOBOXDEFRow of this file's own COMBOBOXDEFTable, the type that
        ' COMBOBOXDEFTable.NewRow creates.
        Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' This must name the type that NewRow creates. A subclass that returns a different row view
    ''' has to override both members together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEFRowView)
        End Get
    End Property

    ''' <summary>
    ''' This table holds the definition rows: PKEY as primary key, REFPKEY, IDX, VALUE through
    ''' VALUEDB, twenty-three numbered VALUE columns and the guid ¤RowIdentifier.
    ''' </summary>
    Public Class COMBOBOXDEFTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Field initializers run after MyBase.New returns and before the rest of the constructor
        ''' body. These columns are therefore Nothing while the base constructor runs, and are ready
        ''' by the time AddColumns adds them. Each table instance gets its own column objects, so
        ''' rows must always use the columns of their own table.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY has no column in the view. CreateColumns leaves it out along with PKEY and IDX,
        ''' so only the table row's REFPKEY property reaches it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX uses ModelColumn(Of Integer), so the row's IDX property is typed Integer and, as a
        ''' value type, cannot return Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
        ''' <summary>
        ''' VALUE through VALUEDB are the five column names that the COMBOVARFIELD table also has.
        ''' The view exposes both sets, one under the COMBOBOXDEF_ prefix and one under
        ''' COMBOVARFIELD_.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' The numbered columns get their ColFunction markers in AddColumns, not here. The
        ''' initializer only creates each column with its name.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
        Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)
        Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)
        Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)
        Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)
        Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)
        Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)
        Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)
        Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)
        Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)
        Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)
        Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)
        Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)
        Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)
        Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)
        Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)
        Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18", Nothing)
        Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19", Nothing)
        Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20", Nothing)
        Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21", Nothing)
        Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22", Nothing)
        Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23", Nothing)

        ''' <summary>
        ''' Within this file only Clone calls this constructor. It adds the columns but creates no
        ''' child tables and no relations, so anything a clone needs beyond the columns has to come
        ''' from InitClone.
        ''' </summary>
        Protected Sub New()
            ' The constructor is Protected, so code outside the class and its subclasses cannot
            ' build a bare table this way; Clone reaches it from inside.
            MyBase.New("COMBOBOXDEF")
            ' AddColumns runs first, so the guid column and its IsGuidColumn flag exist before
            ' InitClass runs.
            AddColumns()
            ' InitClass is the last step of both constructors and runs only once every column is
            ' in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' The order is columns, then child tables, then relations, then InitClass. The relations
        ''' depend on the first two steps, so the sequence cannot be reshuffled.
        ''' </summary>
        Public Sub New(ByVal parentTable As RQELST01View.RQELST01Table)
            ' The parent table goes to the base together with the name. This is the constructor
            ' that places COMBOBOXDEF below RQELST01, and the only one that builds child tables
            ' and relations.
            MyBase.New("COMBOBOXDEF", parentTable)
            AddColumns()
            CreateChildTables()
            ' One variable holds each relation just long enough to set its Key. Nothing keeps it
            ' once the constructor returns.
            Dim theDataRelation As ObroFen.Data.ModelRelation
            ' Each relation links a child row's ¤ParentRowIdentifier to this table's
            ' ¤RowIdentifier, so child rows follow the row's guid column and not PKEY. The lookups
            ' here need the ¤RowIdentifier column from AddColumns and the child table from
            ' CreateChildTables. If either call moves below this point, the lookup has nothing to
            ' find.
            theDataRelation = Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True)
            ' Each Key is written on the relation returned by the line above, so the
            ' CreateRelation and Key lines must stay in pairs. Moving a Key line below the next
            ' CreateRelation would put that key on the wrong relation.
            theDataRelation.ExtendedProperties("Key") = ""
            ' Each relation name is "COMBOBOXDEF_" followed by the child table name. Here that
            ' gives COMBOBOXDEF_COMBOBOXDEF_VALUEST01 for the child table COMBOBOXDEF_VALUEST01.
            theDataRelation = Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True)
            theDataRelation.ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
            ' The third relation links COMBOBOXDEF_VALUEST02 in the same way, through its
            ' ¤ParentRowIdentifier.
            theDataRelation = Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True)
            theDataRelation.ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
            ' InitClass runs only after all three relations exist.
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built through the parameterless constructor, so it starts without a parent
        ''' table, child tables or relations before InitClone works on it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives the freshly built table, and its result is returned as is; this
            ' override adds no step of its own.
            Return MyBase.InitClone(New COMBOBOXDEFTable)
        End Function

        ''' <summary>
        ''' Each constructor calls AddColumns exactly once, right after MyBase.New, so the column
        ''' fields are already set by their initializers when they are added. A second call on the
        ''' same table would try to add the same column objects again.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY goes in first, followed by REFPKEY and IDX, and then the string columns in the
            ' order they are declared.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            ' From VALUE1 onward, each Add is followed at once by the marker line for the same
            ' column.
            Me.Columns.Add(VALUE1Column)
            ' The ColFunction markers are the only place in this file that says what a numbered
            ' VALUE column holds. They run from NULLALLOWED on VALUE1 to ONLYONCE on VALUE23.
            ' Moving a marker to another column relabels whatever that column holds. VALUE through
            ' VALUEDB carry no marker.
            VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
            Me.Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE4Column)
            VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
            Me.Columns.Add(VALUE5Column)
            ' The marker is written on the column object itself. That is the same object the
            ' view's COMBOBOXDEF_VALUE5 column wraps, so a marker change here affects every view
            ' over this table.
            VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
            Me.Columns.Add(VALUE6Column)
            VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
            Me.Columns.Add(VALUE7Column)
            VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
            Me.Columns.Add(VALUE8Column)
            VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
            Me.Columns.Add(VALUE9Column)
            VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
            Me.Columns.Add(VALUE10Column)
            VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
            Me.Columns.Add(VALUE11Column)
            VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
            Me.Columns.Add(VALUE12Column)
            ' VALUE12 through VALUE17 carry a run of related markers on consecutive columns:
            ' UNITID, UNITDECIMAL, UNITMIN, UNITMAX, USEUNITMIN and USEUNITMAX.
            VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
            Me.Columns.Add(VALUE13Column)
            VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
            Me.Columns.Add(VALUE14Column)
            VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
            Me.Columns.Add(VALUE15Column)
            VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
            Me.Columns.Add(VALUE16Column)
            VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
            Me.Columns.Add(VALUE17Column)
            VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
            Me.Columns.Add(VALUE18Column)
            VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
            Me.Columns.Add(VALUE19Column)
            VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
            Me.Columns.Add(VALUE20Column)
            VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
            Me.Columns.Add(VALUE21Column)
            ' UNITIDVALUE on VALUE21 is a different marker from UNITID on VALUE12. They differ
            ' only by suffix, so a lookup by marker must compare the full string.
            VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
            Me.Columns.Add(VALUE22Column)
            VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
            Me.Columns.Add(VALUE23Column)
            ' ONLYONCE on VALUE23 is the last marker. The guid column added next gets the
            ' IsGuidColumn flag instead of a ColFunction.
            VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"


            ' The guid column is added after all data columns. InitRow and the three child
            ' relations both depend on it, and both constructors reach it only through AddColumns.
            Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier"))
            ' This looks the column up by the table name "COMBOBOXDEF", which is also the name
            ' given to MyBase.New. The two strings must stay equal. If the table is renamed in one
            ' place only, the flag is never set on the column added just above.
            Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub

        ''' <summary>
        ''' Each child table receives this table as its parent and is not kept in a variable
        ''' afterwards. The relations in the constructor reach them only by table name, so this has
        ''' to run before them. An override that leaves out a child leaves that child's relation
        ''' with no table to find.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' Passing Me is the only link this method makes. Nothing here adds the new table to a
            ' collection, so the link to this table comes from the child table's own constructor.
            Dim theTable0 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
            ' The child tables are created in the order 00, 01, 02, the same order the constructor
            ' then builds their relations.
            Dim theTable1 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
            Dim theTable2 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
        End Sub

        ''' <summary>
        ''' The checks run in order and the first match wins. For example, a COMBOBOXDEFRow parent
        ''' passes the first four tests and reaches the overload that takes
        ''' COMBOBOXDEFTable.COMBOBOXDEFRow. A parent of any other type goes to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent gives a view built on the table alone, not tied to any parent row.
            If parentRow Is Nothing Then
                ' parentRelation is not used in this branch, so a relation passed with a Nothing
                ' parent has no effect.
                Return New COMBOBOXDEFView(Me)
            ElseIf TypeOf parentRow Is RQELST01View.RQELST01RowView Then
                ' The TypeOf test has just confirmed the type, so this DirectCast cannot throw.
                Return New COMBOBOXDEFView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PI.RQEL.RQELST01View.RQELST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is RQELST01View.RQELST01Table.RQELST01Row Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PI.RQEL.RQELST01View.RQELST01Table.RQELST01Row), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFRow Then
                Return New COMBOBOXDEFView(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            Else
                ' For parent types this table does not recognize, the base decides which view to
                ' build.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every row created through NewRow starts with its primary key equal to its own row
            ' identifier, so the key is filled before any caller sets it. A caller that assigns
            ' PKEY later changes the key but not ¤RowIdentifier, and the child relations go by the
            ' latter.
            result(PrimaryKeyColumn) = result.RowIdentifier
            ' The same row object comes back, now with its primary key set.
            Return result
        End Function

        ''' <summary>
        ''' NewRow always passes through InitRow, so rows obtained here already carry their primary
        ''' key. A row built directly with New COMBOBOXDEFRow skips that step.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The new row is built on Me and then passed through InitRow before the caller sees
            ' it.
            Return InitRow(New COMBOBOXDEFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This must name the type that NewRow builds, COMBOBOXDEFRow. A subclass that
                ' builds another row type has to change both members.
                Return GetType(COMBOBOXDEFRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' The value is a constant, the same for every instance and independent of any
                ' parent table.
                Return PatConstants.enumTableKind.BaseType
            End Get
        End Property

        ''' <summary>
        ''' This is the typed row. Every property casts _container to COMBOBOXDEFTable, so a row
        ''' whose container is another table type throws InvalidCastException on any access.
        ''' </summary>
        Public Class COMBOBOXDEFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The parameter type limits direct construction to COMBOBOXDEFTable instances, which
            ''' matches the casts in every property below.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEFTable)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' Each accessor fetches the column from the container table at call time. A row
            ''' therefore always uses its own table's column objects, as the rule on the column
            ''' fields requires.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer column in the table; all the others hold strings.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The view exposes this column as COMBOBOXDEF_VALUE and shows it under the display
            ''' name COMBOBOXDEF_DESC.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' In the view this column becomes COMBOBOXDEF_VALUEDB, whose display name is the table
            ''' name alone.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1's column carries the marker NULLALLOWED. The property does not read the
            ''' marker; it only gets and sets the string.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE2's column carries INSTEADOFNULL. The property reads and writes the raw string
            ''' only.
            ''' </summary>
            Public Property VALUE2() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE2Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE3's column carries GALBETO.
            ''' </summary>
            Public Property VALUE3() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE3Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE4's column carries SQMODE.
            ''' </summary>
            Public Property VALUE4() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE4Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE5's column carries LKEY.
            ''' </summary>
            Public Property VALUE5() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE5Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE6's column carries VFCNTX.
            ''' </summary>
            Public Property VALUE6() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE6Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE7's column carries VFMODE.
            ''' </summary>
            Public Property VALUE7() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE7Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE8's column carries WITHDATE. The value is still a string, so no date conversion
            ''' happens here.
            ''' </summary>
            Public Property VALUE8() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE8Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE9's column carries WITHREFERENCE.
            ''' </summary>
            Public Property VALUE9() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE9Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE10's column carries PROTECT. This property applies no protection of its own,
            ''' and its setter writes whatever it is given.
            ''' </summary>
            Public Property VALUE10() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE10Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE11's column carries ATRTYPE.
            ''' </summary>
            Public Property VALUE11() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE11Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE11Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE12's column carries UNITID, the first of the UNIT group.
            ''' </summary>
            Public Property VALUE12() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE12Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE12Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE13's column carries UNITDECIMAL. The value is stored as a string, not as a
            ''' number.
            ''' </summary>
            Public Property VALUE13() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE13Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE13Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE14's column carries UNITMIN, and the value is held as a string.
            ''' </summary>
            Public Property VALUE14() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE14Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE14Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE15's column carries UNITMAX, and the value is held as a string.
            ''' </summary>
            Public Property VALUE15() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE15Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE15Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE16's column carries USEUNITMIN.
            ''' </summary>
            Public Property VALUE16() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE16Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE16Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE17's column carries USEUNITMAX, the last of the UNIT group.
            ''' </summary>
            Public Property VALUE17() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE17Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE17Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE18's column carries CURRENCYID.
            ''' </summary>
            Public Property VALUE18() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE18Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE18Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE19's column carries ISATTRIBUTE. Like every numbered column it is typed String,
            ''' not Boolean.
            ''' </summary>
            Public Property VALUE19() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE19Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE19Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE20's column carries COLORGRADIENT.
            ''' </summary>
            Public Property VALUE20() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE20Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE20Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE21's column carries UNITIDVALUE.
            ''' </summary>
            Public Property VALUE21() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE21Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE21Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE22's column carries WITHCOLORSCALE.
            ''' </summary>
            Public Property VALUE22() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE22Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE22Column, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE23's column carries ONLYONCE, the last of the markers.
            ''' </summary>
            Public Property VALUE23() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE23Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE23Column, value)
                End Set
            End Property


        End Class
    End Class

    Partial Public Class COMBOBOXDEFRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' This is the typed view row, and its class is declared Partial, so other partial
        ''' declarations can add members. DisplayName sets the name shown to TypeDescriptor-based
        ''' consumers such as property grids, and several of these names differ from the property
        ''' names. Every getter and setter casts _container to COMBOBOXDEFView, so a row held by
        ''' another view type throws InvalidCastException.
        ''' </summary>
        <System.ComponentModel.DisplayName("RQELST01_COMBOBOXVALUE")>
        Public Property RQELST01_COMBOBOXVALUE() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).RQELST01_COMBOBOXVALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).RQELST01_COMBOBOXVALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("RQELST01_COMBODATE")>
        Public Property RQELST01_COMBODATE() As DateTime
            Get
                ' The setter takes a DateTime too, so neither direction can express an absent date
                ' through this property.
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).RQELST01_COMBODATEColumn)
            End Get
            Set(ByVal value As DateTime)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).RQELST01_COMBODATEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as COMBOBOXDEF_DESC, not under its property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The COMBOBOXDEF_ option columns drop their prefix in display names, while the
        ''' COMBOVARFIELD_ columns at the end keep theirs. The two groups therefore never share a
        ''' display name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as plain COMBOBOXDEF.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' From VALUE1 on, the display name is the table's own column name while the property keeps
        ''' the COMBOBOXDEF_ prefix. A grid then labels each column with the name of the table
        ''' column that carries the ColFunction marker.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property COMBOBOXDEF_VALUE1() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE2")>
        Public Property COMBOBOXDEF_VALUE2() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE3")>
        Public Property COMBOBOXDEF_VALUE3() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE4")>
        Public Property COMBOBOXDEF_VALUE4() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE5")>
        Public Property COMBOBOXDEF_VALUE5() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE6")>
        Public Property COMBOBOXDEF_VALUE6() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE7")>
        Public Property COMBOBOXDEF_VALUE7() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE8 reads the view column that wraps VALUE8Column, the column marked
        ''' WITHDATE. The property type stays String, unlike RQELST01_COMBODATE.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE8")>
        Public Property COMBOBOXDEF_VALUE8() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE9")>
        Public Property COMBOBOXDEF_VALUE9() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE10")>
        Public Property COMBOBOXDEF_VALUE10() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE11")>
        Public Property COMBOBOXDEF_VALUE11() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE12")>
        Public Property COMBOBOXDEF_VALUE12() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE13")>
        Public Property COMBOBOXDEF_VALUE13() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE14")>
        Public Property COMBOBOXDEF_VALUE14() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE15")>
        Public Property COMBOBOXDEF_VALUE15() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE16")>
        Public Property COMBOBOXDEF_VALUE16() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE17")>
        Public Property COMBOBOXDEF_VALUE17() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE18")>
        Public Property COMBOBOXDEF_VALUE18() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE19")>
        Public Property COMBOBOXDEF_VALUE19() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE20")>
        Public Property COMBOBOXDEF_VALUE20() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE21")>
        Public Property COMBOBOXDEF_VALUE21() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("VALUE22")>
        Public Property COMBOBOXDEF_VALUE22() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
            End Set
        End Property
        ''' <summary>
        ''' COMBOBOXDEF_VALUE23 is the last COMBOBOXDEF_ property. The properties after it read the
        ''' columns built from childTable.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE23")>
        Public Property COMBOBOXDEF_VALUE23() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as COMBOVARFIELD_DESC, not under its property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The COMBOVARFIELD_ display names equal their property names, except VALUE and VALUEDB,
        ''' which are shown as COMBOVARFIELD_DESC and COMBOVARFIELD.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as plain COMBOVARFIELD.
        ''' </summary>
        <System.ComponentModel.DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

    End Class
End Class
End Namespace
