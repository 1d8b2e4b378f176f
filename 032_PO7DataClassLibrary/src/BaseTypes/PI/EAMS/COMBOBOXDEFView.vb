' Declares a view that presents, for each COMBOBOXDEF row, columns drawn from three tables: the
' EAMSST02 master, COMBOBOXDEF itself and COMBOVARFIELD. The table and row classes beneath the
' view are declared here too. The nested COMBOBOXDEFTable owns 31 typed columns plus a GUID
' row-identifier column, builds three child tables, and links each child to it by row identifier.
' Its CreateView chooses a COMBOBOXDEFView constructor from the runtime type of the parent row.
' The view's CreateColumns fetches the three tables by name and wraps selected source columns as
' prefixed view columns. COMBOBOXDEFRowView reads and writes those view columns through typed
' properties, and InitRow gives each new table row a primary key equal to its row identifier.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.EAMS
    Partial Public Class COMBOBOXDEFView
        Inherits ObroFen.Data.Specialized.ModelView


#Region " Constructors "

        ''' <summary>
        ''' Builds the unparented view directly over a table, and COMBOBOXDEFTable.CreateView uses
        ''' it when it gets no parent row. The name passed to the base is COMBOBOXDEF, the same key
        ''' CreateColumns later uses to fetch this view's own table from _tables.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            ' The table instance goes to the base unchanged, so CreateColumns can later cast the
            ' COMBOBOXDEF entry back to COMBOBOXDEFTable.
            MyBase.New("COMBOBOXDEF", mt)
        End Sub
        ''' <summary>
        ''' Builds a view scoped to a parent row through relation. The four parented overloads
        ''' differ only in the parent type they accept: an EAMSST02 row view or raw row, or a
        ''' COMBOBOXDEF row view or raw row. CreateView chooses among them by the runtime type of
        ''' the parent, so a new parent type needs both an overload here and a branch there.
        ''' </summary>
        Public Sub New(ByVal parentRow As EAMSST02View.EAMSST02RowView, relation As ModelRelation)
            ' ReSharper disable CallOfVirtualMemberInConstructor
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Counterpart of the overload above for a raw EAMSST02 table row instead of its row view.
        ''' The base constructor receives the same three kinds of argument either way.
        ''' </summary>
        Public Sub New(ByVal parentRow As EAMSST02View.EAMSST02Table.EAMSST02Row, relation As ModelRelation)
            ' ReSharper disable CallOfVirtualMemberInConstructor
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepts a COMBOBOXDEF row view as parent, so a view of this type can sit beneath a row
        ''' of its own type, reached through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
            ' ReSharper disable CallOfVirtualMemberInConstructor
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Raw-row form of the overload above. CreateView reaches it when the parent is a
        ''' COMBOBOXDEFTable.COMBOBOXDEFRow rather than a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            ' ReSharper disable CallOfVirtualMemberInConstructor
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

#End Region

