Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.STPJ

Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds an unparented view over the whole table. The name "COMBOBOXDEF" must match the key
    ''' that CreateColumns uses to find this table in _tables.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
        ' CreateView in COMBOBOXDEFTable calls this overload when its parentRow argument is
        ' Nothing, passing Me as mt. No relation is involved, so nothing here limits which rows of
        ' mt the view covers.
        MyBase.New("COMBOBOXDEF",mt)
    End Sub
    ''' <summary>
    ''' Builds a view limited to the rows reached from one parent row through the given relation.
    ''' The overloads below accept an STPJST03 row or row view, and also a COMBOBOXDEF row or row
    ''' view as parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As STPJST03View.STPJST03RowView , ByVal relation As ModelRelation)
        ' This constructor passes parentRow and relation straight to the base without checking
        ' them here. CreateView calls it when parentRow is an STPJST03RowView, forwarding whatever
        ' parentRelation it was handed, so the caller decides which relation links the parent to
        ' this table.
        MyBase.New("COMBOBOXDEF",parentRow,relation)
    End Sub
    ''' <summary>
    ''' This is the raw-row counterpart of the overload above. CreateView reaches it when parentRow
    ''' is an STPJST03Row rather than a row view of that table, and again passes its own
    ''' parentRelation through unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As STPJST03View.STPJST03Table.STPJST03Row , ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF",parentRow,relation)
    End Sub
    ''' <summary>
    ''' Accepting this table's own row view as parent lets a COMBOBOXDEF view be opened beneath a
    ''' COMBOBOXDEF row. CreateView reaches this overload when parentRow is a COMBOBOXDEFRowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' CreateView reaches this overload for a COMBOBOXDEFRow, the row type that
    ''' COMBOBOXDEFTable.NewRow creates. So a row taken straight from the table, before any view
    ''' wraps it, can serve as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub


    
    ''' <summary>
    ''' Builds the view's columns from three tables found by name in _tables: the parent STPJST03,
    ''' this table, and COMBOVARFIELD, whose type lives inside STPJST03View. If a name leads to a
    ''' table of another type, DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' All three lookups run before any column is built, so a wrongly typed table stops the
        ' method before anything is added to Columns. The keys are plain strings, so if a table is
        ' renamed elsewhere, the compiler does not catch it and the error surfaces only when this
        ' method runs.
        Dim tSTPJST03table As STPJST03View.STPJST03Table = DirectCast(_tables("STPJST03"), STPJST03View.STPJST03Table)
        ' _mt is only a local. The view keeps the wrapped columns in its own backing fields and
        ' does not hold on to the table object after this method ends.
        Dim _mt As COMBOBOXDEFTable = DirectCast(_tables("COMBOBOXDEF"), COMBOBOXDEFTable)
        ' COMBOVARFIELDTable is declared inside STPJST03View, not inside this view, so its type
        ' name carries that prefix. Its five columns are mapped at the very end of this method.
        Dim tCOMBOVARFIELDtable As STPJST03View.COMBOVARFIELDTable = DirectCast(_tables("COMBOVARFIELD"), STPJST03View.COMBOVARFIELDTable)

        ' View column names carry their source table as a prefix. VALUE, VALUEFIC, VALUEQMODE,
        ' VALUEINFOCONDPARAM and VALUEDB exist in both COMBOBOXDEF and COMBOVARFIELD, and without
        ' the prefix those names would clash inside one view.
        _STPJST03_COMBOBOXVALUEColumn = new ModelColumn(Of System.String, System.String) _
             ("STPJST03_COMBOBOXVALUE",tSTPJST03table.COMBOBOXVALUEColumn)
         ' Each column is added right after it is built, so the columns this method adds follow
         ' its own order: two from STPJST03, twenty-eight from COMBOBOXDEF, then five from
         ' COMBOVARFIELD, thirty-five in all.
         Columns.Add(_STPJST03_COMBOBOXVALUEColumn)

         ' COMBODATE is the only non-string column in the view. The matching row view property is
         ' typed System.DateTime to agree with it.
         _STPJST03_COMBODATEColumn = new ModelColumn(Of System.DateTime, System.DateTime) _
             ("STPJST03_COMBODATE",tSTPJST03table.COMBODATEColumn)
         ' Both generic arguments are DateTime, matching the field type declared for
         ' _STPJST03_COMBODATEColumn further down. Those two declarations have to change together.
         Columns.Add(_STPJST03_COMBODATEColumn)

        ' PKEY, REFPKEY and IDX of COMBOBOXDEFTable are not mapped into the view. A row view
        ' therefore cannot read them through typed properties; only VALUE through VALUEDB and
        ' VALUE1 to VALUE23 are carried over from this table.
        _COMBOBOXDEF_VALUEColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE",_mt.VALUEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEColumn)

        ' The view column name joins the table prefix and the source column name with an
        ' underscore, for example COMBOBOXDEF_ plus VALUEFIC. The row view properties use the same
        ' strings as their property names.
        _COMBOBOXDEF_VALUEFICColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUEFIC",_mt.VALUEFICColumn)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)

        _COMBOBOXDEF_VALUEQMODEColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUEQMODE",_mt.VALUEQMODEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)

        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUEINFOCONDPARAM",_mt.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)

        ' VALUEDB is the last of the five named COMBOBOXDEF columns that COMBOVARFIELD mirrors
        ' later in this method. The numbered VALUEn slots that follow have no counterpart in
        ' COMBOVARFIELD.
        _COMBOBOXDEF_VALUEDBColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUEDB",_mt.VALUEDBColumn)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)


        ' Each numbered view column wraps the table column with the same number, so view column
        ' COMBOBOXDEF_VALUE1 reads table VALUE1, which AddColumns tags NULLALLOWED. This method
        ' sets no ColFunction tag on the view column itself.
        _COMBOBOXDEF_VALUE1Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE1",_mt.VALUE1Column)
        Columns.Add(_COMBOBOXDEF_VALUE1Column)

        _COMBOBOXDEF_VALUE2Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE2",_mt.VALUE2Column)
        Columns.Add(_COMBOBOXDEF_VALUE2Column)

        ' Slot 3 maps to table VALUE3, which is tagged GALBETO. The numbering matches exactly
        ' between view and table, so there is no offset to account for.
        _COMBOBOXDEF_VALUE3Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE3",_mt.VALUE3Column)
        Columns.Add(_COMBOBOXDEF_VALUE3Column)

        _COMBOBOXDEF_VALUE4Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE4",_mt.VALUE4Column)
        Columns.Add(_COMBOBOXDEF_VALUE4Column)

        _COMBOBOXDEF_VALUE5Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE5",_mt.VALUE5Column)
        Columns.Add(_COMBOBOXDEF_VALUE5Column)

        _COMBOBOXDEF_VALUE6Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE6",_mt.VALUE6Column)
        Columns.Add(_COMBOBOXDEF_VALUE6Column)

        _COMBOBOXDEF_VALUE7Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE7",_mt.VALUE7Column)
        Columns.Add(_COMBOBOXDEF_VALUE7Column)

        _COMBOBOXDEF_VALUE8Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE8",_mt.VALUE8Column)
        Columns.Add(_COMBOBOXDEF_VALUE8Column)

        _COMBOBOXDEF_VALUE9Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE9",_mt.VALUE9Column)
        Columns.Add(_COMBOBOXDEF_VALUE9Column)

        ' VALUE10 here wraps table VALUE10, which is tagged PROTECT. The string name and the
        ' source column must carry the same number, or the view would show one slot's value under
        ' another slot's name.
        _COMBOBOXDEF_VALUE10Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE10",_mt.VALUE10Column)
        Columns.Add(_COMBOBOXDEF_VALUE10Column)

        _COMBOBOXDEF_VALUE11Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE11",_mt.VALUE11Column)
        Columns.Add(_COMBOBOXDEF_VALUE11Column)

        _COMBOBOXDEF_VALUE12Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE12",_mt.VALUE12Column)
        Columns.Add(_COMBOBOXDEF_VALUE12Column)

        _COMBOBOXDEF_VALUE13Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE13",_mt.VALUE13Column)
        Columns.Add(_COMBOBOXDEF_VALUE13Column)

        _COMBOBOXDEF_VALUE14Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE14",_mt.VALUE14Column)
        Columns.Add(_COMBOBOXDEF_VALUE14Column)

        ' The numbered block continues in strict order. VALUE15 wraps table VALUE15, which is
        ' tagged UNITMAX and typed String like every other slot.
        _COMBOBOXDEF_VALUE15Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE15",_mt.VALUE15Column)
        Columns.Add(_COMBOBOXDEF_VALUE15Column)

        _COMBOBOXDEF_VALUE16Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE16",_mt.VALUE16Column)
        Columns.Add(_COMBOBOXDEF_VALUE16Column)

        _COMBOBOXDEF_VALUE17Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE17",_mt.VALUE17Column)
        Columns.Add(_COMBOBOXDEF_VALUE17Column)

        _COMBOBOXDEF_VALUE18Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE18",_mt.VALUE18Column)
        Columns.Add(_COMBOBOXDEF_VALUE18Column)

        _COMBOBOXDEF_VALUE19Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE19",_mt.VALUE19Column)
        Columns.Add(_COMBOBOXDEF_VALUE19Column)

        ' VALUE20 wraps table VALUE20, which is tagged COLORGRADIENT. All numbered slots use the
        ' same String, String column type, so a new slot added to the table would follow this same
        ' two-line pattern.
        _COMBOBOXDEF_VALUE20Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE20",_mt.VALUE20Column)
        Columns.Add(_COMBOBOXDEF_VALUE20Column)

        _COMBOBOXDEF_VALUE21Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE21",_mt.VALUE21Column)
        Columns.Add(_COMBOBOXDEF_VALUE21Column)

        _COMBOBOXDEF_VALUE22Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE22",_mt.VALUE22Column)
        Columns.Add(_COMBOBOXDEF_VALUE22Column)

        _COMBOBOXDEF_VALUE23Column = new ModelColumn(Of System.String, System.String) _
            ("COMBOBOXDEF_VALUE23",_mt.VALUE23Column)
        ' VALUE23 ends the COMBOBOXDEF block. A VALUE24 would need a table column, a column built
        ' here, a backing field and property below, and a row view property, each named to match.
        Columns.Add(_COMBOBOXDEF_VALUE23Column)

        ' These last five columns mirror the five named columns of this table, but they are read
        ' from COMBOVARFIELD. A row view shows both sets side by side under different prefixes.
        _COMBOVARFIELD_VALUEColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOVARFIELD_VALUE",tCOMBOVARFIELDtable.VALUEColumn)
        ' The source for these five columns is tCOMBOVARFIELDtable, not _mt, so their values
        ' belong to COMBOVARFIELD columns even though their names end the same way as the
        ' COMBOBOXDEF ones above.
        Columns.Add(_COMBOVARFIELD_VALUEColumn)

        _COMBOVARFIELD_VALUEFICColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOVARFIELD_VALUEFIC",tCOMBOVARFIELDtable.VALUEFICColumn)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)

        _COMBOVARFIELD_VALUEQMODEColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOVARFIELD_VALUEQMODE",tCOMBOVARFIELDtable.VALUEQMODEColumn)
        ' As in the COMBOBOXDEF group, the prefix in the string name is what keeps
        ' COMBOVARFIELD_VALUEQMODE apart from COMBOBOXDEF_VALUEQMODE within the one Columns
        ' collection.
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)

        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOVARFIELD_VALUEINFOCONDPARAM",tCOMBOVARFIELDtable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)

        _COMBOVARFIELD_VALUEDBColumn = new ModelColumn(Of System.String, System.String) _
            ("COMBOVARFIELD_VALUEDB",tCOMBOVARFIELDtable.VALUEDBColumn)
        ' This is the last column this method adds. COMBOVARFIELD_VALUEDB is also the column that
        ' the last row view property reads.
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)


    End Sub
    
    #Region "CreateColumn Calls"

    ''' <summary>
    ''' Each backing field is assigned only in CreateColumns. Until that has run, the matching
    ''' property returns Nothing.
    ''' </summary>
    Protected _STPJST03_COMBOBOXVALUEColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Callers can read the column object through this property but cannot replace it. Only
    ''' CreateColumns, or a derived class working through the protected field, can assign a new one.
    ''' </summary>
    Public ReadOnly Property STPJST03_COMBOBOXVALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _STPJST03_COMBOBOXVALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' This field is the only one typed ModelColumn(Of DateTime, DateTime). It must stay in step
    ''' with the column built in CreateColumns and with the DateTime row view property that reads
    ''' it.
    ''' </summary>
    Protected _STPJST03_COMBODATEColumn As ModelColumn(Of System.DateTime, System.DateTime)
    Public ReadOnly Property STPJST03_COMBODATEColumn As ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _STPJST03_COMBODATEColumn
        End Get
    End Property

    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Unlike the two STPJST03 properties above, the COMBOBOXDEF properties are declared with empty
    ''' parentheses. In Visual Basic a parameterless property is used the same way either way, so
    ''' callers see no difference.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUEColumn
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUEFICColumn
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUEQMODEColumn
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUEDBColumn
         End Get
    End Property

    ''' <summary>
    ''' Each numbered property only returns its field. The row view reaches the columns through
    ''' these properties, so renaming one here also means changing the accessor of the matching row
    ''' view property.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE1Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE2Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE3Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE4Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE5Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE6Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE7Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE8Column
         End Get
    End Property

    ''' <summary>
    ''' The numbered properties follow one pattern. The number in each name is the only link between
    ''' this property, its field, the view column name and the table column behind it.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE9Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE10Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE11Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE12Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE13Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE14Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE15Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE16Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE17Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE18Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE19Column
         End Get
    End Property

    ''' <summary>
    ''' COMBOBOXDEF_VALUE20Column wraps table VALUE20, tagged COLORGRADIENT. The view property
    ''' itself carries no trace of that tag.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE20Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE21Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE22Column
         End Get
    End Property

    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of System.String, System.String)
         Get
            Return _COMBOBOXDEF_VALUE23Column
         End Get
    End Property

    ''' <summary>
    ''' The COMBOVARFIELD group repeats the five names of the COMBOBOXDEF group under another
    ''' prefix. Choosing the wrong prefix still compiles and reads the other table's column instead.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEColumn
        End Get
    End Property

    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEFICColumn
        End Get
    End Property

    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEQMODEColumn
        End Get
    End Property

    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' COMBOVARFIELD_VALUEDBColumn is the last column property in this region and matches the last
    ''' column added in CreateColumns.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEDBColumn
        End Get
    End Property

    
    #End Region

    ''' <summary>
    ''' This view also draws columns from STPJST03 and COMBOVARFIELD, so it registers for their load
    ''' as well as its own. DirectCast to ILoadable throws if either table does not implement that
    ''' interface.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
        ' MyBase runs first with the loadable it was handed. The two shared calls below do not use
        ' that argument; they fetch their tables by name, and those names must match the keys used
        ' in CreateColumns.
        MyBase.AddLoadedHandler(loadable)

        ' The shared ObroFen.Data.ModelView.AddLoadedHandler is called with Me, so this view is
        ' the one registered for each extra table. These lookups go through Tables, while
        ' CreateColumns reads from _tables.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables("STPJST03"), ILoadable))
        ' COMBOVARFIELD is registered after STPJST03. Both registrations run every time this
        ' override runs, so it is the base class that decides how often they happen.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables("COMBOVARFIELD"), ILoadable))
    End Sub

    ''' <summary>
    ''' Me is passed as the owning view of every row view made here. The typed properties of
    ''' COMBOBOXDEFRowView cast their _container to COMBOBOXDEFView when they read or write.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        ' innerRow must be a COMBOBOXDEFRow. Any other row type makes DirectCast throw
        ' InvalidCastException.
        Return New COMBOBOXDEFRowView(Me,DirectCast(innerRow,COMBOBOXDEFTable.COMBOBOXDEFRow))

    End Function

    ''' <summary>
    ''' This is kept in step with NewRow, which always returns a COMBOBOXDEFRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

