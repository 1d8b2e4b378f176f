' Builds a typed view over COMBOBOXDEF rows that flattens columns from the AKTEST05, COMBOBOXDEF
' and COMBOVARFIELD tables into one row shape. The nested COMBOBOXDEFTable declares the stored
' columns and tags VALUE1 to VALUE23 with ColFunction values. Its public constructor attaches
' three child tables and their relations, NewRow stamps each new row's primary key from its row
' identifier, and CreateView picks the COMBOBOXDEFView constructor that matches the parent row's
' type. CreateColumns looks the three source tables up by name and wraps each source column in a
' view column held in a protected field, which the read-only properties return. COMBOBOXDEFRowView
' reads and writes through those view columns, and the view's NewRow wraps each inner
' COMBOBOXDEFRow in one.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports PO7DataClassLibrary.DataModels.PO

Namespace BaseTypes.PO.AKTE

    '/// *********************************************************************************
    '/// <summary>
    '''Summary AKTEBaseTypes ListView ```Common Base ``` 
    '''</summary>
    ''' Tags=$XAKTE,$AKTEROOTTABLES
    Public Class COMBOBOXDEFView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column wrapping AKTEST05.COMBOBOXVALUEColumn. Like every field in this block it has
        ''' no initializer and stays Nothing until CreateColumns assigns it, so its property and the
        ''' row view accessor see Nothing before then.
        ''' </summary>
        Protected _AKTEST05_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The only Date-typed view column. COMBOBOXDEFRowView converts it to ModelColumn(Of Date),
        ''' so changing its type here also requires changing that accessor and its Date property.
        ''' </summary>
        Protected _AKTEST05_COMBODATEColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Wraps AKTEST05.COMBOCOMMENTColumn. It is the last of the three AKTEST05 columns, which
        ''' CreateColumns registers ahead of every COMBOBOXDEF column.
        ''' </summary>
        Protected _AKTEST05_COMBOCOMMENTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOBOXDEF.VALUEColumn. The row view property for it carries the display name
        ''' COMBOBOXDEF_DESC instead of its own name, so bound lists show that caption.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOBOXDEF.VALUEFICColumn. AddColumns gives the stored column no ColFunction tag,
        ''' like VALUE, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB and unlike VALUE1 to VALUE23.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOBOXDEF.VALUEQMODEColumn. A COMBOVARFIELD column has the same suffix, and the
        ''' table prefix in the view column name keeps the two apart.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOBOXDEF.VALUEINFOCONDPARAMColumn. Its twin from COMBOVARFIELD is held in a
        ''' separate field, so changing one does not affect the other.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOBOXDEF.VALUEDBColumn. The row view exposes it under the display name
        ''' COMBOBOXDEF, which is the bare table name and not the column name.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE1. AddColumns tags that stored column with ColFunction NULLALLOWED; the tag
        ''' sits on the source column and not on this wrapper.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE2, whose stored column carries the ColFunction tag INSTEADOFNULL.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE3, whose stored column carries the ColFunction tag GALBETO.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE4, whose stored column is tagged SQMODE. Like all VALUEn columns it is a
        ''' String, whatever the tag.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE5, whose stored column is tagged LKEY.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE6, whose stored column is tagged VFCNTX.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE7, whose stored column is tagged VFMODE.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE8, whose stored column is tagged WITHDATE. It is still typed String here, not
        ''' Date.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE9, whose stored column is tagged WITHREFERENCE.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE10, whose stored column is tagged PROTECT.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE11, whose stored column is tagged ATRTYPE.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE12, whose stored column is tagged UNITID.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE13, whose stored column is tagged UNITDECIMAL. Values are kept as strings, so
        ''' any numeric reading happens outside this class.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE14, whose stored column is tagged UNITMIN. It is a String like its
        ''' neighbours.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE15, whose stored column is tagged UNITMAX.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE16, whose stored column is tagged USEUNITMIN.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE17, whose stored column is tagged USEUNITMAX.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE18, whose stored column is tagged CURRENCYID.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE19, whose stored column is tagged ISATTRIBUTE. It is a String, not a Boolean.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE20, whose stored column is tagged COLORGRADIENT.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE21, whose stored column is tagged UNITIDVALUE.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE22, whose stored column is tagged WITHCOLORSCALE.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps VALUE23, the last VALUEn column; its stored column is tagged ONLYONCE. Adding a
        ''' VALUE24 needs a field, a CreateColumns entry, a property, a table column, a row property
        ''' and a row view property.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOVARFIELD.VALUEColumn. That table's type is declared in AKTEST05View, not
        ''' here. The row view shows it as COMBOVARFIELD_DESC.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOVARFIELD.VALUEFICColumn. It is the counterpart of the COMBOBOXDEF_VALUEFIC
        ''' column, taken from the other table.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOVARFIELD.VALUEQMODEColumn.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOVARFIELD.VALUEINFOCONDPARAMColumn.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Wraps COMBOVARFIELD.VALUEDBColumn, the last of the 36 view columns. Its row view display
        ''' name is the bare table name COMBOVARFIELD.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

#Region "  TableDefinition "

        ''' <summary>
        ''' Table constructor
        ''' </summary>
        Sub New(ByVal mt As COMBOBOXDEFTable)

            ' Root view: the view is named COMBOBOXDEF and bound directly to the given table.
            ' COMBOBOXDEFTable.CreateView uses this overload when the parent row is Nothing.
            MyBase.New("COMBOBOXDEF", mt)

        End Sub

        ''' <summary>
        ''' View scoped under an AKTEST05 row view through the given relation. CreateView chooses
        ''' this overload first among the parent types.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEST05View.AKTEST05RowView, ByVal relation As ModelRelation)
            ' The view name stays COMBOBOXDEF in every overload; only the parent and the relation
            ' differ.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as above for a plain AKTEST05Row. CreateView tests for AKTEST05RowView first, so
        ''' this overload receives only parents that fail that test.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEST05View.AKTEST05Table.AKTEST05Row, ByVal relation As ModelRelation)
            ' Passes the raw row to the base, which accepts both row views and rows as parent.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-nesting case: a COMBOBOXDEF view under a row of another COMBOBOXDEF view, using the
        ''' given relation.
        ''' </summary>
        Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            ' Same base call as the other parented overloads; the relation decides which child
            ' rows belong to the parent.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-nesting with a plain COMBOBOXDEFRow as parent. CreateView reaches it only after the
        ''' COMBOBOXDEFRowView test has failed.
        ''' </summary>
        Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            ' Forwards unchanged to the base constructor.
            MyBase.New("COMBOBOXDEF", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Resolves the three source tables by name, then creates and registers 36 view columns in
        ''' a fixed order: 3 from AKTEST05, 28 from COMBOBOXDEF and 5 from COMBOVARFIELD. Positions
        ''' in Columns follow that order, so inserting a column shifts the ones after it. PKEY,
        ''' REFPKEY and IDX are not exposed through the view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' tables here and Tables in AddLoadedHandler are the same member, because VB
            ' identifiers ignore case. The lookup result is converted implicitly to the typed
            ' table, so an entry of another type under this name fails at run time.
            Dim AKTEST05 As AKTEST05View.AKTEST05Table = tables("AKTEST05")
            ' This is the view's own table type; the other two tables come from AKTEST05View.
            Dim COMBOBOXDEF As COMBOBOXDEFTable = tables("COMBOBOXDEF")
            ' COMBOVARFIELD is typed as AKTEST05View.COMBOVARFIELDTable, so that class must expose
            ' the five VALUE columns used below.
            Dim COMBOVARFIELD As AKTEST05View.COMBOVARFIELDTable = tables("COMBOVARFIELD")


            ' Columns
            _AKTEST05_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("AKTEST05_COMBOBOXVALUE", AKTEST05.COMBOBOXVALUEColumn, Nothing, Nothing)
            ' Each field is assigned before it is added, so the field, its property and the
            ' Columns entry all refer to the same column object.
            Columns.Add(_AKTEST05_COMBOBOXVALUEColumn)

            ' Both type arguments are Date, matching the source column. The row view then casts
            ' the column down to ModelColumn(Of Date).
            _AKTEST05_COMBODATEColumn = New ModelColumn(Of Date, Date)("AKTEST05_COMBODATE", AKTEST05.COMBODATEColumn, Nothing, Nothing)
            ' Second in the Columns order, after COMBOBOXVALUE.
            Columns.Add(_AKTEST05_COMBODATEColumn)

            ' The view column name joins source table and column with an underscore: AKTEST05 and
            ' COMBOCOMMENT give AKTEST05_COMBOCOMMENT.
            _AKTEST05_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("AKTEST05_COMBOCOMMENT", AKTEST05.COMBOCOMMENTColumn, Nothing, Nothing)
            ' Last AKTEST05 column; the COMBOBOXDEF block follows.
            Columns.Add(_AKTEST05_COMBOCOMMENTColumn)

            ' First COMBOBOXDEF column and the fourth in the view. It reads from the typed
            ' COMBOBOXDEF table resolved above, not from a name lookup.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", COMBOBOXDEF.VALUEColumn, Nothing, Nothing)
            ' Registered under the name COMBOBOXDEF_VALUE, which matches the row view property
            ' name; the display name differs.
            Columns.Add(_COMBOBOXDEF_VALUEColumn)

            ' The two Nothing arguments are the same for every column in this method; only the
            ' name and the source column change.
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", COMBOBOXDEF.VALUEFICColumn, Nothing, Nothing)
            ' Fifth view column.
            Columns.Add(_COMBOBOXDEF_VALUEFICColumn)

            ' Same pattern for VALUEQMODE. A wrong source column here would silently link the view
            ' name to other data, because nothing checks names against sources.
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", COMBOBOXDEF.VALUEQMODEColumn, Nothing, Nothing)
            ' Sixth view column.
            Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)

            ' Wraps VALUEINFOCONDPARAM from COMBOBOXDEF; the COMBOVARFIELD column of the same name
            ' is created near the end of this method.
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", COMBOBOXDEF.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            ' Seventh view column.
            Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)

            ' Last untagged COMBOBOXDEF column before the numbered series.
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", COMBOBOXDEF.VALUEDBColumn, Nothing, Nothing)
            ' Eighth view column; VALUE1 follows.
            Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

            ' Start of VALUE1 to VALUE23. Each entry pairs VALUEn with COMBOBOXDEF.VALUEnColumn;
            ' the numbers must match, since a mismatch would make the row view read the wrong
            ' stored column.
            _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", COMBOBOXDEF.VALUE1Column, Nothing, Nothing)
            ' Ninth view column, the one for the NULLALLOWED-tagged source.
            Columns.Add(_COMBOBOXDEF_VALUE1Column)

            ' VALUE2 pairs with VALUE2Column, which is tagged INSTEADOFNULL in AddColumns.
            _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", COMBOBOXDEF.VALUE2Column, Nothing, Nothing)
            ' Tenth view column.
            Columns.Add(_COMBOBOXDEF_VALUE2Column)

            ' VALUE3 pairs with VALUE3Column, which is tagged GALBETO.
            _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", COMBOBOXDEF.VALUE3Column, Nothing, Nothing)
            ' Eleventh view column.
            Columns.Add(_COMBOBOXDEF_VALUE3Column)

            ' VALUE4 pairs with VALUE4Column, which is tagged SQMODE.
            _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", COMBOBOXDEF.VALUE4Column, Nothing, Nothing)
            ' Twelfth view column.
            Columns.Add(_COMBOBOXDEF_VALUE4Column)

            ' VALUE5 pairs with VALUE5Column, which is tagged LKEY.
            _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", COMBOBOXDEF.VALUE5Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE5Column)

            ' VALUE6 pairs with VALUE6Column, which is tagged VFCNTX.
            _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", COMBOBOXDEF.VALUE6Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE6Column)

            ' VALUE7 pairs with VALUE7Column, which is tagged VFMODE.
            _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", COMBOBOXDEF.VALUE7Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE7Column)

            ' VALUE8 pairs with VALUE8Column, which is tagged WITHDATE.
            _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", COMBOBOXDEF.VALUE8Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE8Column)

            ' VALUE9 pairs with VALUE9Column, which is tagged WITHREFERENCE.
            _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", COMBOBOXDEF.VALUE9Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE9Column)

            ' VALUE10 pairs with VALUE10Column, which is tagged PROTECT.
            _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", COMBOBOXDEF.VALUE10Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE10Column)

            ' VALUE11 pairs with VALUE11Column, which is tagged ATRTYPE.
            _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", COMBOBOXDEF.VALUE11Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE11Column)

            ' VALUE12 pairs with VALUE12Column, which is tagged UNITID.
            _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", COMBOBOXDEF.VALUE12Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE12Column)

            ' VALUE13 pairs with VALUE13Column, which is tagged UNITDECIMAL.
            _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", COMBOBOXDEF.VALUE13Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE13Column)

            ' VALUE14 pairs with VALUE14Column, which is tagged UNITMIN.
            _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", COMBOBOXDEF.VALUE14Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE14Column)

            ' VALUE15 pairs with VALUE15Column, which is tagged UNITMAX.
            _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", COMBOBOXDEF.VALUE15Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE15Column)

            ' VALUE16 pairs with VALUE16Column, which is tagged USEUNITMIN.
            _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", COMBOBOXDEF.VALUE16Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE16Column)

            ' VALUE17 pairs with VALUE17Column, which is tagged USEUNITMAX.
            _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", COMBOBOXDEF.VALUE17Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE17Column)

            ' VALUE18 pairs with VALUE18Column, which is tagged CURRENCYID.
            _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", COMBOBOXDEF.VALUE18Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE18Column)

            ' VALUE19 pairs with VALUE19Column, which is tagged ISATTRIBUTE.
            _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", COMBOBOXDEF.VALUE19Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE19Column)

            ' VALUE20 pairs with VALUE20Column, which is tagged COLORGRADIENT.
            _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", COMBOBOXDEF.VALUE20Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE20Column)

            ' VALUE21 pairs with VALUE21Column, which is tagged UNITIDVALUE.
            _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", COMBOBOXDEF.VALUE21Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE21Column)

            ' VALUE22 pairs with VALUE22Column, which is tagged WITHCOLORSCALE.
            _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", COMBOBOXDEF.VALUE22Column, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUE22Column)

            ' VALUE23 pairs with VALUE23Column, which is tagged ONLYONCE.
            _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", COMBOBOXDEF.VALUE23Column, Nothing, Nothing)
            ' Position 31 of 36: 3 AKTEST05 columns, then 5 plain and 23 numbered COMBOBOXDEF
            ' columns.
            Columns.Add(_COMBOBOXDEF_VALUE23Column)

            ' Start of the COMBOVARFIELD block. Its source columns come from the table typed in
            ' AKTEST05View, so renaming them there breaks this method at compile time.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", COMBOVARFIELD.VALUEColumn, Nothing, Nothing)
            ' Position 32.
            Columns.Add(_COMBOVARFIELD_VALUEColumn)

            ' The view column name COMBOVARFIELD_VALUEFIC differs from COMBOBOXDEF_VALUEFIC, so
            ' Columns never holds two entries with the same name.
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", COMBOVARFIELD.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_COMBOVARFIELD_VALUEFICColumn)

            ' Same pattern for VALUEQMODE from COMBOVARFIELD.
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", COMBOVARFIELD.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)

            ' Same pattern for VALUEINFOCONDPARAM from COMBOVARFIELD.
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", COMBOVARFIELD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)

            ' Last column created. Anything appended after it gets position 37 and leaves the
            ' earlier positions unchanged.
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", COMBOVARFIELD.VALUEDBColumn, Nothing, Nothing)
            ' Final registration; after this every protected column field is non-Nothing.
            Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

        End Sub

#Region " Table Columns  "


#Region " Table Columns  from table: AKTEST05 "

        ''' <summary>
        ''' Returns the stored field as is, so it is Nothing when called before CreateColumns has
        ''' run. The same holds for every column property below.
        ''' </summary>
        Public ReadOnly Property AKTEST05_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
            Get
                ' No copy is made; callers get the same column object that sits in Columns.
                Return _AKTEST05_COMBOBOXVALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' The only property typed ModelColumn(Of Date, Date).
        ''' </summary>
        Public ReadOnly Property AKTEST05_COMBODATEColumn() As ModelColumn(Of Date, Date)
            Get
                ' Returns the Date view column used by AKTEST05_COMBODATE on the row view.
                Return _AKTEST05_COMBODATEColumn
            End Get
        End Property
        ''' <summary>
        ''' Last of the AKTEST05 group.
        ''' </summary>
        Public ReadOnly Property AKTEST05_COMBOCOMMENTColumn() As ModelColumn(Of String, String)
            Get
                ' Returns the AKTEST05.COMBOCOMMENT wrapper.
                Return _AKTEST05_COMBOCOMMENTColumn
            End Get
        End Property
#End Region

#Region " Table Columns  from table: COMBOBOXDEF "

        ''' <summary>
        ''' Public name of the view column that the row view shows as COMBOBOXDEF_DESC.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' COMBOBOXDEFRowView.COMBOBOXDEF_VALUE reads and writes through this column.
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEFIC wrapper, which the row view shows as VALUEFIC.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                ' Returns the field set in CreateColumns.
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEQMODE wrapper.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEINFOCONDPARAM wrapper of the COMBOBOXDEF table.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEDB wrapper, whose row view display name is COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the NULLALLOWED-tagged VALUE1.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the INSTEADOFNULL-tagged VALUE2.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE2Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the GALBETO-tagged VALUE3.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE3Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the SQMODE-tagged VALUE4.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE4Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the LKEY-tagged VALUE5.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE5Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the VFCNTX-tagged VALUE6.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE6Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the VFMODE-tagged VALUE7.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE7Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the WITHDATE-tagged VALUE8.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE8Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the WITHREFERENCE-tagged VALUE9.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE9Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the PROTECT-tagged VALUE10.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE10Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the ATRTYPE-tagged VALUE11.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE11Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the UNITID-tagged VALUE12.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE12Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the UNITDECIMAL-tagged VALUE13.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE13Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the UNITMIN-tagged VALUE14.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE14Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the UNITMAX-tagged VALUE15.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE15Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the USEUNITMIN-tagged VALUE16.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE16Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the USEUNITMAX-tagged VALUE17.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE17Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the CURRENCYID-tagged VALUE18.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE18Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the ISATTRIBUTE-tagged VALUE19.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE19Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the COLORGRADIENT-tagged VALUE20.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE20Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the UNITIDVALUE-tagged VALUE21.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE21Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the WITHCOLORSCALE-tagged VALUE22.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE22Column
            End Get
        End Property
        ''' <summary>
        ''' Exposes the wrapper over the ONLYONCE-tagged VALUE23.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUE23Column
            End Get
        End Property
#End Region

#Region " Table Columns  from table: COMBOVARFIELD "

        ''' <summary>
        ''' First COMBOVARFIELD accessor; the row view shows this column as COMBOVARFIELD_DESC.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEFIC wrapper from COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEQMODE wrapper from COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEINFOCONDPARAM wrapper from COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Exposes the VALUEDB wrapper from COMBOVARFIELD, the last view column.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn

            End Get
        End Property
#End Region

#End Region
        ''' <summary>
        ''' Runs the base registration first, then ties this view's loaded state to two more tables.
        ''' COMBOBOXDEF itself gets no extra call here, and COMBOVARFIELD is added besides AKTEST05.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            ' Keeps the base handling. Dropping this call would skip whatever the base registers
            ' for the given loadable.
            MyBase.AddLoadedHandler(loadable)

            'View ist geladen, wenn seine Root geladen ist
            ModelView.AddLoadedHandler(Me, CType(Tables("AKTEST05"), ObroFen.Interfaces.ILoadable))
            ' CType on an object that does not implement ILoadable throws InvalidCastException, so
            ' the table under this name must implement it.
            ModelView.AddLoadedHandler(Me, CType(Tables("COMBOVARFIELD"), ObroFen.Interfaces.ILoadable))

        End Sub


        ''' <summary>
        ''' Turns an inner row from the table into this view's row type. The cast throws
        ''' InvalidCastException if innerRow is not a COMBOBOXDEFRow, for example a row from another
        ''' table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps, and does not copy: the row view receives this view and the inner row, and its
            ' accessors reach columns through the view.
            Return New COMBOBOXDEFView.COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Must name the same type NewRow creates; if the two drift apart, code that relies on
        ''' RowType gets a different class than the rows it receives.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Matches the class constructed in NewRow.
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
            End Get
        End Property


        'ROOT
        '''Summary AKTEBaseTypes Table COMBOBOXDEFView
        '''<tabledetails tablename="COMBOBOXDEFView"  tablenamets="COMBOBOXDEFView"  tabledescription="AKTEBaseTypes Table COMBOBOXDEFView"  tabletechshortcut=""    tablecontroltype="ListView"  tableclasstype="ModelTable"  istemptable="False"  tableischildtable="False"  istranslatable="False"    isnotcached="False"  isnoguidmaster="False"  ismaster="False"  isdetail="False"  tablekind="Table"  tablehelpdatabasename=""  isonpropagationexcluding=""  inherits="ModelTable"  istemporary="False"  isviewonly="False"  cntrname=""  classname=""  rowclasstype="ModelRow"  primarycolumns="PKEY" > 
        Public Class COMBOBOXDEFTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Table Definition "

            '''<remarks>protected ctor</remarks>
            Protected Sub New()
                ' Parentless constructor used by Clone. It adds columns and calls InitClass but
                ' creates no child tables or relations.
                MyBase.New("COMBOBOXDEF")
                ' Columns must exist before InitClass runs; this path keeps the same order as the
                ' public constructor.
                AddColumns()
                ' Last step, as in the public constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for a table that belongs to an AKTEST05 table; it is the only
            ''' path shown that builds child tables and relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEST05View.AKTEST05Table
             )
                ' Passes the table name and the parent to the base before any columns exist.
                MyBase.New("COMBOBOXDEF", parentTable)
                ' Must come first: the relations below use ¤RowIdentifier, which AddColumns adds
                ' as its last column.
                AddColumns()
                ' Must precede the relations, which look up the COMBOBOXDEF_VALUEST00 to 02 tables
                ' by name to find their ¤ParentRowIdentifier columns.
                CreateChildTables()
                'CreateRelations
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
                ' Second of three relations, each from this table's ¤RowIdentifier to the child's
                ' ¤ParentRowIdentifier. Its Key extended property is set to a fixed string, which
                ' must be kept character for character.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
                ' Third relation, to COMBOBOXDEF_VALUEST02, with its own fixed Key string.
                CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
                ' Runs after columns, child tables and relations are all in place.
                InitClass()
            End Sub

            '''<summary>Clone</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the protected constructor and so starts with columns only;
                ' the result is whatever InitClone returns for it.
                Return InitClone(New COMBOBOXDEFTable)
            End Function

            '''<summary>Add Columns</summary>
            Protected Sub AddColumns()
                ' Order of Columns.Add sets column order: PKEY, REFPKEY, IDX, five plain VALUE
                ' columns, VALUE1 to VALUE23, then ¤RowIdentifier.
                Columns.Add(PKEYColumn)
                ' REFPKEY is added without a tag or a key flag.
                Columns.Add(REFPKEYColumn)
                ' IDX is the only Integer column.
                Columns.Add(IDXColumn)
                ' VALUE to VALUEDB get no ColFunction tag.
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                ' VALUE1 to VALUE23 are each added and then tagged on the next line; each tag is
                ' written after its column is added.
                Columns.Add(VALUE1Column)
                ' The cast to ModelColumn reaches ExtendedProperties; each VALUEn gets one
                ' ColFunction string, and no two of the 23 strings are equal.
                CType(VALUE1Column, ModelColumn).ExtendedProperties("ColFunction") = "NULLALLOWED"
                Columns.Add(VALUE2Column)
                ' Tag for VALUE2.
                CType(VALUE2Column, ModelColumn).ExtendedProperties("ColFunction") = "INSTEADOFNULL"
                Columns.Add(VALUE3Column)
                ' Tag for VALUE3, kept as the literal string.
                CType(VALUE3Column, ModelColumn).ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE4Column)
                ' Tag for VALUE4.
                CType(VALUE4Column, ModelColumn).ExtendedProperties("ColFunction") = "SQMODE"
                Columns.Add(VALUE5Column)
                ' Tag for VALUE5.
                CType(VALUE5Column, ModelColumn).ExtendedProperties("ColFunction") = "LKEY"
                Columns.Add(VALUE6Column)
                ' Tag for VALUE6.
                CType(VALUE6Column, ModelColumn).ExtendedProperties("ColFunction") = "VFCNTX"
                Columns.Add(VALUE7Column)
                ' Tag for VALUE7.
                CType(VALUE7Column, ModelColumn).ExtendedProperties("ColFunction") = "VFMODE"
                Columns.Add(VALUE8Column)
                ' Tag for VALUE8.
                CType(VALUE8Column, ModelColumn).ExtendedProperties("ColFunction") = "WITHDATE"
                Columns.Add(VALUE9Column)
                ' Tag for VALUE9.
                CType(VALUE9Column, ModelColumn).ExtendedProperties("ColFunction") = "WITHREFERENCE"
                Columns.Add(VALUE10Column)
                ' Tag for VALUE10.
                CType(VALUE10Column, ModelColumn).ExtendedProperties("ColFunction") = "PROTECT"
                Columns.Add(VALUE11Column)
                ' Tag for VALUE11.
                CType(VALUE11Column, ModelColumn).ExtendedProperties("ColFunction") = "ATRTYPE"
                Columns.Add(VALUE12Column)
                ' Tag for VALUE12; VALUE21 carries the related tag UNITIDVALUE.
                CType(VALUE12Column, ModelColumn).ExtendedProperties("ColFunction") = "UNITID"
                Columns.Add(VALUE13Column)
                ' Tag for VALUE13.
                CType(VALUE13Column, ModelColumn).ExtendedProperties("ColFunction") = "UNITDECIMAL"
                Columns.Add(VALUE14Column)
                ' Tag for VALUE14; VALUE16 carries USEUNITMIN.
                CType(VALUE14Column, ModelColumn).ExtendedProperties("ColFunction") = "UNITMIN"
                Columns.Add(VALUE15Column)
                ' Tag for VALUE15; VALUE17 carries USEUNITMAX.
                CType(VALUE15Column, ModelColumn).ExtendedProperties("ColFunction") = "UNITMAX"
                Columns.Add(VALUE16Column)
                ' Tag for VALUE16.
                CType(VALUE16Column, ModelColumn).ExtendedProperties("ColFunction") = "USEUNITMIN"
                Columns.Add(VALUE17Column)
                ' Tag for VALUE17.
                CType(VALUE17Column, ModelColumn).ExtendedProperties("ColFunction") = "USEUNITMAX"
                Columns.Add(VALUE18Column)
                ' Tag for VALUE18.
                CType(VALUE18Column, ModelColumn).ExtendedProperties("ColFunction") = "CURRENCYID"
                Columns.Add(VALUE19Column)
                ' Tag for VALUE19.
                CType(VALUE19Column, ModelColumn).ExtendedProperties("ColFunction") = "ISATTRIBUTE"
                Columns.Add(VALUE20Column)
                ' Tag for VALUE20.
                CType(VALUE20Column, ModelColumn).ExtendedProperties("ColFunction") = "COLORGRADIENT"
                Columns.Add(VALUE21Column)
                ' Tag for VALUE21.
                CType(VALUE21Column, ModelColumn).ExtendedProperties("ColFunction") = "UNITIDVALUE"
                Columns.Add(VALUE22Column)
                ' Tag for VALUE22.
                CType(VALUE22Column, ModelColumn).ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
                Columns.Add(VALUE23Column)
                ' Tag for VALUE23, the last tagged column.
                CType(VALUE23Column, ModelColumn).ExtendedProperties("ColFunction") = "ONLYONCE"
                ' Identifier column added last. The relations in the public constructor need it,
                ' so AddColumns must run before them.
                Columns.Add(New GuidColumn("¤RowIdentifier"))
                ' The lookup by table and column name finds the column only because it was just
                ' added; swapping this line and the one above would make the lookup fail.
                Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            End Sub

#End Region

#Region " Table Points to Child Tables  "

            '''Summary AKTEBaseTypes Table COMBOBOXDEF_VALUEST00
            Protected Overridable Sub CreateChildTables()
                ' The child tables take this table as their parent. The locals are not used again;
                ' the relations look these tables up by name afterwards.
                Dim temp_COMBOBOXDEF_VALUEST00 As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                ' Second child table, targeted by the relation with the first fixed Key string.
                Dim temp_COMBOBOXDEF_VALUEST01 As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                ' Third child table. It is Overridable, so a subclass that changes it must still
                ' provide tables under the names the relations look up.
                Dim temp_COMBOBOXDEF_VALUEST02 As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

#End Region '---------------------------------------------------  Tables points to child tables

#Region " Table Columns  "

            ''' <summary>
            '''Summary AKTEBaseTypes Column PKEY
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=PKEY</v>
            ''' <v>columndescription=AKTEBaseTypes Column PKEY</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=PK</v>
            ''' <v>isprimarykey=True</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            '''Summary AKTEBaseTypes Column REFPKEY
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=REFPKEY</v>
            ''' <v>columndescription=AKTEBaseTypes Column REFPKEY</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=FK</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column IDX
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=IDX</v>
            ''' <v>columndescription=AKTEBaseTypes Column IDX</v>
            ''' <v>columntype=Integer</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=Integer,Numerical</v>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUEFIC
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUEFIC</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUEFIC</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUEQMODE
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUEQMODE</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUEQMODE</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUEINFOCONDPARAM
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUEINFOCONDPARAM</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUEINFOCONDPARAM</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUEDB
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUEDB</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUEDB</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE1
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE1</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE1</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE2
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE2</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE2</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE3
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE3</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE3</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE4
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE4</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE4</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE5
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE5</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE5</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE6
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE6</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE6</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE7
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE7</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE7</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE8
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE8</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE8</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE9
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE9</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE9</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE10
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE10</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE10</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE11
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE11</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE11</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE12
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE12</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE12</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE13
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE13</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE13</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE14
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE14</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE14</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE15
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE15</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE15</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE16
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE16</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE16</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE17
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE17</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE17</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE18
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE18</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE18</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE19
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE19</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE19</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE20
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE20</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE20</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE21
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE21</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE21</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE22
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE22</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE22</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22", Nothing)

            ''' <summary>
            '''Summary AKTEBaseTypes Column VALUE23
            ''' </summary>
            ''' <v>tablename=COMBOBOXDEF</v>
            ''' <v>columnname=VALUE23</v>
            ''' <v>columndescription=AKTEBaseTypes Column VALUE23</v>
            ''' <v>columntype=String</v>
            ''' <v>propmode=N</v>
            ''' <v>columnisvisible=False</v>
            ''' <v>uidatatype=String,AlphaNumeric</v>
            Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23", Nothing)
#End Region '  Table Columns 


#Region " TableRows "

            ''' <summary>
            ''' Row for Table COMBOBOXDEF
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Constructor
                ''' </summary>
                Sub New(ByVal table As COMBOBOXDEFTable)
                    ' A row belongs to one COMBOBOXDEFTable, which the accessors below reach
                    ' through _container.
                    MyBase.New(table)
                End Sub


#Region "   Column access "


                ''' <summary>
                ''' Property for Column PKEY
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' Each accessor casts _container to COMBOBOXDEFTable on every call; a row
                        ' held by another table type throws InvalidCastException here.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes through the base Set. InitRow has already put the row identifier
                        ' into this column, so a new value replaces that key.
                        Me.Set(CType(_container, COMBOBOXDEFTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column REFPKEY
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' Reads REFPKEY, an untagged string column.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes REFPKEY through the same container cast.
                        Me.Set(CType(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column IDX
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' The one Integer accessor; the value comes straight from the base Get for
                        ' IDXColumn.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' Stores an Integer, so no string conversion takes place.
                        Me.Set(CType(_container, COMBOBOXDEFTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' Reads VALUE from the stored table column, not from a view wrapper.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUE directly on the table row.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUEFIC
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        ' Reads VALUEFIC.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUEFIC.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUEQMODE
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        ' Reads VALUEQMODE.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUEQMODE.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUEINFOCONDPARAM
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' Reads VALUEINFOCONDPARAM.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUEINFOCONDPARAM.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUEDB
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        ' Reads VALUEDB.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUEDB.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE1
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        ' Reads the NULLALLOWED-tagged column; the tag does not change this
                        ' accessor, which calls Get like all others.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUE1.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE2
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        ' Reads the INSTEADOFNULL-tagged VALUE2.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE3
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        ' Reads the GALBETO-tagged VALUE3.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE4
                ''' </summary>
                Public Property VALUE4() As String
                    Get
                        ' Reads the SQMODE-tagged VALUE4.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE4Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE5
                ''' </summary>
                Public Property VALUE5() As String
                    Get
                        ' Reads the LKEY-tagged VALUE5.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE5Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE6
                ''' </summary>
                Public Property VALUE6() As String
                    Get
                        ' Reads the VFCNTX-tagged VALUE6.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE6Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE7
                ''' </summary>
                Public Property VALUE7() As String
                    Get
                        ' Reads the VFMODE-tagged VALUE7.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE7Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE8
                ''' </summary>
                Public Property VALUE8() As String
                    Get
                        ' Reads the WITHDATE-tagged VALUE8 as a String.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE8Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE9
                ''' </summary>
                Public Property VALUE9() As String
                    Get
                        ' Reads the WITHREFERENCE-tagged VALUE9.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE9Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE9Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE10
                ''' </summary>
                Public Property VALUE10() As String
                    Get
                        ' Reads the PROTECT-tagged VALUE10.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE10Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE10Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE11
                ''' </summary>
                Public Property VALUE11() As String
                    Get
                        ' Reads the ATRTYPE-tagged VALUE11.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE11Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE11Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE12
                ''' </summary>
                Public Property VALUE12() As String
                    Get
                        ' Reads the UNITID-tagged VALUE12.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE12Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE12Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE13
                ''' </summary>
                Public Property VALUE13() As String
                    Get
                        ' Reads the UNITDECIMAL-tagged VALUE13 as a String.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE13Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE13Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE14
                ''' </summary>
                Public Property VALUE14() As String
                    Get
                        ' Reads the UNITMIN-tagged VALUE14.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE14Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE14Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE15
                ''' </summary>
                Public Property VALUE15() As String
                    Get
                        ' Reads the UNITMAX-tagged VALUE15.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE15Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE15Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE16
                ''' </summary>
                Public Property VALUE16() As String
                    Get
                        ' Reads the USEUNITMIN-tagged VALUE16.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE16Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE16Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE17
                ''' </summary>
                Public Property VALUE17() As String
                    Get
                        ' Reads the USEUNITMAX-tagged VALUE17.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE17Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE17Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE18
                ''' </summary>
                Public Property VALUE18() As String
                    Get
                        ' Reads the CURRENCYID-tagged VALUE18.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE18Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE18Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE19
                ''' </summary>
                Public Property VALUE19() As String
                    Get
                        ' Reads the ISATTRIBUTE-tagged VALUE19 as a String.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE19Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE19Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE20
                ''' </summary>
                Public Property VALUE20() As String
                    Get
                        ' Reads the COLORGRADIENT-tagged VALUE20.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE20Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE20Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE21
                ''' </summary>
                Public Property VALUE21() As String
                    Get
                        ' Reads the UNITIDVALUE-tagged VALUE21.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE21Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE21Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE22
                ''' </summary>
                Public Property VALUE22() As String
                    Get
                        ' Reads the WITHCOLORSCALE-tagged VALUE22.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE22Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE22Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Property for Column VALUE23
                ''' </summary>
                Public Property VALUE23() As String
                    Get
                        ' Reads the ONLYONCE-tagged VALUE23.
                        Return Me.Get(CType(_container, COMBOBOXDEFTable).VALUE23Column)
                    End Get
                    Set(ByVal value As String)
                        ' Writes VALUE23, the last stored column with a typed accessor;
                        ' ¤RowIdentifier has none.
                        Me.Set(CType(_container, COMBOBOXDEFTable).VALUE23Column, value)
                    End Set
                End Property
#End Region '   Column Properties

            End Class
#End Region 'TableRow


#Region " Rowowners "

            ''' <summary>
            ''' Picks the COMBOBOXDEFView constructor from the runtime type of parentRow, testing
            ''' row views before plain rows. Any other non-null parent goes to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Filled by exactly one branch below and then returned.
                Dim view As ObroFen.Data.ModelView

                ' A Nothing parent gives a root view over this table, whatever parentRelation
                ' holds.
                If parentRow Is Nothing Then
                    ' Uses the table-only constructor; parentRelation is ignored here.
                    view = New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is AKTEST05View.AKTEST05RowView Then
                    ' An AKTEST05RowView parent, passed on together with the relation.
                    view = New COMBOBOXDEFView(CType(parentRow, AKTEST05View.AKTEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05View.AKTEST05Table.AKTEST05Row Then
                    ' A plain AKTEST05Row parent; reached only when the row view test above has
                    ' failed.
                    view = New COMBOBOXDEFView(CType(parentRow, AKTEST05View.AKTEST05Table.AKTEST05Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    ' A COMBOBOXDEF row view parent, for a nested COMBOBOXDEF view.
                    view = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    ' A plain COMBOBOXDEFRow parent.
                    view = New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Any other parent type, for example a row of an unrelated table, is handed to
                    ' the base unchanged.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If

                ' Single exit point for every branch.
                Return view
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a new row has a PKEY
            ''' before any caller sees it. Example: a new row whose identifier is some value X
            ''' leaves here with PKEY equal to X.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Uses PrimaryKeyColumn and not PKEYColumn by name, so it follows whichever column
                ' the base treats as the primary key.
                result(PrimaryKeyColumn) = result.RowIdentifier

                ' Returns the same row instance it received, for chaining in NewRow.
                Return result
            End Function

            ''' <summary>
            ''' Every row this method creates passes through InitRow, so its key is set on creation.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row bound to this table, then fills its key.
                Return InitRow(New COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
            End Function

            ''' <summary>
            ''' Must agree with the class constructed in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' The table row type, as opposed to the view's COMBOBOXDEFRowView.
                    Return GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property

#End Region '  TableLoading 


#Region " ITypedList.GetItemProperties Supporting Overrides "

#End Region '  ITypedList.GetItemProperties
            ''' <remarks>This is a fixed value 
            ''' </remarks>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Fixed for this class; no state changes it.
                    Return enumTableKind.Table
                End Get
            End Property


        End Class
        '/// *********************************************************************************
        '/// <summary>
        '''Summary AKTEBaseTypes Table COMBOBOXDEFView
        '''<tabledetails
        ''' tablename=COMBOBOXDEFView
        ''' tabledescription=AKTEBaseTypes Table COMBOBOXDEFView
        ''' tabletechshortcut=
        ''' tablecontroltype=ListView
        ''' tableclasstype=ModelTable
        ''' istemptable=False
        ''' tableischildtable=False 
        ''' istranslatable=False
        ''' isCached=False
        ''' isnoguidmaster=False
        ''' ismaster=False
        ''' isdetail=False
        ''' tablekind=Table
        ''' tablehelpdatabasename=
        ''' isonpropagationexcluding=
        ''' inherits=ModelTable
        ''' istemporary=False
        ''' isviewonly=False
        ''' cntrname=MyControlname
        ''' classname=
        ''' rowclasstype=ModelRow 
        ''' primarycolumns=PKEY
        '''/>
        '''</tabledetails>
        Partial Public Class COMBOBOXDEFRowView
            Inherits ModelRowView

            ''' <summary>
            '''Summary AKTEBaseTypes Column AKTEST05_COMBOBOXVALUE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=AKTEST05_COMBOBOXVALUE
            ''' columndescription=AKTEBaseTypes Column AKTEST05_COMBOBOXVALUE
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>AKTEST05 Column COMBOBOXVALUE</value>
            <System.ComponentModel.DisplayName("AKTEST05_COMBOBOXVALUE")>
            Public Property AKTEST05_COMBOBOXVALUE() As String
                Get
                    ' Two casts: _container to COMBOBOXDEFView to reach the column property, then
                    ' the ModelColumn(Of String, String) down to the ModelColumn(Of String) that
                    ' Get takes. A row view held by any other container type throws
                    ' InvalidCastException.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBOBOXVALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes through the view column, which wraps AKTEST05.COMBOBOXVALUE, so the
                    ' change lands in that table's row and not in COMBOBOXDEF.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBOBOXVALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column AKTEST05_COMBODATE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=AKTEST05_COMBODATE
            ''' columndescription=AKTEBaseTypes Column AKTEST05_COMBODATE
            ''' columntype=DateTime
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=DateTime,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>AKTEST05 Column COMBODATE</value>
            <System.ComponentModel.DisplayName("AKTEST05_COMBODATE")>
            Public Property AKTEST05_COMBODATE() As Date
                Get
                    ' Date version of the same pattern; the view column is cast to ModelColumn(Of
                    ' Date).
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBODATEColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    ' Writes the Date through the wrapper around AKTEST05.COMBODATE.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBODATEColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column AKTEST05_COMBOCOMMENT
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=AKTEST05_COMBOCOMMENT
            ''' columndescription=AKTEBaseTypes Column AKTEST05_COMBOCOMMENT
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>AKTEST05 Column COMBOCOMMENT</value>
            <System.ComponentModel.DisplayName("AKTEST05_COMBOCOMMENT")>
            Public Property AKTEST05_COMBOCOMMENT() As String
                Get
                    ' Reads AKTEST05.COMBOCOMMENT through the view.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBOCOMMENTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The write goes to the AKTEST05 side of the view.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).AKTEST05_COMBOCOMMENTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOBOXDEF_DESC</value>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE() As String
                Get
                    ' Reads COMBOBOXDEF.VALUE. The DisplayName attribute above it gives the
                    ' caption COMBOBOXDEF_DESC to tools that read property descriptors.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes COMBOBOXDEF.VALUE through the view column.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUEFIC
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUEFIC
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUEFIC
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUEFIC</value>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    ' Reads VALUEFIC; its display name drops the table prefix.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEFIC.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUEQMODE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUEQMODE
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUEQMODE
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUEQMODE</value>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    ' Reads VALUEQMODE, shown without a prefix.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEQMODE.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUEINFOCONDPARAM
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUEINFOCONDPARAM
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUEINFOCONDPARAM
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUEINFOCONDPARAM</value>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    ' Reads the COMBOBOXDEF VALUEINFOCONDPARAM. Its display name has no prefix,
                    ' while the COMBOVARFIELD twin keeps one, so the two captions stay distinct.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes it back through the same wrapper.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUEDB
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUEDB
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUEDB
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOBOXDEF</value>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB() As String
                Get
                    ' Reads VALUEDB, displayed with the bare name COMBOBOXDEF.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE1
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE1
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE1
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE1</value>
            <System.ComponentModel.DisplayName("VALUE1")>
            Public Property COMBOBOXDEF_VALUE1() As String
                Get
                    ' Reads VALUE1, displayed as VALUE1 without a prefix, like VALUE2 to VALUE23.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE1; the NULLALLOWED tag lives on the stored column, not here.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE2
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE2
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE2
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE2</value>
            <System.ComponentModel.DisplayName("VALUE2")>
            Public Property COMBOBOXDEF_VALUE2() As String
                Get
                    ' Reads VALUE2 through its wrapper.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE2.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE3
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE3
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE3
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE3</value>
            <System.ComponentModel.DisplayName("VALUE3")>
            Public Property COMBOBOXDEF_VALUE3() As String
                Get
                    ' Reads VALUE3.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE4
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE4
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE4
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE4</value>
            <System.ComponentModel.DisplayName("VALUE4")>
            Public Property COMBOBOXDEF_VALUE4() As String
                Get
                    ' Reads VALUE4.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE5
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE5
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE5
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE5</value>
            <System.ComponentModel.DisplayName("VALUE5")>
            Public Property COMBOBOXDEF_VALUE5() As String
                Get
                    ' Reads VALUE5.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE6
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE6
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE6
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE6</value>
            <System.ComponentModel.DisplayName("VALUE6")>
            Public Property COMBOBOXDEF_VALUE6() As String
                Get
                    ' Reads VALUE6.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE7
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE7
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE7
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE7</value>
            <System.ComponentModel.DisplayName("VALUE7")>
            Public Property COMBOBOXDEF_VALUE7() As String
                Get
                    ' Reads VALUE7.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE8
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE8
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE8
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE8</value>
            <System.ComponentModel.DisplayName("VALUE8")>
            Public Property COMBOBOXDEF_VALUE8() As String
                Get
                    ' Reads VALUE8 as a String, although its stored column is tagged WITHDATE.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE9
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE9
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE9
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE9</value>
            <System.ComponentModel.DisplayName("VALUE9")>
            Public Property COMBOBOXDEF_VALUE9() As String
                Get
                    ' Reads VALUE9.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE10
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE10
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE10
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE10</value>
            <System.ComponentModel.DisplayName("VALUE10")>
            Public Property COMBOBOXDEF_VALUE10() As String
                Get
                    ' Reads VALUE10.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE11
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE11
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE11
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE11</value>
            <System.ComponentModel.DisplayName("VALUE11")>
            Public Property COMBOBOXDEF_VALUE11() As String
                Get
                    ' Reads VALUE11.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE12
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE12
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE12
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE12</value>
            <System.ComponentModel.DisplayName("VALUE12")>
            Public Property COMBOBOXDEF_VALUE12() As String
                Get
                    ' Reads VALUE12.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE13
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE13
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE13
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE13</value>
            <System.ComponentModel.DisplayName("VALUE13")>
            Public Property COMBOBOXDEF_VALUE13() As String
                Get
                    ' Reads VALUE13.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE14
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE14
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE14
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE14</value>
            <System.ComponentModel.DisplayName("VALUE14")>
            Public Property COMBOBOXDEF_VALUE14() As String
                Get
                    ' Reads VALUE14.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE15
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE15
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE15
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE15</value>
            <System.ComponentModel.DisplayName("VALUE15")>
            Public Property COMBOBOXDEF_VALUE15() As String
                Get
                    ' Reads VALUE15.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE16
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE16
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE16
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE16</value>
            <System.ComponentModel.DisplayName("VALUE16")>
            Public Property COMBOBOXDEF_VALUE16() As String
                Get
                    ' Reads VALUE16.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE17
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE17
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE17
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE17</value>
            <System.ComponentModel.DisplayName("VALUE17")>
            Public Property COMBOBOXDEF_VALUE17() As String
                Get
                    ' Reads VALUE17.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE18
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE18
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE18
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE18</value>
            <System.ComponentModel.DisplayName("VALUE18")>
            Public Property COMBOBOXDEF_VALUE18() As String
                Get
                    ' Reads VALUE18.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE19
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE19
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE19
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE19</value>
            <System.ComponentModel.DisplayName("VALUE19")>
            Public Property COMBOBOXDEF_VALUE19() As String
                Get
                    ' Reads VALUE19.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE20
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE20
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE20
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE20</value>
            <System.ComponentModel.DisplayName("VALUE20")>
            Public Property COMBOBOXDEF_VALUE20() As String
                Get
                    ' Reads VALUE20.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE21
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE21
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE21
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE21</value>
            <System.ComponentModel.DisplayName("VALUE21")>
            Public Property COMBOBOXDEF_VALUE21() As String
                Get
                    ' Reads VALUE21.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE22
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE22
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE22
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE22</value>
            <System.ComponentModel.DisplayName("VALUE22")>
            Public Property COMBOBOXDEF_VALUE22() As String
                Get
                    ' Reads VALUE22.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOBOXDEF_VALUE23
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOBOXDEF_VALUE23
            ''' columndescription=AKTEBaseTypes Column COMBOBOXDEF_VALUE23
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>VALUE23</value>
            <System.ComponentModel.DisplayName("VALUE23")>
            Public Property COMBOBOXDEF_VALUE23() As String
                Get
                    ' Reads VALUE23, the last numbered column.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE23.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOVARFIELD_VALUE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOVARFIELD_VALUE
            ''' columndescription=AKTEBaseTypes Column COMBOVARFIELD_VALUE
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOVARFIELD_DESC</value>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE() As String
                Get
                    ' Reads COMBOVARFIELD.VALUE, displayed as COMBOVARFIELD_DESC in the same way
                    ' COMBOBOXDEF_VALUE uses COMBOBOXDEF_DESC.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes to the COMBOVARFIELD side of the view.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOVARFIELD_VALUEFIC
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOVARFIELD_VALUEFIC
            ''' columndescription=AKTEBaseTypes Column COMBOVARFIELD_VALUEFIC
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOVARFIELD_VALUEFIC</value>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEFIC; its display name keeps the prefix.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes it back.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOVARFIELD_VALUEQMODE
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOVARFIELD_VALUEQMODE
            ''' columndescription=AKTEBaseTypes Column COMBOVARFIELD_VALUEQMODE
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOVARFIELD_VALUEQMODE</value>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEQMODE.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes it back.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOVARFIELD_VALUEINFOCONDPARAM
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOVARFIELD_VALUEINFOCONDPARAM
            ''' columndescription=AKTEBaseTypes Column COMBOVARFIELD_VALUEINFOCONDPARAM
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOVARFIELD_VALUEINFOCONDPARAM</value>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEINFOCONDPARAM.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes it back.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            '''Summary AKTEBaseTypes Column COMBOVARFIELD_VALUEDB
            ''' </summary>
            ''' <v>
            ''' tablename=COMBOBOXDEFView
            ''' columnname=COMBOVARFIELD_VALUEDB
            ''' columndescription=AKTEBaseTypes Column COMBOVARFIELD_VALUEDB
            ''' columntype=String
            ''' propmode=N
            ''' columnisvisible=False
            ''' uidatatype=String,AlphaNumeric
            ''' </v>
            '''<value  property=Summary columncaption=True language=EN>COMBOVARFIELD</value>
            <System.ComponentModel.DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB() As String
                Get
                    ' Reads COMBOVARFIELD.VALUEDB, displayed with the bare table name.
                    Return Me.Get(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Last accessor. Like the others it needs CreateColumns to have run, or the
                    ' view column passed to Set is Nothing.
                    Me.Set(CType(CType(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property


        End Class
    End Class

End Namespace
