Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PO.COMU.COMUView

Namespace BaseTypes.PO.COMU

    Partial Public Class COMUST04View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Creates a view for the given instance of <see cref="COMUST04Table"/>
        ''' </summary>
        Public Sub New(ByVal mt As COMUST04Table)
            ' All constructors use the same view name COMU_COMUST04. They differ only in what the
            ' view is bound to.
            MyBase.New("COMU_COMUST04", mt)
        End Sub

        ''' <summary>
        ''' Creates a view as working view of the COMUVIEW st04's
        ''' </summary>
        Public Sub New(ByVal parentRow As COMURowView, ByVal relation As ModelRelation)
            ' Working view over the rows related to parentRow through the given relation.
            MyBase.New("COMU_COMUST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same binding as the COMURowView overload above, but for a plain COMUTable row.
        ''' CreateView in COMUST04Table picks this one when the parent row's runtime type is
        ''' COMUTable.COMURow rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMUTable.COMURow, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a row view of this view's own row type as the parent, so the relation passed in
        ''' starts from a COMUST04RowView. CreateView uses this overload for parent rows of exactly
        ''' that runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMUST04RowView, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST04", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart of the previous overload. CreateView chooses it when the parent is
        ''' a COMUST04Row of the inner entry table rather than a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMUST04Table.COMUST04Row, ByVal relation As ModelRelation)
            MyBase.New("COMU_COMUST04", parentRow, relation)
        End Sub

#Region "ModelColumn"
        ''' <summary>
        ''' Builds the flat column set of the view from three tables: the entry itself, its variable
        ''' field and its value definitions.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' These lookups use the names the tables are given in their constructors. A renamed
            ' table must be renamed here too.
            Dim sourceStructure As COMUST04Table = Tables.Value("COMUST04")
            ' The value from Tables.Value is converted implicitly to COMBOVARFIELDTable. That
            ' works only if the table registered under COMBOVARFIELD is of that type, which is the
            ' case for the one CreateChildTables builds.
            Dim dependeeStructure As COMBOVARFIELDTable = Tables.Value("COMBOVARFIELD")
            ' The COMBOBOXDEF table type is nested in COMBOBOXDEFView. Besides its five named
            ' VALUE columns, it supplies VALUE1 to VALUE23, which feed the 23 positional view
            ' columns further down.
            Dim collectionValueDef As COMBOBOXDEFView.COMBOBOXDEFTable = Tables.Value("COMBOBOXDEF")

            ' The first type argument is the type the view exposes and the second that of the
            ' source column. They match here because no converter is given.
            _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", sourceStructure.COMBOBOXVALUEColumn)
            ' Columns enter the view in the order they are added here. That is three entry
            ' columns, five variable field columns, five COMBOBOXDEF columns and then 23
            ' positional ones, 36 in all.
            MyBase.Columns.Add(_COMBOBOXVALUEColumn)
            ' COMBODATE is the only Date column of the view. Its source column in COMUST04Table is
            ' declared as ModelColumn(Of Date), so both type arguments are Date and no converter
            ' is needed.
            _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", sourceStructure.COMBODATEColumn)
            MyBase.Columns.Add(_COMBODATEColumn)
            ' COMBOCOMMENT is the last of the three columns read from the entry table itself.
            ' PKEY, REFPKEY, REFPKEYMAIN, IDX and the two USERDAT columns of COMUST04Table are not
            ' mapped into the view.
            _COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMBOCOMMENT", sourceStructure.COMBOCOMMENTColumn)
            MyBase.Columns.Add(_COMBOCOMMENTColumn)
            ' These five columns come from the COMBOVARFIELD table and are flattened into the
            ' entry's row.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", dependeeStructure.VALUEColumn)
            ' The view names get the COMBOVARFIELD_ prefix because the COMBOBOXDEF group below
            ' reads source columns with the same five names. Without the prefixes, the two groups
            ' would produce equal view column names.
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEColumn)
            ' Bound to VALUEFIC of COMBOVARFIELD. The row view exposes it under its own name,
            ' COMBOVARFIELD_VALUEFIC.
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", dependeeStructure.VALUEFICColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            ' Bound to VALUEQMODE of COMBOVARFIELD. It stays a string because no converter is
            ' passed.
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", dependeeStructure.VALUEQMODEColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            ' Bound to VALUEINFOCONDPARAM of COMBOVARFIELD. Like the other columns of this group,
            ' it passes text through unchanged.
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", dependeeStructure.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            ' This is the same VALUEDB column of COMBOVARFIELD that COMUST04Row.COMBOVARFIELD
            ' reads and writes. The view column and that typed row property are bound to one
            ' source column.
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", dependeeStructure.VALUEDBColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
            ' These five come from COMBOBOXDEF and use the same column names as the COMBOVARFIELD
            ' group.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", collectionValueDef.VALUEColumn)
            ' Bound to VALUE of COMBOBOXDEF. This group repeats the COMBOVARFIELD pattern column
            ' for column, differing only in the table and the prefix.
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEColumn)
            ' VALUEFIC of COMBOBOXDEF, a plain string column with no converter.
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", collectionValueDef.VALUEFICColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            ' VALUEQMODE of COMBOBOXDEF, a plain string column.
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", collectionValueDef.VALUEQMODEColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            ' VALUEINFOCONDPARAM of COMBOBOXDEF, a plain string column.
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", collectionValueDef.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            ' VALUEDB of COMBOBOXDEF is the last named column. Everything after it is bound by
            ' position to VALUE1 through VALUE23.
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", collectionValueDef.VALUEDBColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

            ' From here on, the generic VALUE1 to VALUE23 columns of COMBOBOXDEF are given names
            ' by position. The position is the only link, so the COMBOBOXDEF_VALUEn display names
            ' in the row view must keep the same numbering.
            _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", collectionValueDef.VALUE1Column)
            ' NULLALLOWED reads VALUE1 but keeps the string type. It differs from the flag columns
            ' from VALUE8 on, which go through StringBooleanConverter.
            MyBase.Columns.Add(_NULLALLOWEDColumn)
            ' VALUE2 becomes INSTEADOFNULL and is also kept as raw text.
            _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", collectionValueDef.VALUE2Column)
            MyBase.Columns.Add(_INSTEADOFNULLColumn)
            ' VALUE3 is exposed as GALBETO, a string column with no converter.
            _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", collectionValueDef.VALUE3Column)
            MyBase.Columns.Add(_GALBETOColumn)
            ' VALUE4 is exposed as SQMODE, unconverted.
            _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", collectionValueDef.VALUE4Column)
            MyBase.Columns.Add(_SQMODEColumn)
            ' VALUE5 is exposed as LKEY, unconverted.
            _LKEYColumn = New ModelColumn(Of String, String)("LKEY", collectionValueDef.VALUE5Column)
            MyBase.Columns.Add(_LKEYColumn)
            ' VALUE6 is exposed as VFCNTX, unconverted.
            _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", collectionValueDef.VALUE6Column)
            MyBase.Columns.Add(_VFCNTXColumn)
            ' VALUE7 is exposed as VFMODE. It is the last of the seven leading string columns
            ' before the converted ones start.
            _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", collectionValueDef.VALUE7Column)
            MyBase.Columns.Add(_VFMODEColumn)
            ' Flags are stored as strings in COMBOBOXDEF and converted to Boolean by
            ' StringBooleanConverter. How blank or unexpected text converts is up to that
            ' converter.
            _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", collectionValueDef.VALUE8Column, New ValueConverter.StringBooleanConverter)
            ' WITHDATE from VALUE8 is the first of three Boolean flags in a row. WITHREFERENCE
            ' reads VALUE9 and PROTECT reads VALUE10.
            MyBase.Columns.Add(_WITHDATEColumn)
            ' VALUE9 is exposed as WITHREFERENCE. Each converted column is given its own new
            ' converter instance rather than a shared one.
            _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", collectionValueDef.VALUE9Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_WITHREFERENCEColumn)
            ' VALUE10 is exposed as PROTECT, a Boolean through StringBooleanConverter.
            _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", collectionValueDef.VALUE10Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_PROTECTColumn)
            ' ATRTYPE is stored as a string and converted to Int32 by StringInt32Converter.
            _ATRTYPEColumn = New ModelColumn(Of Int32, String)("ATRTYPE", collectionValueDef.VALUE11Column, New ValueConverter.StringInt32Converter)
            ' Through StringInt32Converter, the row view's ATRTYPE property reads and writes an
            ' Int32, while COMBOBOXDEF keeps the value as text in VALUE11.
            MyBase.Columns.Add(_ATRTYPEColumn)
            ' VALUE12 is exposed as UNITID and stays a string. UNITIDVALUE, read from VALUE21, is
            ' a separate column.
            _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", collectionValueDef.VALUE12Column)
            MyBase.Columns.Add(_UNITIDColumn)
            ' UNITDECIMAL is converted to Int32 as well.
            _UNITDECIMALColumn = New ModelColumn(Of Int32, String)("UNITDECIMAL", collectionValueDef.VALUE13Column, New ValueConverter.StringInt32Converter)
            ' UNITDECIMAL reads VALUE13. Like ATRTYPE, it is the second column whose view type is
            ' Int32 while its source type is String.
            MyBase.Columns.Add(_UNITDECIMALColumn)
            ' The limits UNITMIN and UNITMAX have no converter and stay strings in the view.
            _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", collectionValueDef.VALUE14Column)
            ' UNITMIN reads VALUE14.
            MyBase.Columns.Add(_UNITMINColumn)
            ' UNITMAX reads VALUE15. Both limits reach callers as text, so any numeric comparison
            ' has to parse them.
            _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", collectionValueDef.VALUE15Column)
            MyBase.Columns.Add(_UNITMAXColumn)
            ' USEUNITMIN reads VALUE16 and USEUNITMAX reads VALUE17. Both are Booleans, while the
            ' limits beside them, VALUE14 and VALUE15, stay strings.
            _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", collectionValueDef.VALUE16Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_USEUNITMINColumn)
            ' VALUE17, converted with its own StringBooleanConverter instance.
            _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", collectionValueDef.VALUE17Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_USEUNITMAXColumn)
            ' VALUE18 is exposed as CURRENCYID, unconverted text.
            _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", collectionValueDef.VALUE18Column)
            MyBase.Columns.Add(_CURRENCYIDColumn)
            ' VALUE19 is exposed as ISATTRIBUTE, converted to Boolean.
            _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", collectionValueDef.VALUE19Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_ISATTRIBUTEColumn)
            ' VALUE20 is exposed as COLORGRADIENT, converted to Boolean.
            _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", collectionValueDef.VALUE20Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_COLORGRADIENTColumn)
            ' VALUE21 is exposed as UNITIDVALUE, a string like UNITID from VALUE12.
            _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", collectionValueDef.VALUE21Column)
            MyBase.Columns.Add(_UNITIDVALUEColumn)
            ' VALUE22 is exposed as WITHCOLORSCALE, converted to Boolean.
            _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", collectionValueDef.VALUE22Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_WITHCOLORSCALEColumn)
            ' VALUE23 is the highest position mapped. Using another COMBOBOXDEF value column takes
            ' both a line here and a matching COMBOBOXDEF_VALUE display name in the row view.
            _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", collectionValueDef.VALUE23Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_ONLYONCEColumn)
        End Sub

        ''' <summary>
        ''' Each column field stays Nothing until CreateColumns has run.
        ''' </summary>
        Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The row view property COMBOBOXVALUE passes this column to Get and Set. Because the
        ''' backing field is Protected, a derived class that reassigns it changes what the row view
        ''' reads.
        ''' </summary>
        Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXVALUEColumn
            End Get
        End Property
        Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Date on both sides. The row view's COMBODATE property returns values of this column as
        ''' Date.
        ''' </summary>
        Public ReadOnly Property COMBODATEColumn As ModelColumn(Of Date, Date)
            Get
                Return _COMBODATEColumn
            End Get
        End Property
        Protected _COMBOCOMMENTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to COMBOCOMMENT of the entry table. The row view reads it under the same name.
        ''' </summary>
        Public ReadOnly Property COMBOCOMMENTColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOCOMMENTColumn
            End Get
        End Property
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUE of COMBOVARFIELD, the same source column that
        ''' COMUST04Row.COMBOVARFIELD_DESC reads.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEFIC of COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEQMODE of COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEINFOCONDPARAM of COMBOVARFIELD.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEDB of COMBOVARFIELD. COMUST04Row.COMBOVARFIELD writes that column together
        ''' with VALUE.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUE of COMBOBOXDEF, the first of five columns mirroring the COMBOVARFIELD
        ''' group.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEFIC of COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEQMODE of COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEINFOCONDPARAM of COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEDB of COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property
        Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE1 of COMBOBOXDEF. It is typed String on both sides because CreateColumns
        ''' passes no converter.
        ''' </summary>
        Public ReadOnly Property NULLALLOWEDColumn As ModelColumn(Of String, String)
            Get
                Return _NULLALLOWEDColumn
            End Get
        End Property
        Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE2 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property INSTEADOFNULLColumn As ModelColumn(Of String, String)
            Get
                Return _INSTEADOFNULLColumn
            End Get
        End Property
        Protected _GALBETOColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE3 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property GALBETOColumn As ModelColumn(Of String, String)
            Get
                Return _GALBETOColumn
            End Get
        End Property
        Protected _SQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE4 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property SQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SQMODEColumn
            End Get
        End Property
        Protected _LKEYColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE5 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property LKEYColumn As ModelColumn(Of String, String)
            Get
                Return _LKEYColumn
            End Get
        End Property
        Protected _VFCNTXColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE6 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property VFCNTXColumn As ModelColumn(Of String, String)
            Get
                Return _VFCNTXColumn
            End Get
        End Property
        Protected _VFMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE7 of COMBOBOXDEF as a string.
        ''' </summary>
        Public ReadOnly Property VFMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VFMODEColumn
            End Get
        End Property
        Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' The view type is Boolean while the source is String. The conversion between them runs in
        ''' the StringBooleanConverter given in CreateColumns, for VALUE8.
        ''' </summary>
        Public ReadOnly Property WITHDATEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHDATEColumn
            End Get
        End Property
        Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over the text in VALUE9.
        ''' </summary>
        Public ReadOnly Property WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHREFERENCEColumn
            End Get
        End Property
        Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over the text in VALUE10.
        ''' </summary>
        Public ReadOnly Property PROTECTColumn As ModelColumn(Of Boolean, String)
            Get
                Return _PROTECTColumn
            End Get
        End Property
        Protected _ATRTYPEColumn As ModelColumn(Of Int32, String)
        ''' <summary>
        ''' Int32 view over the text in VALUE11, converted by StringInt32Converter in both
        ''' directions of Get and Set.
        ''' </summary>
        Public ReadOnly Property ATRTYPEColumn As ModelColumn(Of Int32, String)
            Get
                Return _ATRTYPEColumn
            End Get
        End Property
        Protected _UNITIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE12 as a string.
        ''' </summary>
        Public ReadOnly Property UNITIDColumn As ModelColumn(Of String, String)
            Get
                Return _UNITIDColumn
            End Get
        End Property
        Protected _UNITDECIMALColumn As ModelColumn(Of Int32, String)
        ''' <summary>
        ''' Int32 view over the text in VALUE13.
        ''' </summary>
        Public ReadOnly Property UNITDECIMALColumn As ModelColumn(Of Int32, String)
            Get
                Return _UNITDECIMALColumn
            End Get
        End Property
        Protected _UNITMINColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE14 as a string, with no numeric conversion.
        ''' </summary>
        Public ReadOnly Property UNITMINColumn As ModelColumn(Of String, String)
            Get
                Return _UNITMINColumn
            End Get
        End Property
        Protected _UNITMAXColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE15 as a string, with no numeric conversion.
        ''' </summary>
        Public ReadOnly Property UNITMAXColumn As ModelColumn(Of String, String)
            Get
                Return _UNITMAXColumn
            End Get
        End Property
        Protected _USEUNITMINColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE16.
        ''' </summary>
        Public ReadOnly Property USEUNITMINColumn As ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMINColumn
            End Get
        End Property
        Protected _USEUNITMAXColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE17.
        ''' </summary>
        Public ReadOnly Property USEUNITMAXColumn As ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMAXColumn
            End Get
        End Property
        Protected _CURRENCYIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE18 as a string.
        ''' </summary>
        Public ReadOnly Property CURRENCYIDColumn As ModelColumn(Of String, String)
            Get
                Return _CURRENCYIDColumn
            End Get
        End Property
        Protected _ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE19.
        ''' </summary>
        Public ReadOnly Property ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _ISATTRIBUTEColumn
            End Get
        End Property
        Protected _COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE20.
        ''' </summary>
        Public ReadOnly Property COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
            Get
                Return _COLORGRADIENTColumn
            End Get
        End Property
        Protected _UNITIDVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Reads VALUE21 as a string.
        ''' </summary>
        Public ReadOnly Property UNITIDVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UNITIDVALUEColumn
            End Get
        End Property
        Protected _WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE22.
        ''' </summary>
        Public ReadOnly Property WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHCOLORSCALEColumn
            End Get
        End Property
        Protected _ONLYONCEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' Boolean view over VALUE23, the last positional column.
        ''' </summary>
        Public ReadOnly Property ONLYONCEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _ONLYONCEColumn
            End Get
        End Property
#End Region

        Protected Overrides Sub AddLoadedHandler(ByVal loadable As Global.ObroFen.Interfaces.ILoadable)
            ' The base call keeps the standard registration for the loadable passed in. It runs
            ' before the extra registration below.
            MyBase.AddLoadedHandler(loadable)
            ' The view also registers with the COMBOBOXDEF table, because most of its columns are
            ' read from that table rather than from the loadable passed in.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("COMBOBOXDEF"))
        End Sub

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not a COMUST04Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The view passes itself as the container. Each COMUST04RowView property casts that
            ' container back to COMUST04View to reach the column fields.
            Return New COMUST04RowView(Me, CType(innerRow, COMUST04Table.COMUST04Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates, COMUST04RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMUST04RowView)
            End Get
        End Property

#Region "Inner COMUST04Table"
        ''' <summary>
        ''' Entry table. Each row is one list entry, and its child tables COMBOBOXDEF and
        ''' COMBOVARFIELD link to it through REFPKEY.
        ''' </summary>
        Public Class COMUST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "ModelColumn"
            ''' <summary>
            ''' PKEY is the primary key that InitRow fills. Child tables point to it through
            ''' REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' USERDATZUIDBER and the next column are in the table but not in the view's
            ''' CreateColumns. They are reachable through COMUST04Row and not through
            ''' COMUST04RowView.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
            ''' <summary>
            ''' This is the entry's own REFPKEY. It is distinct from the REFPKEY columns of the
            ''' child tables, which the two relations in the constructor use.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' REFPKEYMAIN is a string column with no relation set up for it here.
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
            ''' <summary>
            ''' IDX is Int32 on this table. It is not mapped into the view.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            ''' <summary>
            ''' COMBOBOXVALUE and the next two columns are the three that CreateColumns maps from
            ''' this table into the view.
            ''' </summary>
            Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOBOXVALUE")
            Public ReadOnly COMBODATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("COMBODATE")
            Public ReadOnly COMBOCOMMENTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("COMBOCOMMENT")

            ''' <summary>
            ''' Used by Clone. It adds the columns only, with no parent table, no child tables and
            ''' no relations.
            ''' </summary>
            Protected Sub New()
                ' The table name COMUST04 is the key under which CreateColumns fetches this table
                ' with Tables.Value.
                MyBase.New("COMUST04")
                ' Columns come before InitClass, the same order as in the public constructor.
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The order of steps matters. AddColumns must run before the relations look up PKEY.
            ''' CreateChildTables must run before MyBase.Column can resolve REFPKEY in COMBOBOXDEF
            ''' and COMBOVARFIELD.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMUTable)
                ' Like the parameterless constructor, but with a parent table, and it builds the
                ' child tables and relations.
                MyBase.New("COMUST04", parentTable)
                AddColumns()
                CreateChildTables()
                ' Both relations join this table's PKEY to the child's REFPKEY. This is the same
                ' key pair the row properties use in their index lookups.
                MyBase.CreateRelation("COMBOBOXDEF", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOBOXDEF", "REFPKEY"), True)
                ' The two relation names follow different patterns. The first is the bare child
                ' table name, while this one carries a COMUST04_ prefix, so lookups by relation
                ' name must use these exact strings.
                MyBase.CreateRelation("COMUST04_COMBOVARFIELD", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOVARFIELD", "REFPKEY"), True)
                ' InitClass runs last, once columns, child tables and relations all exist.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so its own constructor gives it
            ''' no parent and no child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a fresh table whose columns are already added. What it copies
                ' from this table into the new one is left to InitClone.
                Return InitClone(New COMUST04Table())
            End Function

            ''' <summary>
            ''' The ReadOnly column fields are set by their initializers, which VB runs right after
            ''' the MyBase.New call. Both constructors call this method only after that point, so
            ''' none of the fields is Nothing here.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(COMBOBOXVALUEColumn)
                Me.Columns.Add(COMBODATEColumn)
                Me.Columns.Add(COMBOCOMMENTColumn)
            End Sub
            ''' <summary>
            ''' Overridable, so a derived table can build other child tables. The public constructor
            ''' still creates relations that expect tables named COMBOBOXDEF and COMBOVARFIELD, each
            ''' with a REFPKEY column.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is built with this table as its parent. The locals are dropped,
                ' and later code reaches the tables by the names COMBOBOXDEF and COMBOVARFIELD.
                Dim collectionValueDef As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                ' The COMBOVARFIELDTable constructor passes Me on to MyBase.New together with the
                ' name COMBOVARFIELD. That name is what MyBase.Column and
                ' GetSafeChildTableProperties later look up.
                Dim dependeeStructure As New COMBOVARFIELDTable(Me)
            End Sub