''' <summary>
''' This is the table nested in the view. It owns the column definitions, builds three child tables
''' and the relations to them, and makes rows whose PKEY is filled from the row identifier. The view
''' above draws its COMBOBOXDEF columns from the fields declared here.
''' </summary>
Public Class COMBOBOXDEFTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column flagged as primary key, and InitRow fills it. IDX defaults to 0;
    ''' every other column defaults to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of System.String)("PKEY", Nothing) with {.IsPKey = True}
    ''' <summary>
    ''' REFPKEY is a plain string column. No relation in this class is built on it, because the
    ''' child relations below link through ¤RowIdentifier instead.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of System.String)("REFPKEY", Nothing)
    ''' <summary>
    ''' Int32 is a value type, so a row that never sets IDX still reads a number through the typed
    ''' IDX property, never Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of System.Int32)("IDX", 0)
    ''' <summary>
    ''' VALUE through VALUEDB are the five columns that the view pairs with COMBOVARFIELD columns of
    ''' the same names.
    ''' </summary>
    Public ReadOnly VALUEColumn As New ModelColumn(Of System.String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of System.String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of System.String)("VALUEDB", Nothing)

    ''' <summary>
    ''' These use the alias String rather than System.String. Both name the same type, so VALUE1 to
    ''' VALUE23 are ordinary string columns like the ones above.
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


    ''' <summary>
    ''' Only Clone uses this constructor. It builds the columns and runs InitClass, but it takes no
    ''' parent table and creates no child tables and no relations.
    ''' </summary>
    Protected Sub New()
        ' The base receives the same table name that the view constructors pass and that
        ' AddColumns uses in its row identifier lookup. All three places must agree.
        MyBase.New("COMBOBOXDEF")

        ' This constructor runs AddColumns before InitClass, as the public constructor does, so
        ' InitClass sees the same column set on both paths.
        AddColumns()
        InitClass()
    End Sub

    ''' <summary>
    ''' Builds the table in a fixed order: columns, then child tables, then the three relations,
    ''' then InitClass. The steps in the comments below explain why this order matters.
    ''' </summary>
    Public Sub New(ByVal parentTable As STPJST03View.STPJST03Table)
        ' The base constructor receives parentTable here. CreateChildTables later passes Me as the
        ' parent of each child table, forming a chain from the STPJST03 table to this table to the
        ' three value tables.
        MyBase.New("COMBOBOXDEF", parentTable)

        AddColumns()
        ' Child tables must exist before the relations below are made. Each CreateRelation finds
        ' the child's ¤ParentRowIdentifier column by table name through Me(...), and that lookup
        ' fails if the child table has not been built yet. AddColumns must also run first, because
        ' the relations read ¤RowIdentifier from Columns.
        CreateChildTables()

        ' All three child value tables hang off this table's ¤RowIdentifier column, not off PKEY.
        ' Each relation name is COMBOBOXDEF_ followed by the child table name, matching the table
        ' name used in the lookup on the same line.
        CreateRelation(
                "COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns("¤RowIdentifier"), Me("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"),True).ExtendedProperties("Key") = ""

        ' The three CreateRelation calls differ only in the child table name and the Key value
        ' assigned afterwards. Each one passes True as its fourth argument, and each one writes
        ' Key onto the object that CreateRelation returns.
        CreateRelation(
                    "COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns("¤RowIdentifier"), Me("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"

        ' The order of the relations, 00, 01, 02, matches the order in which CreateChildTables
        ' builds the child tables.
        CreateRelation(
                    "COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns("¤RowIdentifier"), Me("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

        ' InitClass runs last in both constructors. By that point every column exists, and in this
        ' constructor the relations do as well.
        InitClass()
 
    End Sub

    ''' <summary>
    ''' The copy is built from the parameterless constructor. That constructor makes none of the
    ''' child tables or relations that the public constructor adds.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a new, empty table built by the protected constructor and returns it
        ' typed as the base ModelTable. What gets copied into it is decided in the base class.
        Dim result As ObroFen.Data.ModelTable = InitClone( _
            New COMBOBOXDEFTable())

        Return result
    End Function

    ''' <summary>
    ''' Both constructors call this method once, and always before InitClass. It is Protected and
    ''' not Overridable, so a derived table can call it but cannot replace the column layout.
    ''' </summary>
    Protected Sub AddColumns()

        ' Columns are added in declaration order. PKEY through VALUEDB carry no ColFunction tag;
        ' only VALUE1 to VALUE23 are tagged below.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)

        ' VALUE1 to VALUE23 are general text slots, and each one gets its meaning only from the
        ' ColFunction tag set here. The mapping from slot to tag is fixed in this method. Moving a
        ' tag to another VALUEn would make rows that already hold values be read under the new
        ' tag. Numeric-looking settings such as UNITDECIMAL, UNITMIN and UNITMAX are typed String
        ' like the rest, so any parsing is left to whoever reads them.
        Columns.Add(VALUE1Column)
        ' Each column is tagged right after Columns.Add, so it is already part of the table when
        ' its ColFunction entry is written.
        VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"

        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"

        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"

        Columns.Add(VALUE4Column)
        ' Each pair of lines adds one slot and tags it. Both lines must name the same VALUEn,
        ' because a tag written to the wrong column object labels a different slot.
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
        ' Tags are plain string literals, so the compiler does not catch a misspelt tag. The slot
        ' simply carries the misspelt string.
        VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"

        Columns.Add(VALUE14Column)
        VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"

        Columns.Add(VALUE15Column)
        VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"

        Columns.Add(VALUE16Column)
        ' USEUNITMIN and USEUNITMAX sit in VALUE16 and VALUE17, right after UNITMIN and UNITMAX in
        ' VALUE14 and VALUE15.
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
        ' ONLYONCE on VALUE23 is the last tag. The view also maps VALUE23 as its last COMBOBOXDEF
        ' column, so the tag list and the view list end on the same slot.
        VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

        ' The row identifier column is added last, after every data column. The relations in the
        ' public constructor and InitRow both depend on it. The lookup on the next line addresses
        ' it by table name and column name, so it depends on the name given to MyBase.New staying
        ' "COMBOBOXDEF".
        Columns.Add(New GuidColumn("¤RowIdentifier"))
        Me("COMBOBOXDEF","¤RowIdentifier").ExtendedProperties("IsGuidColumn") = true
    End Sub
    ''' <summary>
    ''' This method is called from the public constructor. An override in a derived table therefore
    ''' runs before that class's own constructor body, and must not rely on anything that body sets
    ''' up.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

        ' The locals are not kept. Each child table is built with Me as its parent, and the
        ' relations in the constructor later find it by name, so each child table's constructor
        ' must attach it to this table.
        Dim _COMBOBOXDEF_VALUEST00tbl As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)

        ' The child tables are built in the order 00, 01, 02. They are built before the
        ' constructor's relations, which find each of them by name.
        Dim _COMBOBOXDEF_VALUEST01tbl As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)

        Dim _COMBOBOXDEF_VALUEST02tbl As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

    End Sub

    ''' <summary>
    ''' Picks the view constructor that matches the runtime type of parentRow. When parentRow is
    ''' Nothing, the result is an unparented view and parentRelation is ignored. Any parent row type
    ''' not listed here is handled by the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' A TypeOf test on Nothing is False, so without this first branch a Nothing parentRow
        ' would fall through every test below and reach the base call.
        If parentRow Is Nothing Then
            CreateView = New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is STPJST03View.STPJST03RowView Then
            ' The row view type of each table is tested before its row type, and the first test
            ' that matches picks the constructor. No branch below runs once one has matched.
            CreateView = New COMBOBOXDEFView(DirectCast(parentRow,STPJST03View.STPJST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is STPJST03View.STPJST03Table.STPJST03Row Then
            CreateView = New COMBOBOXDEFView(DirectCast(parentRow,STPJST03View.STPJST03Table.STPJST03Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          ' COMBOBOXDEFView.COMBOBOXDEFRowView is the fully qualified name of the nested class
          ' that the view constructors call COMBOBOXDEFRowView. Both names refer to the same type.
          CreateView = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
          CreateView = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        Else
            ' For any other parent row, the base implementation receives the same relation and
            ' row, unchanged.
            CreateView = MyBase.CreateView(parentRelation, parentRow)
        End If

    End Function

    ''' <summary>
    ''' PrimaryKeyColumn comes from the base class, and the table flags PKEY as IsPKey. InitRow
    ''' returns the same row it was given, which lets NewRow build the row and initialise it in one
    ''' expression.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        ' Every new row gets its own row identifier as its primary key value, so it has a usable
        ' key as soon as NewRow returns, before any field is set. The child relations link through
        ' ¤RowIdentifier too, so on a fresh row PKEY and the link value start out equal.
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
    End Function

    ''' <summary>
    ''' Every row made here passes through InitRow, so it leaves with PKEY already set.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase

        ' The new row is given Me as its table. It then passes through InitRow, so the row that is
        ' returned already carries its PKEY.
        Return InitRow(New COMBOBOXDEFRow(Me))

    End Function

    ''' <summary>
    ''' This is kept in step with NewRow, which always creates a COMBOBOXDEFRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(COMBOBOXDEFRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
       Get
          ' Every instance returns Registration from PatConstants.enumTableKind, whatever its
          ' parent or contents.
          Return PatConstants.enumTableKind.Registration
       End Get
    End Property

    ''' <summary>
    ''' A typed row for this table. Every property casts _container to COMBOBOXDEFTable, so a row
    ''' that belongs to another table throws InvalidCastException on any access.
    ''' </summary>
    Public Class COMBOBOXDEFRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' The row only keeps its owning table. Every typed property below reaches its column through
      ''' that owner rather than through a field on the row.
      ''' </summary>
      Public Sub New(ByVal table As COMBOBOXDEFTable)
        MyBase.New(table)
      End Sub

         Public Property PKEY As System.String
             Get
                 ' The column is looked up through the owning table on every call. [Get] and [Set]
                 ' are in brackets because Get and Set are Visual Basic keywords.
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn)
            End Get
            Set(ByVal value As System.String)
                ' Writing PKEY replaces the value that InitRow copied from the row identifier. The
                ' child relations built in the table constructor link through ¤RowIdentifier, not
                ' PKEY.
                [Set](DirectCast(_container, COMBOBOXDEFTable).PKEYColumn, value)
            End Set
      End Property
         Public Property REFPKEY As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
            End Set
      End Property
         ''' <summary>
         ''' IDX is the only Int32 column, and its column definition gives it a default of 0.
         ''' </summary>
         Public Property IDX As System.Int32
             Get
                 ' IDXColumn is the one ModelColumn(Of Int32) in the table, and it matches the
                 ' Int32 type of this property.
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).IDXColumn)
            End Get
            Set(ByVal value As System.Int32)
                [Set](DirectCast(_container, COMBOBOXDEFTable).IDXColumn, value)
            End Set
      End Property
         Public Property VALUE As System.String
             Get
                 ' This property reads the same table column that the view exposes as
                 ' COMBOBOXDEF_VALUE and that the row view labels COMBOBOXDEF_DESC.
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEColumn, value)
            End Set
      End Property
         Public Property VALUEFIC As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
            End Set
      End Property
         Public Property VALUEQMODE As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
            End Set
      End Property
         Public Property VALUEINFOCONDPARAM As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
            End Set
      End Property
         Public Property VALUEDB As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
            End Set
      End Property
         ''' <summary>
         ''' The same column goes by different names in different places. Here on the table row it
         ''' is VALUE1; on the row view it is COMBOBOXDEF_VALUE1. Both are backed by VALUE1Column,
         ''' which is tagged NULLALLOWED.
         ''' </summary>
         Public Property VALUE1 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE1Column, value)
            End Set
      End Property
         Public Property VALUE2 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE2Column, value)
            End Set
      End Property
         Public Property VALUE3 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE3Column, value)
            End Set
      End Property
         Public Property VALUE4 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE4Column, value)
            End Set
      End Property
         Public Property VALUE5 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE5Column, value)
            End Set
      End Property
         ''' <summary>
         ''' VALUE6 holds the slot tagged VFCNTX. The row property carries the slot number only, so
         ''' AddColumns is the place to look up the tag.
         ''' </summary>
         Public Property VALUE6 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE6Column, value)
            End Set
      End Property
         Public Property VALUE7 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE7Column, value)
            End Set
      End Property
         Public Property VALUE8 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE8Column, value)
            End Set
      End Property
         Public Property VALUE9 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE9Column, value)
            End Set
      End Property
         Public Property VALUE10 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE10Column, value)
            End Set
      End Property
         Public Property VALUE11 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE11Column, value)
            End Set
      End Property
         Public Property VALUE12 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE12Column, value)
            End Set
      End Property
         Public Property VALUE13 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE13Column, value)
            End Set
      End Property
         ''' <summary>
         ''' VALUE14, tagged UNITMIN, is typed String here too. Any value it holds comes back as
         ''' text and is not parsed by this row.
         ''' </summary>
         Public Property VALUE14 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE14Column, value)
            End Set
      End Property
         Public Property VALUE15 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE15Column, value)
            End Set
      End Property
         Public Property VALUE16 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE16Column, value)
            End Set
      End Property
         Public Property VALUE17 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE17Column, value)
            End Set
      End Property
         Public Property VALUE18 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE18Column, value)
            End Set
      End Property
         Public Property VALUE19 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE19Column, value)
            End Set
      End Property
         Public Property VALUE20 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE20Column, value)
            End Set
      End Property
         Public Property VALUE21 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE21Column, value)
            End Set
      End Property
         Public Property VALUE22 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE22Column, value)
            End Set
      End Property
         ''' <summary>
         ''' VALUE23, tagged ONLYONCE, ends the typed row. ¤RowIdentifier has no typed property
         ''' here; InitRow reads it through the base row's RowIdentifier.
         ''' </summary>
         Public Property VALUE23 As System.String
             Get
                 Return [Get](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column)
            End Get
            Set(ByVal value As System.String)
                [Set](DirectCast(_container, COMBOBOXDEFTable).VALUE23Column, value)
            End Set
      End Property

    End Class

