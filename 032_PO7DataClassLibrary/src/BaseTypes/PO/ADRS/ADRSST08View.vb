' A view named ADRS_ADRSST08 that sits either directly over an ADRSST08Table or under a parent row
' through a relation, and that projects lookup child values onto each of its rows. CreateColumns
' fetches the four child tables by name and adds 30 columns. Each column joins a view-side name,
' such as BEABANRED_VALUE1, to the matching column object of a child table. Protected fields hold
' these columns and read-only properties expose them. ADRSST08RowView reads and writes through
' those properties, and NewRow wraps each ADRSST08Row of the underlying table in an
' ADRSST08RowView.
Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST08View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Top-level view over the whole table. ADRSST08Table.CreateView uses it when there is no
    ''' parent row.
    ''' </summary>
    Public Sub New(mt As ADRSST08Table)
        MyBase.New("ADRS_ADRSST08", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of the parent and all pass
    ''' the same view name. CreateView picks among them by the parent row's runtime type.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST08", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Used when the parent is a plain ADRSRow rather than its row view.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST08", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Used when the parent is an ADRSST08RowView, matching that branch of CreateView.
    ''' </summary>
    Public Sub New(parentRow As ADRSST08RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST08", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Used when the parent is a plain ADRSST08Row, the last typed branch of CreateView.
    ''' </summary>
    Public Sub New(parentRow As ADRSST08Table.ADRSST08Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_ADRSST08", parentRow, relation)
    End Sub
#Region "Columns"
    ''' <summary>
    ''' Builds the projected columns from the child tables. Each ModelColumn(Of String, String)
    ''' pairs a view name, formed as the child table name, an underscore and the child column name,
    ''' with the source column object of that child.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' These four names must match those used by ADRSST08Table.CreateChildTables, and each
        ' value is assigned to a variable of the concrete child table type.
        Dim INTBEAABANREDCT As INTBEAABANREDTable = Me._tables.Value("INTBEAABANRED")
        Dim ANSPFREMDCT As ANSPFREMDTable = Me._tables.Value("ANSPFREMD")
        Dim BEABANREDCT As BEABANREDTable = Me._tables.Value("BEABANRED")
        Dim BEABABREDCT As BEABABREDTable = Me._tables.Value("BEABABRED")
        ' INTBEAABANRED contributes five columns: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ' and VALUEDB. Its PKEY, REFPKEY and IDX are not projected, and the same holds for every
        ' child below.
        _INTBEAABANRED_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INTBEAABANRED_VALUE", INTBEAABANREDCT.VALUEColumn)
        ' Each field is assigned before its column is added, so the public property returns the
        ' same object that sits in Columns.
        Me.Columns.Add(_INTBEAABANRED_VALUEColumn)
        _INTBEAABANRED_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INTBEAABANRED_VALUEFIC", INTBEAABANREDCT.VALUEFICColumn)
        Me.Columns.Add(_INTBEAABANRED_VALUEFICColumn)
        _INTBEAABANRED_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INTBEAABANRED_VALUEQMODE", INTBEAABANREDCT.VALUEQMODEColumn)
        Me.Columns.Add(_INTBEAABANRED_VALUEQMODEColumn)
        _INTBEAABANRED_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INTBEAABANRED_VALUEINFOCONDPARAM", INTBEAABANREDCT.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_INTBEAABANRED_VALUEINFOCONDPARAMColumn)
        _INTBEAABANRED_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INTBEAABANRED_VALUEDB", INTBEAABANREDCT.VALUEDBColumn)
        Me.Columns.Add(_INTBEAABANRED_VALUEDBColumn)
        ' ANSPFREMD contributes the same five columns, in the same order.
        _ANSPFREMD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPFREMD_VALUE", ANSPFREMDCT.VALUEColumn)
        Me.Columns.Add(_ANSPFREMD_VALUEColumn)
        _ANSPFREMD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPFREMD_VALUEFIC", ANSPFREMDCT.VALUEFICColumn)
        Me.Columns.Add(_ANSPFREMD_VALUEFICColumn)
        _ANSPFREMD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPFREMD_VALUEQMODE", ANSPFREMDCT.VALUEQMODEColumn)
        Me.Columns.Add(_ANSPFREMD_VALUEQMODEColumn)
        _ANSPFREMD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPFREMD_VALUEINFOCONDPARAM", ANSPFREMDCT.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_ANSPFREMD_VALUEINFOCONDPARAMColumn)
        _ANSPFREMD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ANSPFREMD_VALUEDB", ANSPFREMDCT.VALUEDBColumn)
        Me.Columns.Add(_ANSPFREMD_VALUEDBColumn)
        ' BEABANRED contributes ten columns: the five common ones, then VALUE1 to VALUE5.
        _BEABANRED_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE", BEABANREDCT.VALUEColumn)
        Me.Columns.Add(_BEABANRED_VALUEColumn)
        _BEABANRED_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUEFIC", BEABANREDCT.VALUEFICColumn)
        Me.Columns.Add(_BEABANRED_VALUEFICColumn)
        _BEABANRED_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUEQMODE", BEABANREDCT.VALUEQMODEColumn)
        Me.Columns.Add(_BEABANRED_VALUEQMODEColumn)
        _BEABANRED_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUEINFOCONDPARAM", BEABANREDCT.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_BEABANRED_VALUEINFOCONDPARAMColumn)
        _BEABANRED_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUEDB", BEABANREDCT.VALUEDBColumn)
        Me.Columns.Add(_BEABANRED_VALUEDBColumn)
        ' Only BEABANRED and BEABABRED have VALUE1 to VALUE5, so 5 + 5 + 10 + 10 gives the 30
        ' columns of this view.
        _BEABANRED_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE1", BEABANREDCT.VALUE1Column)
        Me.Columns.Add(_BEABANRED_VALUE1Column)
        _BEABANRED_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE2", BEABANREDCT.VALUE2Column)
        Me.Columns.Add(_BEABANRED_VALUE2Column)
        _BEABANRED_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE3", BEABANREDCT.VALUE3Column)
        Me.Columns.Add(_BEABANRED_VALUE3Column)
        _BEABANRED_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE4", BEABANREDCT.VALUE4Column)
        Me.Columns.Add(_BEABANRED_VALUE4Column)
        _BEABANRED_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABANRED_VALUE5", BEABANREDCT.VALUE5Column)
        Me.Columns.Add(_BEABANRED_VALUE5Column)
        ' BEABABRED mirrors BEABANRED column for column.
        _BEABABRED_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE", BEABABREDCT.VALUEColumn)
        Me.Columns.Add(_BEABABRED_VALUEColumn)
        _BEABABRED_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUEFIC", BEABABREDCT.VALUEFICColumn)
        Me.Columns.Add(_BEABABRED_VALUEFICColumn)
        _BEABABRED_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUEQMODE", BEABABREDCT.VALUEQMODEColumn)
        Me.Columns.Add(_BEABABRED_VALUEQMODEColumn)
        _BEABABRED_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUEINFOCONDPARAM", BEABABREDCT.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_BEABABRED_VALUEINFOCONDPARAMColumn)
        _BEABABRED_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUEDB", BEABABREDCT.VALUEDBColumn)
        Me.Columns.Add(_BEABABRED_VALUEDBColumn)
        _BEABABRED_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE1", BEABABREDCT.VALUE1Column)
        Me.Columns.Add(_BEABABRED_VALUE1Column)
        _BEABABRED_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE2", BEABABREDCT.VALUE2Column)
        Me.Columns.Add(_BEABABRED_VALUE2Column)
        _BEABABRED_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE3", BEABABREDCT.VALUE3Column)
        Me.Columns.Add(_BEABABRED_VALUE3Column)
        _BEABABRED_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE4", BEABABREDCT.VALUE4Column)
        Me.Columns.Add(_BEABABRED_VALUE4Column)
        ' The order of the Add calls fixes the view's column order: the children in
        ' CreateChildTables order, and within each child the common columns before VALUE1 to
        ' VALUE5.
        _BEABABRED_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEABABRED_VALUE5", BEABABREDCT.VALUE5Column)
        Me.Columns.Add(_BEABABRED_VALUE5Column)
    End Sub

    ''' <summary>
    ''' This field stays Nothing until CreateColumns assigns it. Before that, the property returns
    ''' Nothing, and the matching ADRSST08RowView accessor has no column to use.
    ''' </summary>
    Protected _INTBEAABANRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="INTBEAABANRED_VALUEColumn"/> .
    ''' </summary>
    Public ReadOnly Property INTBEAABANRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Returns the column built from INTBEAABANREDTable.VALUEColumn, which ADRSST08Row
            ' reads as INTBEAABANRED_DESC.
            Return _INTBEAABANRED_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' Protected, so a derived view that overrides CreateColumns must assign it itself, or the
    ''' property stays Nothing.
    ''' </summary>
    Protected _INTBEAABANRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="INTBEAABANRED_VALUEFICColumn"/> .
    ''' </summary>
    Public ReadOnly Property INTBEAABANRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps INTBEAABANREDTable.VALUEFICColumn under the view name INTBEAABANRED_VALUEFIC.
            Return _INTBEAABANRED_VALUEFICColumn
        End Get
    End Property

    Protected _INTBEAABANRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="INTBEAABANRED_VALUEQMODEColumn"/> .
    ''' </summary>
    Public ReadOnly Property INTBEAABANRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps INTBEAABANREDTable.VALUEQMODEColumn.
            Return _INTBEAABANRED_VALUEQMODEColumn
        End Get
    End Property

    Protected _INTBEAABANRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="INTBEAABANRED_VALUEINFOCONDPARAMColumn"/> .
    ''' </summary>
    Public ReadOnly Property INTBEAABANRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps INTBEAABANREDTable.VALUEINFOCONDPARAMColumn.
            Return _INTBEAABANRED_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _INTBEAABANRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="INTBEAABANRED_VALUEDBColumn"/> .
    ''' </summary>
    Public ReadOnly Property INTBEAABANRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps the stored code column, the one ADRSST08Row.INTBEAABANRED reads and compares.
            Return _INTBEAABANRED_VALUEDBColumn
        End Get
    End Property

    Protected _ANSPFREMD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="ANSPFREMD_VALUEColumn"/> .
    ''' </summary>
    Public ReadOnly Property ANSPFREMD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps ANSPFREMDTable.VALUEColumn, the description that ADRSST08Row.ANSPFREMD
            ' overwrites on each change of the code.
            Return _ANSPFREMD_VALUEColumn
        End Get
    End Property

    Protected _ANSPFREMD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="ANSPFREMD_VALUEFICColumn"/> .
    ''' </summary>
    Public ReadOnly Property ANSPFREMD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps ANSPFREMDTable.VALUEFICColumn.
            Return _ANSPFREMD_VALUEFICColumn
        End Get
    End Property

    Protected _ANSPFREMD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="ANSPFREMD_VALUEQMODEColumn"/> .
    ''' </summary>
    Public ReadOnly Property ANSPFREMD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps ANSPFREMDTable.VALUEQMODEColumn.
            Return _ANSPFREMD_VALUEQMODEColumn
        End Get
    End Property

    Protected _ANSPFREMD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="ANSPFREMD_VALUEINFOCONDPARAMColumn"/> .
    ''' </summary>
    Public ReadOnly Property ANSPFREMD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps ANSPFREMDTable.VALUEINFOCONDPARAMColumn.
            Return _ANSPFREMD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _ANSPFREMD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="ANSPFREMD_VALUEDBColumn"/> .
    ''' </summary>
    Public ReadOnly Property ANSPFREMD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps the stored code of ANSPFREMD.
            Return _ANSPFREMD_VALUEDBColumn
        End Get
    End Property

    Protected _BEABANRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUEColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUEColumn, read by ADRSST08Row as BEABANRED_DESC.
            Return _BEABANRED_VALUEColumn
        End Get
    End Property

    Protected _BEABANRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUEFICColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUEFICColumn.
            Return _BEABANRED_VALUEFICColumn
        End Get
    End Property

    Protected _BEABANRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUEQMODEColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUEQMODEColumn. This is a different column from VALUE2, which
            ' BEABANRED tags QMODE.
            Return _BEABANRED_VALUEQMODEColumn
        End Get
    End Property

    Protected _BEABANRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUEINFOCONDPARAMColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUEINFOCONDPARAMColumn. This is a different column from
            ' VALUE3, which BEABANRED tags INFOCONDPARAM.
            Return _BEABANRED_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _BEABANRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUEDBColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps the stored code of BEABANRED, whose change through ADRSST08Row.BEABANRED clears
            ' VALUE1 to VALUE5.
            Return _BEABANRED_VALUEDBColumn
        End Get
    End Property

    Protected _BEABANRED_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUE1Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUE1Column. Its value does not survive a change of the code
            ' made through ADRSST08Row.BEABANRED.
            Return _BEABANRED_VALUE1Column
        End Get
    End Property

    Protected _BEABANRED_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUE2Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUE2Column.
            Return _BEABANRED_VALUE2Column
        End Get
    End Property

    Protected _BEABANRED_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUE3Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUE3Column.
            Return _BEABANRED_VALUE3Column
        End Get
    End Property

    Protected _BEABANRED_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUE4Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUE4Column, the one extra column without a ColFunction tag.
            Return _BEABANRED_VALUE4Column
        End Get
    End Property

    Protected _BEABANRED_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABANRED_VALUE5Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABANRED_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABANREDTable.VALUE5Column.
            Return _BEABANRED_VALUE5Column
        End Get
    End Property


    Protected _BEABABRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUEColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUEColumn, read by ADRSST08Row as BEABABRED_DESC.
            Return _BEABABRED_VALUEColumn
        End Get
    End Property

    Protected _BEABABRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUEFICColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUEFICColumn.
            Return _BEABABRED_VALUEFICColumn
        End Get
    End Property

    Protected _BEABABRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUEQMODEColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUEQMODEColumn.
            Return _BEABABRED_VALUEQMODEColumn
        End Get
    End Property

    Protected _BEABABRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUEINFOCONDPARAMColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUEINFOCONDPARAMColumn.
            Return _BEABABRED_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _BEABABRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUEDBColumn"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps the stored code of BEABABRED.
            Return _BEABABRED_VALUEDBColumn
        End Get
    End Property

    Protected _BEABABRED_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUE1Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUE1Column, which that table tags GALBETO.
            Return _BEABABRED_VALUE1Column
        End Get
    End Property

    Protected _BEABABRED_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUE2Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUE2Column.
            Return _BEABABRED_VALUE2Column
        End Get
    End Property

    Protected _BEABABRED_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUE3Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUE3Column.
            Return _BEABABRED_VALUE3Column
        End Get
    End Property

    Protected _BEABABRED_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUE4Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUE4Column.
            Return _BEABABRED_VALUE4Column
        End Get
    End Property

    Protected _BEABABRED_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Gets the <see cref="BEABABRED_VALUE5Column"/> .
    ''' </summary>
    Public ReadOnly Property BEABABRED_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' Maps BEABABREDTable.VALUE5Column, which that table tags TOOLTIP.
            Return _BEABABRED_VALUE5Column
        End Get
    End Property

#End Region
    ''' <summary>
    ''' innerRow must be an ADRSST08Row, or the CType throws InvalidCastException. The row view is
    ''' created with Me as its container, which its accessors later cast back to ADRSST08View.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New ADRSST08RowView(Me, CType(innerRow, ADRSST08Table.ADRSST08Row))
    End Function
    ''' <summary>
    ''' Reports the row view type that NewRow produces, while ADRSST08Table.RowType reports
    ''' ADRSST08Row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(ADRSST08RowView)
        End Get
    End Property

    Partial Public Class ADRSST08RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Property names follow the view columns, but display names follow ADRSST08Row. VALUE is
        ''' shown as INTBEAABANRED_DESC and VALUEDB as INTBEAABANRED, the same pairing as
        ''' ADRSST08Row.INTBEAABANRED_DESC and ADRSST08Row.INTBEAABANRED.
        ''' </summary>
        <System.ComponentModel.DisplayName("INTBEAABANRED_DESC")>
        Public Property INTBEAABANRED_VALUE As String
            Get
                ' Every accessor in this class casts _container to ADRSST08View, so the row view
                ' must come from that view, as ADRSST08View.NewRow ensures.
                Return [Get](CType(_container, ADRSST08View).INTBEAABANRED_VALUEColumn)
            End Get
            Set(Value As String)
                ' Writes only the VALUE column through the view and runs no change check of its
                ' own.
                [Set](CType(_container, ADRSST08View).INTBEAABANRED_VALUEColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names as display names; only
        ''' VALUE and VALUEDB are renamed.
        ''' </summary>
        <System.ComponentModel.DisplayName("INTBEAABANRED_VALUEFIC")>
        Public Property INTBEAABANRED_VALUEFIC As String
            Get
                Return [Get](CType(_container, ADRSST08View).INTBEAABANRED_VALUEFICColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).INTBEAABANRED_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("INTBEAABANRED_VALUEQMODE")>
        Public Property INTBEAABANRED_VALUEQMODE As String
            Get
                Return [Get](CType(_container, ADRSST08View).INTBEAABANRED_VALUEQMODEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).INTBEAABANRED_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("INTBEAABANRED_VALUEINFOCONDPARAM")>
        Public Property INTBEAABANRED_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, ADRSST08View).INTBEAABANRED_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).INTBEAABANRED_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as INTBEAABANRED, the name under which ADRSST08Row exposes the same VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("INTBEAABANRED")>
        Public Property INTBEAABANRED_VALUEDB As String
            Get
                Return [Get](CType(_container, ADRSST08View).INTBEAABANRED_VALUEDBColumn)
            End Get
            Set(Value As String)
                ' Unlike ADRSST08Row.INTBEAABANRED, this setter does not also copy the value into
                ' VALUE.
                [Set](CType(_container, ADRSST08View).INTBEAABANRED_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as ANSPFREMD_DESC, matching ADRSST08Row.ANSPFREMD_DESC, which reads the same
        ''' VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANSPFREMD_DESC")>
        Public Property ANSPFREMD_VALUE As String
            Get
                Return [Get](CType(_container, ADRSST08View).ANSPFREMD_VALUEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).ANSPFREMD_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ANSPFREMD_VALUEFIC")>
        Public Property ANSPFREMD_VALUEFIC As String
            Get
                Return [Get](CType(_container, ADRSST08View).ANSPFREMD_VALUEFICColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).ANSPFREMD_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ANSPFREMD_VALUEQMODE")>
        Public Property ANSPFREMD_VALUEQMODE As String
            Get
                Return [Get](CType(_container, ADRSST08View).ANSPFREMD_VALUEQMODEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).ANSPFREMD_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ANSPFREMD_VALUEINFOCONDPARAM")>
        Public Property ANSPFREMD_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, ADRSST08View).ANSPFREMD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).ANSPFREMD_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as ANSPFREMD, matching ADRSST08Row.ANSPFREMD, which reads the same VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANSPFREMD")>
        Public Property ANSPFREMD_VALUEDB As String
            Get
                Return [Get](CType(_container, ADRSST08View).ANSPFREMD_VALUEDBColumn)
            End Get
            Set(Value As String)
                ' This accessor itself does not perform the Compare.String check and the copy into
                ' VALUE that ADRSST08Row.ANSPFREMD does.
                [Set](CType(_container, ADRSST08View).ANSPFREMD_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEABANRED_DESC, the description side of the BEABANRED lookup.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_DESC")>
        Public Property BEABANRED_VALUE As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABANRED_VALUEFIC")>
        Public Property BEABANRED_VALUEFIC As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUEFICColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABANRED_VALUEQMODE")>
        Public Property BEABANRED_VALUEQMODE As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUEQMODEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABANRED_VALUEINFOCONDPARAM")>
        Public Property BEABANRED_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEABANRED, the stored code that ADRSST08Row.BEABANRED compares and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED")>
        Public Property BEABANRED_VALUEDB As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUEDBColumn)
            End Get
            Set(Value As String)
                ' Setting the code here does not itself clear BEABANRED_VALUE1 to VALUE5; that
                ' reset lives in ADRSST08Row.BEABANRED.
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps BEABANREDTable.VALUE1Column, which that table tags with ColFunction "GALBETO".
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_VALUE1")>
        Public Property BEABANRED_VALUE1 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUE1Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUE1Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE2 is the column that BEABANRED tags QMODE. It is separate from
        ''' BEABANRED_VALUEQMODE, which maps VALUEQMODEColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_VALUE2")>
        Public Property BEABANRED_VALUE2 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUE2Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUE2Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE3 is the column that BEABANRED tags INFOCONDPARAM. It is separate from
        ''' BEABANRED_VALUEINFOCONDPARAM.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_VALUE3")>
        Public Property BEABANRED_VALUE3 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUE3Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUE3Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE4 carries no ColFunction tag in BEABANRED.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_VALUE4")>
        Public Property BEABANRED_VALUE4 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUE4Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUE4Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE5 is the column that BEABANRED tags TOOLTIP.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABANRED_VALUE5")>
        Public Property BEABANRED_VALUE5 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABANRED_VALUE5Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABANRED_VALUE5Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEABABRED_DESC, matching ADRSST08Row.BEABABRED_DESC.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_DESC")>
        Public Property BEABABRED_VALUE As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABABRED_VALUEFIC")>
        Public Property BEABABRED_VALUEFIC As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUEFICColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABABRED_VALUEQMODE")>
        Public Property BEABABRED_VALUEQMODE As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUEQMODEColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BEABABRED_VALUEINFOCONDPARAM")>
        Public Property BEABABRED_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUEINFOCONDPARAMColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Displayed as BEABABRED, matching ADRSST08Row.BEABABRED, whose setter clears VALUE1 to
        ''' VALUE5 on a change.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED")>
        Public Property BEABABRED_VALUEDB As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUEDBColumn)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUEDBColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps the column that BEABABRED tags GALBETO.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_VALUE1")>
        Public Property BEABABRED_VALUE1 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUE1Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUE1Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps the column that BEABABRED tags QMODE, not VALUEQMODE.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_VALUE2")>
        Public Property BEABABRED_VALUE2 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUE2Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUE2Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps the column that BEABABRED tags INFOCONDPARAM, not VALUEINFOCONDPARAM.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_VALUE3")>
        Public Property BEABABRED_VALUE3 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUE3Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUE3Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' VALUE4 carries no ColFunction tag in BEABABRED.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_VALUE4")>
        Public Property BEABABRED_VALUE4 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUE4Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUE4Column, Value)
            End Set
        End Property

        ''' <summary>
        ''' Maps the column that BEABABRED tags TOOLTIP.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEABABRED_VALUE5")>
        Public Property BEABABRED_VALUE5 As String
            Get
                Return [Get](CType(_container, ADRSST08View).BEABABRED_VALUE5Column)
            End Get
            Set(Value As String)
                [Set](CType(_container, ADRSST08View).BEABABRED_VALUE5Column, Value)
            End Set
        End Property

    End Class
End Class
End Namespace