#Region " Create columns "

        ''' <summary>
        ''' Backing fields for the view's columns, one per wrapped source column. Each stays Nothing
        ''' until CreateColumns assigns it, and the read-only properties below return the field as
        ''' it stands. Being Protected, a derived view can replace or read them directly. The two
        ''' EAMSST02 fields wrap master-table columns; the rest wrap COMBOBOXDEF and COMBOVARFIELD
        ''' columns.
        ''' </summary>
        Protected _EAMSST02_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The only DateTime column of the view; every other field here is typed String on both
        ''' sides.
        ''' </summary>
        Protected _EAMSST02_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' The COMBOBOXDEF_ prefix keeps view column names unique. COMBOBOXDEF and COMBOVARFIELD
        ''' both have VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns, so
        ''' unprefixed names would collide in one Columns collection.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 to VALUE23 mirror the numbered columns of COMBOBOXDEFTable one for one. The
        ''' ColFunction tags are set on the table columns in AddColumns, and this class sets none on
        ''' these view columns.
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
        ''' Fields for columns taken from COMBOVARFIELD, a table nested in EAMSST02View. Their
        ''' suffixes repeat those of the first five COMBOBOXDEF fields, which is why they carry
        ''' their own prefix.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the 35 view columns in a fixed order: two from EAMSST02, 28 from COMBOBOXDEF,
        ''' then five from COMBOVARFIELD. Each ModelColumn gets a view name, the source column it
        ''' reads, and two further arguments. Each is stored in its field before it is added to
        ''' Columns, so the accessors and the collection hold the same instance. Adding a source
        ''' column means adding a field, a line here, an accessor and a row view property.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' All three tables are fetched by name from _tables and cast to their concrete types.
            ' DirectCast throws InvalidCastException if the entry under a name is of another type,
            ' and all three casts run before any column is added.
            Dim masterTable As EAMSST02View.EAMSST02Table = DirectCast(_tables.Value("EAMSST02"), EAMSST02View.EAMSST02Table)
            ' mt is this view's own table. Its typed column fields, VALUEColumn through
            ' VALUE23Column, are the sources for the 28 COMBOBOXDEF view columns.
            Dim mt As COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
            ' COMBOVARFIELDTable is a nested type of EAMSST02View, not of this file, so the names
            ' of its source columns are defined there.
            Dim combovarfieldTable As EAMSST02View.COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), EAMSST02View.COMBOVARFIELDTable)

            ' The name passed to each ModelColumn is the prefixed view name, which differs from
            ' the source name. Here EAMSST02_COMBOBOXVALUE wraps the master's COMBOBOXVALUEColumn.
            ' Code that looks view columns up by name must use the prefixed form.
            _EAMSST02_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("EAMSST02_COMBOBOXVALUE", masterTable.COMBOBOXVALUEColumn, Nothing, Nothing) : Columns.Add(_EAMSST02_COMBOBOXVALUEColumn)
            ' This column passes DateTime.MinValue as its last argument, where every string column
            ' in this method passes Nothing.
            _EAMSST02_COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("EAMSST02_COMBODATE", masterTable.COMBODATEColumn, Nothing, DateTime.MinValue) : Columns.Add(_EAMSST02_COMBODATEColumn)
            ' From here through VALUE23, each view column wraps the same-named column of mt, with
            ' COMBOBOXDEF_ added in front. For example, COMBOBOXDEF_VALUEDB wraps
            ' mt.VALUEDBColumn.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt.VALUEColumn, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUEColumn)
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            ' The numbered columns are added in ascending order, VALUE1 first and VALUE23 last,
            ' after the five unnumbered COMBOBOXDEF columns.
            _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", mt.VALUE1Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE1Column)
            _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", mt.VALUE2Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE2Column)
            _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", mt.VALUE3Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE3Column)
            _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", mt.VALUE4Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE4Column)
            _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", mt.VALUE5Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE5Column)
            _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", mt.VALUE6Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE6Column)
            _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", mt.VALUE7Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE7Column)
            _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", mt.VALUE8Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE8Column)
            _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", mt.VALUE9Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE9Column)
            _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", mt.VALUE10Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE10Column)
            _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", mt.VALUE11Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE11Column)
            _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", mt.VALUE12Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE12Column)
            _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", mt.VALUE13Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE13Column)
            _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", mt.VALUE14Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE14Column)
            _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", mt.VALUE15Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE15Column)
            _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", mt.VALUE16Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE16Column)
            _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", mt.VALUE17Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE17Column)
            _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", mt.VALUE18Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE18Column)
            _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", mt.VALUE19Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE19Column)
            _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", mt.VALUE20Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE20Column)
            _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", mt.VALUE21Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE21Column)
            _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", mt.VALUE22Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE22Column)
            ' COMBOBOXDEF_VALUE23 is the last COMBOBOXDEF column. The view takes no column for
            ' PKEY, REFPKEY, IDX or the row identifier, so those stay reachable only through the
            ' table row.
            _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", mt.VALUE23Column, Nothing, Nothing) : Columns.Add(_COMBOBOXDEF_VALUE23Column)

            ' The COMBOVARFIELD columns come last. Their sources belong to the table cast at the
            ' top of the method, and their names carry the COMBOVARFIELD_ prefix.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", combovarfieldTable.VALUEColumn, Nothing, Nothing) : Columns.Add(_COMBOVARFIELD_VALUEColumn)
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", combovarfieldTable.VALUEFICColumn, Nothing, Nothing) : Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", combovarfieldTable.VALUEQMODEColumn, Nothing, Nothing) : Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", combovarfieldTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing) : Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", combovarfieldTable.VALUEDBColumn, Nothing, Nothing) : Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Returns the column created in CreateColumns. Reading this or any sibling property before
        ''' that method has run yields Nothing.
        ''' </summary>
        Public ReadOnly Property EAMSST02_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _EAMSST02_COMBOBOXVALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' DateTime accessor that the row view's EAMSST02_COMBODATE property passes to [Get] and
        ''' [Set].
        ''' </summary>
        Public ReadOnly Property EAMSST02_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _EAMSST02_COMBODATEColumn
            End Get
        End Property
        ''' <summary>
        ''' The row view's COMBOBOXDEF_VALUE property reads and writes through the column returned
        ''' here.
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
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The VALUE1 to VALUE23 accessors follow. Each returns its field unchanged, and the row
        ''' view property with the same number uses it.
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
        Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE22Column
            End Get
        End Property
        ''' <summary>
        ''' Last numbered accessor. Its column wraps the table column tagged ONLYONCE in AddColumns.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE23Column
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the columns sourced from COMBOVARFIELD. They follow the same pattern and
        ''' are Nothing until CreateColumns has run.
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
        ''' Used by the row view property whose DisplayName is just COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