End Class


Partial Public Class COMBOBOXDEFRowView

    Inherits ModelRowView
    
    ''' <summary>
    ''' Every property here casts _container to COMBOBOXDEFView. A row view held by a view of
    ''' another type throws InvalidCastException on any access.
    ''' </summary>
    <DisplayName("STPJST03_COMBOBOXVALUE")> _
    Public Property STPJST03_COMBOBOXVALUE As System.String
    Get
        ' The row view goes through the view's column property rather than the table. The mapping
        ' in CreateColumns therefore decides which table this value comes from, here STPJST03.
        return [Get](DirectCast(_container, COMBOBOXDEFView).STPJST03_COMBOBOXVALUEColumn)
    End Get
    Set(ByVal value As System.String)
        [Set](DirectCast(_container, COMBOBOXDEFView).STPJST03_COMBOBOXVALUEColumn,value)
    End Set
  End Property

  ''' <summary>
  ''' The type is DateTime, which is a value type, so this property never returns Nothing to its
  ''' callers.
  ''' </summary>
  <DisplayName("STPJST03_COMBODATE")> _
  Public Property STPJST03_COMBODATE As System.DateTime
    Get
        return [Get](DirectCast(_container, COMBOBOXDEFView).STPJST03_COMBODATEColumn)
    End Get
    Set(ByVal value As System.DateTime)
        ' The value is handed to [Set] on the view column that wraps STPJST03's COMBODATE column.
        [Set](DirectCast(_container, COMBOBOXDEFView).STPJST03_COMBODATEColumn,value)
    End Set
  End Property

    
    
    ''' <summary>
    ''' The display name differs from the property name. Anything that reads DisplayName sees
    ''' COMBOBOXDEF_DESC, while code that uses the property name sees COMBOBOXDEF_VALUE, so a match
    ''' on one never finds the other.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_DESC")>
    Public property COMBOBOXDEF_VALUE As System.String
        Get
            ' COMBOBOXDEF_VALUE wraps table column VALUE, the same column the table row exposes as
            ' VALUE.
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn,value)
        End Set
    End Property
    
    ''' <summary>
    ''' COMBOBOXDEF properties are labelled without their table prefix, while the COMBOVARFIELD
    ''' properties below keep theirs. A search by the display name VALUEFIC therefore finds only
    ''' this property.
    ''' </summary>
    <DisplayName("VALUEFIC")>
    Public property COMBOBOXDEF_VALUEFIC As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn,value)
        End Set
    End Property
    
    ''' <summary>
    ''' Only the display name drops the prefix. The property name and the view column name both keep
    ''' COMBOBOXDEF_.
    ''' </summary>
    <DisplayName("VALUEQMODE")>
    Public property COMBOBOXDEF_VALUEQMODE As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn,value)
        End Set
    End Property
    
    <DisplayName("VALUEINFOCONDPARAM")>
    Public property COMBOBOXDEF_VALUEINFOCONDPARAM As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn,value)
        End Set
    End Property
    
    ''' <summary>
    ''' This property is labelled with the bare table name, COMBOBOXDEF, rather than with a name
    ''' ending in VALUEDB.
    ''' </summary>
    <DisplayName("COMBOBOXDEF")>
    Public property COMBOBOXDEF_VALUEDB As System.String
        Get
            ' The value comes from table column VALUEDB through the view column
            ' COMBOBOXDEF_VALUEDB, whatever the display label says.
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn,value)
        End Set
    End Property
    
    ''' <summary>
    ''' VALUE1 to VALUE23 are labelled by slot number, not by the ColFunction tag. The tag for each
    ''' slot is listed in COMBOBOXDEFTable.AddColumns.
    ''' </summary>
    <DisplayName("VALUE1")>
    Public property COMBOBOXDEF_VALUE1 As System.String
        Get
            ' COMBOBOXDEF_VALUE1 reads view column COMBOBOXDEF_VALUE1, which wraps table VALUE1,
            ' tagged NULLALLOWED. A value shown under the label VALUE1 is therefore that setting.
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE2")>
    Public property COMBOBOXDEF_VALUE2 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE3")>
    Public property COMBOBOXDEF_VALUE3 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE4")>
    Public property COMBOBOXDEF_VALUE4 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column,value)
        End Set
    End Property
    
    ''' <summary>
    ''' VALUE5 reads table VALUE5, tagged LKEY. Display label, view column and table column all
    ''' carry the number 5.
    ''' </summary>
    <DisplayName("VALUE5")>
    Public property COMBOBOXDEF_VALUE5 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE6")>
    Public property COMBOBOXDEF_VALUE6 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE7")>
    Public property COMBOBOXDEF_VALUE7 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE8")>
    Public property COMBOBOXDEF_VALUE8 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE9")>
    Public property COMBOBOXDEF_VALUE9 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE10")>
    Public property COMBOBOXDEF_VALUE10 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE11")>
    Public property COMBOBOXDEF_VALUE11 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column,value)
        End Set
    End Property
    
    ''' <summary>
    ''' VALUE12 reads table VALUE12, tagged UNITID, and the two numbered slots after it hold
    ''' UNITDECIMAL and UNITMIN.
    ''' </summary>
    <DisplayName("VALUE12")>
    Public property COMBOBOXDEF_VALUE12 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE13")>
    Public property COMBOBOXDEF_VALUE13 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE14")>
    Public property COMBOBOXDEF_VALUE14 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE15")>
    Public property COMBOBOXDEF_VALUE15 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE16")>
    Public property COMBOBOXDEF_VALUE16 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE17")>
    Public property COMBOBOXDEF_VALUE17 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE18")>
    Public property COMBOBOXDEF_VALUE18 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column,value)
        End Set
    End Property
    
    ''' <summary>
    ''' VALUE19 reads table VALUE19, tagged ISATTRIBUTE. Like every slot, it is exchanged as a
    ''' String.
    ''' </summary>
    <DisplayName("VALUE19")>
    Public property COMBOBOXDEF_VALUE19 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE20")>
    Public property COMBOBOXDEF_VALUE20 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE21")>
    Public property COMBOBOXDEF_VALUE21 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column,value)
        End Set
    End Property
    
    <DisplayName("VALUE22")>
    Public property COMBOBOXDEF_VALUE22 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column,value)
        End Set
    End Property
    
    ''' <summary>
    ''' VALUE23 reads table VALUE23, tagged ONLYONCE. It is the last numbered property of the row
    ''' view.
    ''' </summary>
    <DisplayName("VALUE23")>
    Public property COMBOBOXDEF_VALUE23 As System.String
        Get
            return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
        End Get
        Set(ByVal value As System.String)
            [Set](DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column,value)
        End Set
    End Property
    
''' <summary>
''' Labelled COMBOVARFIELD_DESC, the same pattern COMBOBOXDEF_VALUE follows with COMBOBOXDEF_DESC.
''' </summary>
<DisplayName("COMBOVARFIELD_DESC")>
  Public Property COMBOVARFIELD_VALUE As System.String
    Get
      ' This reads the COMBOVARFIELD source column, so on the same row view COMBOBOXDEF_VALUE and
      ' COMBOVARFIELD_VALUE are separate values drawn from different tables.
      Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
    End Get
    Set(ByVal value As System.String)
      [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn,value)
    End Set
  End Property