#End Region

            ''' <summary>
            ''' Picks the constructor matching the runtime type of parentRow. With no parent, the
            ''' view covers the whole table. Parent types not listed fall back to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row, parentRelation is ignored and the view is bound to this
                ' table as a whole.
                If parentRow Is Nothing Then
                    Return New COMUST04View(Me)
                ElseIf TypeOf parentRow Is COMURowView Then
                    ' Each branch casts to the type it has just tested with TypeOf, so the CType
                    ' calls here cannot fail.
                    Return New COMUST04View(CType(parentRow, COMURowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUTable.COMURow Then
                    ' A COMUTable row as parent gives a working view over the entries related to
                    ' it through parentRelation.
                    Return New COMUST04View(CType(parentRow, COMUTable.COMURow), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04RowView Then
                    ' An entry's own row view as parent, for relations that lead from one entry to
                    ' rows of this table.
                    Return New COMUST04View(CType(parentRow, COMUST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMUST04Table.COMUST04Row Then
                    ' The table-row form of the previous case.
                    Return New COMUST04View(CType(parentRow, COMUST04Table.COMUST04Row), parentRelation)
                Else
                    ' Any other parent row type is handed to the base class with the same
                    ' arguments.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets its RowIdentifier as primary key. Child row code may
                ' overwrite it afterwards with a GUID.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                ' Returns the row it was given, so NewRow can pass InitRow's result straight back.
                Return result
            End Function
            ''' <summary>
            ''' Builds and initialises a row without adding it. The child row code in COMUST04Row
            ''' follows its NewRow calls with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMUST04Row(Me))
            End Function
            ''' <summary>
            ''' Matches the COMUST04Row type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMUST04Row)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    ' Marks the entry table as a structure. Its COMBOVARFIELD child table reports
                    ' the value definition kind instead.
                    Return enumTableKind.TK_Structure
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one entry row and to its child rows.
            ''' </summary>
            Public Class COMUST04Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table becomes the row's container. The typed properties below read their
                ''' column fields through it.
                ''' </summary>
                Sub New(ByVal table As COMUST04Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY is also the lookup key for the rows of both child tables.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' _container is cast to COMUST04Table to reach the typed column field. A
                        ' row whose container is another table type throws InvalidCastException
                        ' here.
                        Return Me.Get(CType(Me._container, COMUST04Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain read and write of USERDATZUIDBER on the owning table. The view does not
                ''' expose this column.
                ''' </summary>
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain read and write of USERDATAENIDBER on the owning table. The view does not
                ''' expose this column.
                ''' </summary>
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The entry's own REFPKEY. Child rows do not point here; they use PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string access to REFPKEYMAIN.
                ''' </summary>
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed Int32 access to the entry's IDX.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(CType(Me._container, COMUST04Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The same table column backs the view's COMBOBOXVALUE column.
                ''' </summary>
                Public Property COMBOBOXVALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).COMBOBOXVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).COMBOBOXVALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Date-typed access to COMBODATE. The view column over it is Date as well.
                ''' </summary>
                Public Property COMBODATE() As Date
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).COMBODATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(CType(Me._container, COMUST04Table).COMBODATEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The same table column backs the view's COMBOCOMMENT column.
                ''' </summary>
                Public Property COMBOCOMMENT() As String
                    Get
                        Return Me.Get(CType(Me._container, COMUST04Table).COMBOCOMMENTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMUST04Table).COMBOCOMMENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the value definition row at position rowIndex among the rows whose
                ''' REFPKEY equals this row's PKEY. If there are too few rows and ensureRow is True,
                ''' new rows are appended until that position exists, and the last one appended is
                ''' returned. Otherwise the result is Nothing. Example: with 1 existing row and
                ''' rowIndex 3, rows with IDX 1, 2 and 3 are added, and the one with IDX 3 is
                ''' returned.
                ''' </summary>
                Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Get
                        ' The child table is looked up by the same name, COMBOBOXDEF, that the
                        ' relation and the view's Tables lookup use.
                        Dim [structure] As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")
                        ' Child rows are found through the REFPKEY index by this row's PKEY.
                        ' Changing PKEY after child rows exist therefore drops them from these
                        ' lookups.
                        Dim rows = [structure].IndexContainer.GetIndex([structure].REFPKEYColumn).Rows(Me.PKEY)
                        ' Trace: with 2 matching rows, rowIndex 1 returns the second row here,
                        ' while rowIndex 2 falls through to the ensureRow branch.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)
                        ElseIf ensureRow Then
                            ' Declared outside the loop so that, after the last pass, it still
                            ' refers to the row added in that pass.
                            Dim result As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                            ' The loop condition re-reads rows.Count, so it depends on each AddRow
                            ' showing up in the index result fetched above.
                            Do
                                ' NewRow is declared as ModelRowBase. The assignment narrows it to
                                ' COMBOBOXDEFRow, which holds because that table creates rows of
                                ' that type.
                                result = [structure].NewRow
                                ' The key set by InitRow is replaced by a fresh GUID in "N"
                                ' format, which is 32 hex digits without hyphens.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what makes the new row
                                ' appear in the REFPKEY index lookup.
                                result.REFPKEY = Me.PKEY
                                ' IDX takes the count before the add, so new rows are numbered on
                                ' from the existing ones: 0, 1, 2 when starting from none.
                                result.IDX = rows.Count
                                ' Trace from no rows with rowIndex 0: one pass sets IDX 0 and adds
                                ' the row. Count becomes 1, which ends the loop, and that row is
                                ' returned.
                                [structure].AddRow(result)
                            Loop While rows.Count <= rowIndex
                            ' result holds the row added last, which sits at position rowIndex.
                            Return result
                        End If
                        ' Reached when rowIndex is out of range and ensureRow is False.
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Unlike COMBOBOXDEF_Row and COMBOVARFIELD_Row, this never adds rows. With no
                ''' matching rows the sequence is empty.
                ''' </summary>
                Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    Get
                        ' Looked up by the same child table name as in the indexer above.
                        Dim [structure] As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")
                        ' AsEnumerable presents the index rows as COMBOBOXDEFRow in index order.
                        ' Rows added later through the indexer appear under this same PKEY key.
                        Return [structure].IndexContainer.GetIndex([structure].REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reading this property can change data. When no COMBOVARFIELD row references this
                ''' PKEY, one is created and added. Every read through COMBOVARFIELD or
                ''' COMBOVARFIELD_DESC therefore leaves at least one row behind. If several rows
                ''' exist, only the first is used.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_Row() As COMBOVARFIELDTable.COMBOVARFIELDRow
                    Get
                        ' The variable field table is looked up by the name COMBOVARFIELD, the one
                        ' its constructor passes to MyBase.New.
                        Dim [structure] As COMBOVARFIELDTable = GetSafeChildTableProperties("COMBOVARFIELD")
                        ' Same REFPKEY index lookup by this row's PKEY as in COMBOBOXDEF_Row.
                        Dim rows = [structure].IndexContainer.GetIndex([structure].REFPKEYColumn).Rows(Me.PKEY)
                        ' With one or more matching rows, the one at index position 0 is returned
                        ' and nothing is added.
                        If rows.Count <> 0 Then Return rows(0)
                        Dim result As COMBOVARFIELDTable.COMBOVARFIELDRow
                        ' The ModelRowBase from NewRow is narrowed to COMBOVARFIELDRow by this
                        ' assignment.
                        result = [structure].NewRow
                        ' IDX is not set here, unlike the COMBOBOXDEF rows, and only the first row
                        ' is ever read.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Linking through REFPKEY is what makes the next read find this row, so a
                        ' second read returns it instead of creating another.
                        result.REFPKEY = Me.PKEY
                        ' The row is added before it is returned, so callers get a row that is
                        ' already in the table.
                        [structure].AddRow(result)
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Gets and sets the stored value of the linked variable field through
                ''' COMBOVARFIELD_Row, which creates that row on first access.
                ''' </summary>
                Public Property COMBOVARFIELD() As String
                    Get
                        ' On an entry with no variable field row, this read adds one and returns
                        ' the VALUEDB it holds right after creation.
                        Return COMBOVARFIELD_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates COMBOVARFIELD_Row once, so the comparison and both writes
                        ' use the same row. That row is created before the comparison if none
                        ' exists yet.
                        With COMBOVARFIELD_Row
                            ' Nothing is written when Compare.String reports the old and new
                            ' values as equal, so the row is left untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' VALUEDB and VALUE are set together. After a set,
                                ' COMBOVARFIELD_DESC returns the same text as COMBOVARFIELD until
                                ' VALUE is changed elsewhere.
                                .VALUEDB = value
                                ' Writing VALUE right after VALUEDB keeps the two columns equal
                                ' for this row.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE of the first variable field row, creating that row if none exists
                ''' yet.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_DESC() As String
                    Get
                        ' The text comes from the same row that the COMBOVARFIELD property reads.
                        Return COMBOVARFIELD_Row.VALUE
                    End Get
                End Property
            End Class

        End Class
#End Region

#Region "Inner COMBOVARFIELDTable"
        ''' <summary>
        ''' Child table for the variable field of an entry. Its rows hold the entry's PKEY in
        ''' REFPKEY.
        ''' </summary>
        Public Class COMBOVARFIELDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "ModelColumn"
            ''' <summary>
            ''' PKEY is filled by InitRow. COMUST04Row.COMBOVARFIELD_Row then replaces it with a
            ''' GUID string.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the owning entry's PKEY. The REFPKEY index is what COMUST04Row
            ''' searches.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            ''' <summary>
            ''' VALUE is read by COMUST04Row.COMBOVARFIELD_DESC and by the view column
            ''' COMBOVARFIELD_VALUE.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are mapped into the view but have no
            ''' typed accessor on COMUST04Row.
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the column that COMUST04Row.COMBOVARFIELD reads and compares before
            ''' writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone. It builds a table with columns only and no parent table.
            ''' </summary>
            Protected Sub New()
                ' The same table name as the public constructor, so a clone carries the name
                ' COMBOVARFIELD too.
                MyBase.New("COMBOVARFIELD")
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from COMUST04Table.CreateChildTables with the entry table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMUST04Table)
                MyBase.New("COMBOVARFIELD", parentTable)
                AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a fresh table from the parameterless constructor, the same
                ' scheme as the entry table's Clone.
                Return InitClone(New COMBOVARFIELDTable())
            End Function

            ''' <summary>
            ''' Declaration order sets the column order: PKEY, REFPKEY, IDX, then the five value
            ''' columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key scheme as the entry table: the primary key starts out as the row's
                ' RowIdentifier.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds and initialises a row without adding it. COMUST04Row.COMBOVARFIELD_Row adds
            ''' it afterwards with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOVARFIELDRow(Me))
            End Function
            ''' <summary>
            ''' Matches the COMBOVARFIELDRow type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOVARFIELDRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    ' This table reports the value definition kind, not the structure kind of the
                    ' entry table.
                    Return enumTableKind.TK_ValueDefinition
                End Get
            End Property
            ''' <summary>
            ''' Typed access to one variable field row. Each property casts the container to
            ''' COMBOVARFIELDTable to reach its column field.
            ''' </summary>
            Public Class COMBOVARFIELDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table becomes the container that the property casts below rely on.
                ''' </summary>
                Sub New(ByVal table As COMBOVARFIELDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        ' A row whose container is not a COMBOVARFIELDTable throws
                        ' InvalidCastException on this cast.
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value here decides which entry's COMBOVARFIELD_Row lookup finds this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Int32 IDX. Unlike on COMBOBOXDEF rows, the entry row code leaves it unset.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Written together with VALUEDB by the COMBOVARFIELD setter of COMUST04Row.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string access to VALUEFIC.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string access to VALUEQMODE.
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string access to VALUEINFOCONDPARAM.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value that COMUST04Row.COMBOVARFIELD compares with Compare.String before any
                ''' write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, COMBOVARFIELDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, COMBOVARFIELDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class
#End Region

#Region "Inner COMUST04RowView"
        Partial Public Class COMUST04RowView
            Inherits ModelRowView

#Region "ModelColumn simplified Property"

#Region "Columns from Main-Table (COMUST04)"
            ''' <summary>
            ''' DisplayName from System.ComponentModel gives the name that property-describing
            ''' consumers show. For the entry columns, it equals the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXVALUE")>
            Public Property COMBOBOXVALUE As String
                Get
                    ' _container is the view that created this row view in NewRow. The cast
                    ' reaches its COMBOBOXVALUEColumn field.
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXVALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Date property over the Date view column COMBODATE.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBODATE")>
            Public Property COMBODATE As Date
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBODATEColumn)
                End Get
                Set(value As Date)
                    Me.Set(CType(_container, COMUST04View).COMBODATEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String property over the view column COMBOCOMMENT.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOCOMMENT")>
            Public Property COMBOCOMMENT As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOCOMMENTColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOCOMMENTColumn, value)
                End Set
            End Property
#End Region

#Region "COMBOVARFIELDTable"
            ''' <summary>
            ''' The display name COMBOVARFIELD_DESC matches the table row property of that name,
            ''' which also reads VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE As String
                Get
                    ' Reads through the view column that CreateColumns bound to VALUE of
                    ' COMBOVARFIELD.
                    Return Me.Get(CType(_container, COMUST04View).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Property name and display name agree here, unlike for VALUE and VALUEDB of this
            ''' group.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEQMODE of COMBOVARFIELD through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEINFOCONDPARAM of COMBOVARFIELD through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name COMBOVARFIELD matches the table row property of that name, which
            ''' reads VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB As String
                Get
                    ' Reads through the view column bound to VALUEDB of COMBOVARFIELD.
                    Return Me.Get(CType(_container, COMUST04View).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' COMBOBOXDEF follows the same naming: VALUE is shown as its description, and VALUEDB
            ''' under the bare table name.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE As String
                Get
                    ' Reads through the view column bound to VALUE of COMBOBOXDEF.
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEFIC of COMBOBOXDEF through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEQMODE of COMBOBOXDEF through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEINFOCONDPARAM of COMBOBOXDEF through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUEDB of COMBOBOXDEF through the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' From here on, each display name gives the COMBOBOXDEF source column rather than the
            ''' property name. These names must follow the VALUEn mapping in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
            Public Property NULLALLOWED As String
                Get
                    ' NULLALLOWED is a string here, since the view column from VALUE1 has no
                    ' converter.
                    Return Me.Get(CType(_container, COMUST04View).NULLALLOWEDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).NULLALLOWEDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE2 matches the source column of INSTEADOFNULLColumn in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
            Public Property INSTEADOFNULL As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).INSTEADOFNULLColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).INSTEADOFNULLColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE3 matches the source column of GALBETOColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
            Public Property GALBETO As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).GALBETOColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).GALBETOColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE4 matches the source column of SQMODEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
            Public Property SQMODE As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).SQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).SQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE5 matches the source column of LKEYColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
            Public Property LKEY As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).LKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).LKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE6 matches the source column of VFCNTXColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
            Public Property VFCNTX As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).VFCNTXColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).VFCNTXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name VALUE7 matches the source column of VFMODEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
            Public Property VFMODE As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).VFMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).VFMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The first Boolean here. The Boolean-to-text step happens in the view column's
            ''' StringBooleanConverter, not in this property.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
            Public Property WITHDATE As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).WITHDATEColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).WITHDATEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE9.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
            Public Property WITHREFERENCE As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).WITHREFERENCEColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).WITHREFERENCEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE10.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
            Public Property PROTECT As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).PROTECTColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).PROTECTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Int32 over VALUE11, converted by the view column's StringInt32Converter.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
            Public Property ATRTYPE As Int32
                Get
                    Return Me.Get(CType(_container, COMUST04View).ATRTYPEColumn)
                End Get
                Set(value As Int32)
                    Me.Set(CType(_container, COMUST04View).ATRTYPEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String over VALUE12.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
            Public Property UNITID As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).UNITIDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).UNITIDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Int32 over VALUE13, converted like ATRTYPE.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
            Public Property UNITDECIMAL As Int32
                Get
                    Return Me.Get(CType(_container, COMUST04View).UNITDECIMALColumn)
                End Get
                Set(value As Int32)
                    Me.Set(CType(_container, COMUST04View).UNITDECIMALColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String over VALUE14, with no numeric conversion.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
            Public Property UNITMIN As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).UNITMINColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).UNITMINColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String over VALUE15, with no numeric conversion.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
            Public Property UNITMAX As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).UNITMAXColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).UNITMAXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE16.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
            Public Property USEUNITMIN As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).USEUNITMINColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).USEUNITMINColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE17.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
            Public Property USEUNITMAX As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).USEUNITMAXColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).USEUNITMAXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String over VALUE18.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
            Public Property CURRENCYID As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).CURRENCYIDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).CURRENCYIDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE19.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
            Public Property ISATTRIBUTE As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).ISATTRIBUTEColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).ISATTRIBUTEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE20.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
            Public Property COLORGRADIENT As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).COLORGRADIENTColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).COLORGRADIENTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String over VALUE21, separate from UNITID over VALUE12.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
            Public Property UNITIDVALUE As String
                Get
                    Return Me.Get(CType(_container, COMUST04View).UNITIDVALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, COMUST04View).UNITIDVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE22.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
            Public Property WITHCOLORSCALE As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).WITHCOLORSCALEColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).WITHCOLORSCALEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Boolean over VALUE23, the last positional column of the view.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
            Public Property ONLYONCE As Boolean
                Get
                    Return Me.Get(CType(_container, COMUST04View).ONLYONCEColumn)
                End Get
                Set(value As Boolean)
                    Me.Set(CType(_container, COMUST04View).ONLYONCEColumn, value)
                End Set
            End Property
#End Region

#End Region

        End Class
#End Region

    End Class
End Namespace