#End Region

#Region " AddLoadedHandler "

        ''' <summary>
        ''' Extends load notification to the two other tables this view draws columns from. The base
        ''' call handles the loadable passed in. The two static calls then register this view with
        ''' the EAMSST02 and COMBOVARFIELD tables, looked up by name in Tables.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
            MyBase.AddLoadedHandler(loadable)
            ' The table under each name must implement ILoadable, or DirectCast throws
            ' InvalidCastException. The names match those CreateColumns uses for its source
            ' tables.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables.Value("EAMSST02"), ObroFen.Interfaces.ILoadable))
            ' COMBOVARFIELD is registered after EAMSST02. Both are registered only after the base
            ' call has finished with loadable.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables.Value("COMBOVARFIELD"), ObroFen.Interfaces.ILoadable))
        End Sub

#End Region

#Region " NewRow "

        ''' <summary>
        ''' Wraps an inner table row in a COMBOBOXDEFRowView bound to this view. The inner row must
        ''' be a COMBOBOXDEFTable.COMBOBOXDEFRow, and any other ModelRowBase makes DirectCast throw
        ''' InvalidCastException. A Nothing inner row passes the cast and reaches the row view
        ''' constructor as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Reports the same class NewRow builds, so code that inspects RowType and the rows it gets
        ''' agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

#End Region