''' <summary>
''' The label and the property name are identical, so a lookup by either name finds this property.
''' </summary>
<DisplayName("COMBOVARFIELD_VALUEFIC")>
  Public Property COMBOVARFIELD_VALUEFIC As System.String
    Get
      Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
    End Get
    Set(ByVal value As System.String)
      [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn,value)
    End Set
  End Property

''' <summary>
''' COMBOVARFIELD_VALUEQMODE and COMBOBOXDEF_VALUEQMODE share a suffix but not a label, since the
''' COMBOBOXDEF property is labelled VALUEQMODE alone.
''' </summary>
<DisplayName("COMBOVARFIELD_VALUEQMODE")>
  Public Property COMBOVARFIELD_VALUEQMODE As System.String
    Get
      Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
    End Get
    Set(ByVal value As System.String)
      [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn,value)
    End Set
  End Property

<DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
  Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As System.String
    Get
      Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
    End Get
    Set(ByVal value As System.String)
      [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn,value)
    End Set
  End Property

''' <summary>
''' Labelled with the bare table name, COMBOVARFIELD, the same way COMBOBOXDEF_VALUEDB is labelled
''' COMBOBOXDEF.
''' </summary>
<DisplayName("COMBOVARFIELD")>
  Public Property COMBOVARFIELD_VALUEDB As System.String
    Get
      ' This is the last property of the row view, and it uses COMBOVARFIELD_VALUEDBColumn, the
      ' last column added by CreateColumns.
      Return [Get](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
    End Get
    Set(ByVal value As System.String)
      [Set](DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn,value)
    End Set
  End Property

End Class

End Class

End Namespace