#Region " Nested type: COMBOBOXDEFTable "

        Partial Public Class COMBOBOXDEFTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column, and the only one flagged IsPKey. InitRow fills the table's
            ''' primary key with each new row's identifier, so callers need not set it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' String reference column. No code in this class assigns it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only Integer column of the table. It is built with 0 where the string columns
            ''' pass Nothing, and COMBOBOXDEFRow.IDX reads it as Integer.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE through VALUEDB carry no ColFunction tag. Tags start at VALUE1 in AddColumns.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE23 are all typed String, whatever tag AddColumns gives them. Each
            ''' reads and writes text, even columns tagged UNITMIN, UNITMAX or ISATTRIBUTE.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
            Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
            Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing)
            Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing)
            Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9", Nothing)
            Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10", Nothing)
            Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11", Nothing)
            Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12", Nothing)
            Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13", Nothing)
            Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14", Nothing)
            Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15", Nothing)
            Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16", Nothing)
            Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17", Nothing)
            Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18", Nothing)
            Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19", Nothing)
            Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20", Nothing)
            Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21", Nothing)
            Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22", Nothing)
            Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23", Nothing)

#Region " Constructors "

            ''' <summary>
            ''' Bare constructor used by Clone. It adds the columns and runs InitClass, but creates
            ''' no child tables and no relations. The instance it returns therefore starts without
            ''' them, and anything more a clone carries comes from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF")
                ' Columns are added before InitClass in both constructors, so InitClass always
                ' runs with the full column set, row identifier included.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor, linking this table to its EAMSST02 parent table. The order
            ''' matters. Columns come first, so the row identifier exists. Child tables come next.
            ''' The relations follow, because they look up both this table's row identifier and each
            ''' child's parent identifier column. InitClass runs last.
            ''' </summary>
            Public Sub New(parentTable As EAMSST02View.EAMSST02Table)
                MyBase.New("COMBOBOXDEF", parentTable)
                AddColumns()
                ' The relations below name COMBOBOXDEF_VALUEST00, 01 and 02, so those tables are
                ' created before them.
                CreateChildTables()
                ' ReSharper disable DoNotCallOverridableMethodsInConstructor
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                ' Each relation matches this table's ¤RowIdentifier column with the
                ' ¤ParentRowIdentifier column of one child table. It also stores a Key extended
                ' property on the relation that CreateRelation returns.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
                ' Same pattern for the third child table, with its own Key value.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

                ' ReSharper restore DoNotCallOverridableMethodsInConstructor
                InitClass()
            End Sub

#End Region
#Region " Clone "

            ''' <summary>
            ''' Builds the copy from the parameterless constructor and passes it through InitClone.
            ''' The result is a COMBOBOXDEFTable, although the declared return type is the base
            ''' ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFTable())
            End Function

#End Region

            ''' <summary>
            ''' Registers the 31 typed columns, then the row identifier column. VALUE1 to VALUE23
            ''' each get a ColFunction string. Code that finds a column by its tag must use the
            ''' exact string set here, and moving a tag to another column moves what that lookup
            ''' finds. Both constructors call this method, so every instance gets the same column
            ''' set.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY, REFPKEY and IDX come first, ahead of the value columns. Columns thereby
                ' holds them in declaration order.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                ' Each line adds a column and tags it in one statement. The tag is set on the
                ' field itself, which is the same instance now in Columns.
                Columns.Add(VALUE1Column) : VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column) : VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Columns.Add(VALUE3Column) : VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column) : VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
                ' Tags run by number, for example VALUE5 gets LKEY and VALUE6 gets VFCNTX. A tag's
                ' column is always the field of the same number.
                Columns.Add(VALUE5Column) : VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column) : VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column) : VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column) : VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column) : VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column) : VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column) : VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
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
                ' ONLYONCE on VALUE23 is the last tag set. No untagged VALUEn column exists
                ' between 1 and 23.
                Columns.Add(VALUE23Column) : VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
                ' The row identifier column is created here rather than held in a field, so later
                ' code reaches it by name. That includes the relations in the constructor and the
                ' lookup on the next line.
                Columns.Add(New GuidColumn("¤RowIdentifier"))
                ' Looks the column up by table and column name, which only works after the Add
                ' above. The IsGuidColumn flag then sits on that column's extended properties.
                Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            End Sub

            ''' <summary>
            '''   Create child tables
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is constructed with Me as its parent and kept only in a local.
                ' Any link back to this table therefore comes from the child constructors, and the
                ' constructor's relations refer to the children by name. This method is
                ' Overridable and runs from the constructor, so an override executes before any
                ' derived constructor body.
                Dim childTable00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim childTable01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                ' Third child. A relation is built in the constructor for each of the three, in
                ' the same order.
                Dim childTable02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

#Region " CreateView "

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. No parent gives the
            ''' table-wide view. Each of the four known parent types gets the matching overload with
            ''' parentRelation, and any other type falls through to the base CreateView. For
            ''' example, an EAMSST02RowView parent yields a view scoped to that master row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is ignored entirely.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is EAMSST02View.EAMSST02RowView Then
                    ' Row views are tested before raw rows of the same table. Each test names an
                    ' exact type, so the order does not change which overload is chosen.
                    Return New COMBOBOXDEFView(DirectCast(parentRow, EAMSST02View.EAMSST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is EAMSST02View.EAMSST02Table.EAMSST02Row Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, EAMSST02View.EAMSST02Table.EAMSST02Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    ' Covers a COMBOBOXDEF raw row used as parent, the last of the four known
                    ' types.
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                End If
                ' Reached only when parentRow is not Nothing and is none of the four types, since
                ' every branch above returns.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

            ''' <summary>
            ''' Copies the row's identifier into the primary key column, so every row made through
            ''' NewRow starts with a key equal to its RowIdentifier. In this table PKEYColumn is the
            ''' one flagged IsPKey. The same row is returned, so the call can be chained.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and runs InitRow on it before returning.
            ''' Callers therefore get a new row with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            ''' <summary>
            ''' Matches the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this as a plain table, as opposed to other enumTableKind values.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Table
                End Get
            End Property

#Region " Nested type: COMBOBOXDEFRow "

            ''' <summary>
            ''' Typed row whose properties read and write through the table's column fields. Each
            ''' accessor casts _container to COMBOBOXDEFTable, so the row must belong to that table
            ''' type, or the cast throws InvalidCastException.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "

                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

#End Region


                ''' <summary>
                ''' Normally filled by InitRow. Setting it overwrites the key that was derived from
                ''' the row identifier.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY is plain string data. This class neither fills nor checks it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer-typed, unlike every other property of this row.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Property names drop the Column suffix of the field they use. VALUE through
                ''' VALUEDB carry no ColFunction tag.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Last untagged value property. Its view counterpart, COMBOBOXDEF_VALUEDB, is
                ''' captioned COMBOBOXDEF in the row view.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE1 reads the column tagged NULLALLOWED in AddColumns. The property applies
                ''' no rule for that tag and stores whatever string it is given.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' Each VALUEn property maps to VALUEnColumn by number, so its tag follows that
                ''' number. For example, VALUE2 reads the INSTEADOFNULL column and VALUE12 the
                ''' UNITID one.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' Backs VALUE3Column, tagged GALBETO.
                ''' </summary>
                Public Property VALUE3 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column, value)
                    End Set
                End Property


                Public Property VALUE4 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column, value)
                    End Set
                End Property


                Public Property VALUE5 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column, value)
                    End Set
                End Property


                Public Property VALUE6 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column, value)
                    End Set
                End Property


                Public Property VALUE7 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE8 is the column tagged WITHDATE. It holds a String here, not a date.
                ''' </summary>
                Public Property VALUE8 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column, value)
                    End Set
                End Property


                Public Property VALUE9 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column, value)
                    End Set
                End Property


                Public Property VALUE10 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column, value)
                    End Set
                End Property


                Public Property VALUE11 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column, value)
                    End Set
                End Property


                Public Property VALUE12 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE13 is tagged UNITDECIMAL, yet it is read and written as text like the rest.
                ''' </summary>
                Public Property VALUE13 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column, value)
                    End Set
                End Property


                Public Property VALUE14 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column, value)
                    End Set
                End Property


                Public Property VALUE15 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column, value)
                    End Set
                End Property


                Public Property VALUE16 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column, value)
                    End Set
                End Property


                Public Property VALUE17 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column, value)
                    End Set
                End Property


                Public Property VALUE18 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column, value)
                    End Set
                End Property


                Public Property VALUE19 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE20 to VALUE23 complete the set. VALUE23 is the last tagged column before
                ''' the row identifier.
                ''' </summary>
                Public Property VALUE20 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column, value)
                    End Set
                End Property


                Public Property VALUE21 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column, value)
                    End Set
                End Property


                Public Property VALUE22 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column, value)
                    End Set
                End Property


                ''' <summary>
                ''' Last property of the typed row. PKEY, REFPKEY and IDX appear only here and not
                ''' in the view.
                ''' </summary>
                Public Property VALUE23 As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column, value)
                    End Set
                End Property


            End Class

#End Region

        End Class

#End Region

#Region " Nested type: COMBOBOXDEFRowView "

        Partial Public Class COMBOBOXDEFRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties go through the view's column properties rather than the table's
            ''' fields. They therefore reach the prefixed view columns, including those sourced from
            ''' EAMSST02 and COMBOVARFIELD. The DisplayName attribute sets the caption that
            ''' component-model consumers such as data binding show, and here it equals the property
            ''' name.
            ''' </summary>
            <DisplayName("EAMSST02_COMBOBOXVALUE")>
            Public Property EAMSST02_COMBOBOXVALUE As String
                Get
                    ' Casts _container to COMBOBOXDEFView, so the row view must belong to that
                    ' view type. The view's NewRow builds it that way.
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).EAMSST02_COMBOBOXVALUEColumn)
                End Get
                Set
                    ' Writes go to the view column, which wraps the master's COMBOBOXVALUEColumn.
                    [Set](DirectCast(_container, COMBOBOXDEFView).EAMSST02_COMBOBOXVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DateTime-typed, matching the view column built with DateTime.MinValue as its last
            ''' argument.
            ''' </summary>
            <DisplayName("EAMSST02_COMBODATE")>
            Public Property EAMSST02_COMBODATE As DateTime
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).EAMSST02_COMBODATEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).EAMSST02_COMBODATEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption differs from the property name. Bindings that show DisplayName show
            ''' COMBOBOXDEF_DESC, so renaming the property alone leaves the visible header
            ''' unchanged.
            ''' </summary>
            <DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This caption and the next two drop the COMBOBOXDEF_ prefix and show the bare table
            ''' column name.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption is the bare table name COMBOBOXDEF rather than VALUEDB.
            ''' </summary>
            <DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captions VALUE1 to VALUE23 use the table column names, not the view's prefixed ones,
            ''' and none shows its ColFunction tag.
            ''' </summary>
            <DisplayName("VALUE1")>
            Public Property COMBOBOXDEF_VALUE1 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("VALUE2")>
            Public Property COMBOBOXDEF_VALUE2 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("VALUE3")>
            Public Property COMBOBOXDEF_VALUE3 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
                End Set
            End Property

            <DisplayName("VALUE4")>
            Public Property COMBOBOXDEF_VALUE4 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("VALUE5")>
            Public Property COMBOBOXDEF_VALUE5 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("VALUE6")>
            Public Property COMBOBOXDEF_VALUE6 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
                End Set
            End Property

            <DisplayName("VALUE7")>
            Public Property COMBOBOXDEF_VALUE7 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Caption VALUE8 hides the WITHDATE tag of the column behind it. Code needing the role
            ''' must read the tag from the table column.
            ''' </summary>
            <DisplayName("VALUE8")>
            Public Property COMBOBOXDEF_VALUE8 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
                End Set
            End Property

            <DisplayName("VALUE9")>
            Public Property COMBOBOXDEF_VALUE9 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
                End Set
            End Property

            <DisplayName("VALUE10")>
            Public Property COMBOBOXDEF_VALUE10 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
                End Set
            End Property

            <DisplayName("VALUE11")>
            Public Property COMBOBOXDEF_VALUE11 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
                End Set
            End Property

            <DisplayName("VALUE12")>
            Public Property COMBOBOXDEF_VALUE12 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
                End Set
            End Property

            <DisplayName("VALUE13")>
            Public Property COMBOBOXDEF_VALUE13 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
                End Get
                Set
                    ' As with every numbered property, the value is a String passed straight to
                    ' the view column.
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
                End Set
            End Property

            <DisplayName("VALUE14")>
            Public Property COMBOBOXDEF_VALUE14 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
                End Set
            End Property

            <DisplayName("VALUE15")>
            Public Property COMBOBOXDEF_VALUE15 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
                End Set
            End Property

            <DisplayName("VALUE16")>
            Public Property COMBOBOXDEF_VALUE16 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
                End Set
            End Property

            <DisplayName("VALUE17")>
            Public Property COMBOBOXDEF_VALUE17 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
                End Set
            End Property

            <DisplayName("VALUE18")>
            Public Property COMBOBOXDEF_VALUE18 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
                End Set
            End Property

            <DisplayName("VALUE19")>
            Public Property COMBOBOXDEF_VALUE19 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
                End Set
            End Property

            <DisplayName("VALUE20")>
            Public Property COMBOBOXDEF_VALUE20 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
                End Set
            End Property

            <DisplayName("VALUE21")>
            Public Property COMBOBOXDEF_VALUE21 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
                End Set
            End Property

            <DisplayName("VALUE22")>
            Public Property COMBOBOXDEF_VALUE22 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last numbered property. It backs the column tagged ONLYONCE.
            ''' </summary>
            <DisplayName("VALUE23")>
            Public Property COMBOBOXDEF_VALUE23 As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
                End Set
            End Property

            ''' <summary>
            ''' COMBOVARFIELD properties keep their prefix in the captions, with two exceptions:
            ''' this one is shown as COMBOVARFIELD_DESC, and COMBOVARFIELD_VALUEDB as COMBOVARFIELD.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same suffix as COMBOBOXDEF_VALUEFIC, but it reads the COMBOVARFIELD source column
            ''' and keeps the full prefixed caption.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads the column wrapping COMBOVARFIELD's VALUEQMODEColumn, distinct from the
            ''' COMBOBOXDEF property of the same suffix.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption repeats the prefixed property name, unlike the COMBOBOXDEF counterpart,
            ''' whose caption drops the prefix.
            ''' </summary>
            <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As with COMBOBOXDEF_VALUEDB, the caption is just the source table name.
            ''' </summary>
            <DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB As String
                Get
                    ' Last of the 35 view-column properties. The property set matches the columns
                    ' CreateColumns adds, one for one.
                    Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set
                    [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class
End Namespace
