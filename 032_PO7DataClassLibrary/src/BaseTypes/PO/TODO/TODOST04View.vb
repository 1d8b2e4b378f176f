Imports ObroFen

Namespace BaseTypes.PO.TODO

    Partial Public Class TODOST04View
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' Each field wraps one source column of the entry table or of a child table and is set by
        ''' CreateColumns. While both type arguments are String and no converter is passed there,
        ''' the value reaches callers as it is stored.
        ''' </summary>
        Protected _COMBOBOXVALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Both type arguments are DateTime, so COMBODATE keeps the type of the entry-table column
        ''' it wraps. No converter is needed for it.
        ''' </summary>
        Protected _COMBODATEColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)
        Protected _COMBOCOMMENTColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The five COMBOBOXDEF_ fields wrap the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ''' and VALUEDB columns of the COMBOBOXDEF child table, not columns of the entry table
        ''' itself.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' NULLALLOWED down to VFMODE are typed names for VALUE1 to VALUE7 of the COMBOBOXDEF
        ''' table. The field name says nothing about which source column lies behind it; only the
        ''' mapping in CreateColumns fixes that.
        ''' </summary>
        Protected _NULLALLOWEDColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _INSTEADOFNULLColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _GALBETOColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _SQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _LKEYColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VFCNTXColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VFMODEColumn As Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' These settings are stored as text in the definition. The second type argument is the
        ''' stored type and the first the exposed one; the converter passed in CreateColumns
        ''' translates between them.
        ''' </summary>
        Protected _WITHDATEColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _WITHREFERENCEColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _PROTECTColumn As Data.Generic.ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' ATRTYPE and UNITDECIMAL are the only settings exposed as Int32. Their stored form is
        ''' still text in the definition row.
        ''' </summary>
        Protected _ATRTYPEColumn As Data.Generic.ModelColumn(Of Int32, String)
        Protected _UNITIDColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _UNITDECIMALColumn As Data.Generic.ModelColumn(Of Int32, String)
        ''' <summary>
        ''' UNITMIN and UNITMAX stay String on both sides, unlike the Int32 and Boolean settings
        ''' declared around them.
        ''' </summary>
        Protected _UNITMINColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _UNITMAXColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _USEUNITMINColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _USEUNITMAXColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _CURRENCYIDColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _ISATTRIBUTEColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _COLORGRADIENTColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _UNITIDVALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _WITHCOLORSCALEColumn As Data.Generic.ModelColumn(Of Boolean, String)
        Protected _ONLYONCEColumn As Data.Generic.ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' The COMBOVARFIELD_ fields mirror the COMBOBOXDEF_ set one for one, but wrap the
        ''' same-named columns of the COMBOVARFIELD child table nested in this class.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        Public Sub New(ByVal mt As TODOST04View.TODOST04Table)
            ' All five constructors pass the same view name to the base. They differ only in what
            ' else goes with it: a table, or a parent row together with a relation.
            MyBase.New("TODO_TODOST04", mt)
        End Sub
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODORowView, ByVal relation As Data.ModelRelation)
            MyBase.New("TODO_TODOST04", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODOTable.TODORow, ByVal relation As Data.ModelRelation)
            MyBase.New("TODO_TODOST04", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("TODO_TODOST04", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04Table.TODOST04Row, ByVal relation As Data.ModelRelation)
            MyBase.New("TODO_TODOST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flat column set. It must run before the column properties are read, which
        ''' return Nothing until then.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The keys are the table names used by the table constructors and relations. Renaming
            ' a table there breaks these lookups.
            Dim TODOST04Table As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04Table = Me._tables.Value("TODOST04")
            ' COMBOBOXDEFTable belongs to the separate COMBOBOXDEFView class, while
            ' COMBOVARFIELDTable is nested in this class. Both come from the same _tables lookup
            ' as the entry table.
            Dim COMBOBOXDEFTable As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable = Me._tables.Value("COMBOBOXDEF")
            Dim COMBOVARFIELDTable As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable = Me._tables.Value("COMBOVARFIELD")

            ' The first argument names the view column and the second is the source column it
            ' wraps. The two names need not match; NULLALLOWED below wraps VALUE1.
            _COMBOBOXVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXVALUE", TODOST04Table.COMBOBOXVALUEColumn)
            ' Creation and Add come in pairs. A column that is created but not added would still
            ' be returned by its property, yet it would be absent from Columns.
            MyBase.Columns.Add(_COMBOBOXVALUEColumn)
            ' COMBODATE is the only column wrapped from the entry table that is not String. It
            ' keeps DateTime on both sides.
            _COMBODATEColumn = New Data.Generic.ModelColumn(Of DateTime, DateTime)("COMBODATE", TODOST04Table.COMBODATEColumn)
            MyBase.Columns.Add(_COMBODATEColumn)
            ' The first three view columns are the only ones taken from the entry table itself.
            ' Every column after them comes from one of the two child tables.
            _COMBOCOMMENTColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOCOMMENT", TODOST04Table.COMBOCOMMENTColumn)
            MyBase.Columns.Add(_COMBOCOMMENTColumn)

            ' The COMBOBOXDEF_ prefix keeps these apart from the COMBOVARFIELD_ columns, which
            ' wrap source columns of the same names.
            _COMBOBOXDEF_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", COMBOBOXDEFTable.VALUEColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEColumn)
            _COMBOBOXDEF_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", COMBOBOXDEFTable.VALUEFICColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", COMBOBOXDEFTable.VALUEQMODEColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", COMBOBOXDEFTable.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the last of the five named definition columns. The generic VALUEn columns
            ' of the same table follow.
            _COMBOBOXDEF_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", COMBOBOXDEFTable.VALUEDBColumn)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            ' From here the generic VALUE1 to VALUE23 columns of the definition gain meaning only
            ' through this mapping, VALUE1 as NULLALLOWED up to VALUE23 as ONLYONCE. Changing a
            ' number changes which setting is read and written.
            _NULLALLOWEDColumn = New Data.Generic.ModelColumn(Of String, String)("NULLALLOWED", COMBOBOXDEFTable.VALUE1Column)
            ' NULLALLOWED is kept as text with no converter, although the Boolean settings further
            ' down do get one.
            MyBase.Columns.Add(_NULLALLOWEDColumn)
            _INSTEADOFNULLColumn = New Data.Generic.ModelColumn(Of String, String)("INSTEADOFNULL", COMBOBOXDEFTable.VALUE2Column)
            MyBase.Columns.Add(_INSTEADOFNULLColumn)
            _GALBETOColumn = New Data.Generic.ModelColumn(Of String, String)("GALBETO", COMBOBOXDEFTable.VALUE3Column)
            MyBase.Columns.Add(_GALBETOColumn)
            _SQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("SQMODE", COMBOBOXDEFTable.VALUE4Column)
            MyBase.Columns.Add(_SQMODEColumn)
            _LKEYColumn = New Data.Generic.ModelColumn(Of String, String)("LKEY", COMBOBOXDEFTable.VALUE5Column)
            MyBase.Columns.Add(_LKEYColumn)
            _VFCNTXColumn = New Data.Generic.ModelColumn(Of String, String)("VFCNTX", COMBOBOXDEFTable.VALUE6Column)
            MyBase.Columns.Add(_VFCNTXColumn)
            _VFMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VFMODE", COMBOBOXDEFTable.VALUE7Column)
            MyBase.Columns.Add(_VFMODEColumn)

            ' Reads and writes go through StringBooleanConverter, so the text stored in VALUE8 is
            ' whatever that converter produces and accepts.
            _WITHDATEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHDATE", COMBOBOXDEFTable.VALUE8Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_WITHDATEColumn)
            _WITHREFERENCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHREFERENCE", COMBOBOXDEFTable.VALUE9Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_WITHREFERENCEColumn)
            _PROTECTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("PROTECT", COMBOBOXDEFTable.VALUE10Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_PROTECTColumn)
            ' ATRTYPE and UNITDECIMAL pass through StringInt32Converter. The other unflagged
            ' settings stay as raw text.
            _ATRTYPEColumn = New Data.Generic.ModelColumn(Of Int32, String)("ATRTYPE", COMBOBOXDEFTable.VALUE11Column, New ValueConverter.StringInt32Converter)
            MyBase.Columns.Add(_ATRTYPEColumn)
            ' UNITID sits between two Int32 settings but has no converter, so it stays text.
            _UNITIDColumn = New Data.Generic.ModelColumn(Of String, String)("UNITID", COMBOBOXDEFTable.VALUE12Column)
            MyBase.Columns.Add(_UNITIDColumn)
            ' UNITDECIMAL is the second Int32 setting. A value written through it goes back to
            ' VALUE13 as text produced by StringInt32Converter.
            _UNITDECIMALColumn = New Data.Generic.ModelColumn(Of Int32, String)("UNITDECIMAL", COMBOBOXDEFTable.VALUE13Column, New ValueConverter.StringInt32Converter)
            MyBase.Columns.Add(_UNITDECIMALColumn)
            ' No converter is attached, so UNITMIN and UNITMAX reach callers as the stored text.
            ' Any numeric comparison must parse them first.
            _UNITMINColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMIN", COMBOBOXDEFTable.VALUE14Column)
            MyBase.Columns.Add(_UNITMINColumn)
            _UNITMAXColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMAX", COMBOBOXDEFTable.VALUE15Column)
            MyBase.Columns.Add(_UNITMAXColumn)
            ' USEUNITMIN and USEUNITMAX are Boolean flags stored in VALUE16 and VALUE17. Nothing
            ' in this class links either flag to the text bounds in VALUE14 and VALUE15.
            _USEUNITMINColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMIN", COMBOBOXDEFTable.VALUE16Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_USEUNITMINColumn)
            _USEUNITMAXColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMAX", COMBOBOXDEFTable.VALUE17Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_USEUNITMAXColumn)
            ' CURRENCYID, like UNITID and UNITIDVALUE, is created without a converter and
            ' therefore stays text.
            _CURRENCYIDColumn = New Data.Generic.ModelColumn(Of String, String)("CURRENCYID", COMBOBOXDEFTable.VALUE18Column)
            MyBase.Columns.Add(_CURRENCYIDColumn)
            _ISATTRIBUTEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ISATTRIBUTE", COMBOBOXDEFTable.VALUE19Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_ISATTRIBUTEColumn)
            _COLORGRADIENTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("COLORGRADIENT", COMBOBOXDEFTable.VALUE20Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_COLORGRADIENTColumn)
            ' UNITIDVALUE wraps VALUE21, a different column from UNITID in VALUE12. Neither value
            ' is derived from the other here.
            _UNITIDVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("UNITIDVALUE", COMBOBOXDEFTable.VALUE21Column)
            MyBase.Columns.Add(_UNITIDVALUEColumn)
            _WITHCOLORSCALEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHCOLORSCALE", COMBOBOXDEFTable.VALUE22Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_WITHCOLORSCALEColumn)
            _ONLYONCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ONLYONCE", COMBOBOXDEFTable.VALUE23Column, New ValueConverter.StringBooleanConverter)
            MyBase.Columns.Add(_ONLYONCEColumn)

            ' These columns wrap COMBOVARFIELDTable and follow the COMBOBOXDEF_ block above column
            ' for column, with the COMBOVARFIELD_ prefix in their names.
            _COMBOVARFIELD_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", COMBOVARFIELDTable.VALUEColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEColumn)
            _COMBOVARFIELD_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", COMBOVARFIELDTable.VALUEFICColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", COMBOVARFIELDTable.VALUEQMODEColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", COMBOVARFIELDTable.VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", COMBOVARFIELDTable.VALUEDBColumn)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

        End Sub
        ''' <summary>
        ''' Read-only accessors. The fields behind them are set only in CreateColumns.
        ''' </summary>
        Public ReadOnly Property COMBOBOXVALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXVALUEColumn
            End Get
        End Property

        Public ReadOnly Property COMBODATEColumn() As Data.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _COMBODATEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOCOMMENTColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOCOMMENTColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the view column, not COMBOBOXDEFTable.VALUEColumn. That table column is only
        ''' reachable through the table.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The name describes a setting, but the column returned reads and writes VALUE1 of the
        ''' definition row.
        ''' </summary>
        Public ReadOnly Property NULLALLOWEDColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _NULLALLOWEDColumn
            End Get
        End Property

        Public ReadOnly Property INSTEADOFNULLColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _INSTEADOFNULLColumn
            End Get
        End Property

        Public ReadOnly Property GALBETOColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETOColumn
            End Get
        End Property

        Public ReadOnly Property SQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SQMODEColumn
            End Get
        End Property

        Public ReadOnly Property LKEYColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LKEYColumn
            End Get
        End Property

        Public ReadOnly Property VFCNTXColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VFCNTXColumn
            End Get
        End Property

        Public ReadOnly Property VFMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VFMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' WITHDATEColumn is the first accessor whose column was built with a converter. Its first
        ''' type argument is the type callers see, Boolean.
        ''' </summary>
        Public ReadOnly Property WITHDATEColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _WITHDATEColumn
            End Get
        End Property

        Public ReadOnly Property WITHREFERENCEColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _WITHREFERENCEColumn
            End Get
        End Property

        Public ReadOnly Property PROTECTColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _PROTECTColumn
            End Get
        End Property

        ''' <summary>
        ''' Exposed as Int32 by way of StringInt32Converter, while the value kept in VALUE11 remains
        ''' text.
        ''' </summary>
        Public ReadOnly Property ATRTYPEColumn() As Data.Generic.ModelColumn(Of Int32, String)
            Get
                Return _ATRTYPEColumn
            End Get
        End Property

        Public ReadOnly Property UNITIDColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _UNITIDColumn
            End Get
        End Property

        Public ReadOnly Property UNITDECIMALColumn() As Data.Generic.ModelColumn(Of Int32, String)
            Get
                Return _UNITDECIMALColumn
            End Get
        End Property

        Public ReadOnly Property UNITMINColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _UNITMINColumn
            End Get
        End Property

        Public ReadOnly Property UNITMAXColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _UNITMAXColumn
            End Get
        End Property

        Public ReadOnly Property USEUNITMINColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMINColumn
            End Get
        End Property

        Public ReadOnly Property USEUNITMAXColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMAXColumn
            End Get
        End Property

        ''' <summary>
        ''' Plain text column over VALUE18. No conversion takes place on the way in or out.
        ''' </summary>
        Public ReadOnly Property CURRENCYIDColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CURRENCYIDColumn
            End Get
        End Property

        Public ReadOnly Property ISATTRIBUTEColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _ISATTRIBUTEColumn
            End Get
        End Property

        Public ReadOnly Property COLORGRADIENTColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _COLORGRADIENTColumn
            End Get
        End Property

        Public ReadOnly Property UNITIDVALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _UNITIDVALUEColumn
            End Get
        End Property

        Public ReadOnly Property WITHCOLORSCALEColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _WITHCOLORSCALEColumn
            End Get
        End Property

        Public ReadOnly Property ONLYONCEColumn() As Data.Generic.ModelColumn(Of Boolean, String)
            Get
                Return _ONLYONCEColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the view column. The COMBOVARFIELDTable column of the same base name is a
        ''' separate object held as a field of that table.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Extends the base registration for the given loadable with one more registration, for the
        ''' COMBOBOXDEF table of this view.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(ByVal loadable As Global.ObroFen.Interfaces.ILoadable)

            ' The base call runs first, so its registration for loadable is kept, and the
            ' COMBOBOXDEF registration is added on top of it.
            MyBase.AddLoadedHandler(loadable)

            ' This also hooks the view to the loading of the COMBOBOXDEF table. COMBOVARFIELD is
            ' not passed here.
            Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("COMBOBOXDEF"))

        End Sub

        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New TODOST04RowView(Me, DirectCast(innerRow, TODOST04Table.TODOST04Row))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TODOST04RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of checklist entries. The child tables COMBOBOXDEF and COMBOVARFIELD point at an
        ''' entry through their REFPKEY column.
        ''' </summary>
        Public Class TODOST04Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' These ReadOnly fields are assigned in both constructors and added by AddColumns.
            ''' Both constructors must create the same set, or AddColumns adds Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Two text columns carried on every entry row. Nothing else in this class reads them.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain text columns. This table builds no relation on
            ''' either of them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
            Public ReadOnly COMBOBOXVALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly COMBODATEColumn As Data.Generic.ModelColumn(Of DateTime)
            Public ReadOnly COMBOCOMMENTColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor, reached from Clone. It creates the columns but no child
            ''' tables and no relations, and has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TODOST04")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                ' IDX is the only Int32 column of the entry table. Nothing here fills it
                ' automatically on entry rows.
                IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
                COMBOBOXVALUEColumn = New Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE")
                COMBODATEColumn = New Data.Generic.ModelColumn(Of DateTime)("COMBODATE")
                COMBOCOMMENTColumn = New Data.Generic.ModelColumn(Of String)("COMBOCOMMENT")
                ' AddColumns reads the fields that were just assigned. If it ran before them, it
                ' would add Nothing.
                AddColumns()
                ' This path goes straight from AddColumns to InitClass, with no CreateChildTables
                ' call and no relations.
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                ' Uses the same table name as the parameterless constructor, now with a parent
                ' table.
                MyBase.New("TODOST04", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
                COMBOBOXVALUEColumn = New Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE")
                COMBODATEColumn = New Data.Generic.ModelColumn(Of DateTime)("COMBODATE")
                COMBOCOMMENTColumn = New Data.Generic.ModelColumn(Of String)("COMBOCOMMENT")
                ' AddColumns must come before the relations, which look up "PKEY" in Columns.
                AddColumns()
                ' The child tables must exist before the relations below, because CreateRelation
                ' looks up their REFPKEY column by table name.
                CreateChildTables()
                ' Builds the relation named "COMBOBOXDEF" from this table's PKEY to the REFPKEY
                ' column of the COMBOBOXDEF table. MyBase.Column finds that column by table name,
                ' so the child table must already exist.
                MyBase.CreateRelation("COMBOBOXDEF", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOBOXDEF", "REFPKEY"), True)
                MyBase.CreateRelation("TODOST04_COMBOVARFIELD", MyBase.Columns.Column("PKEY"), MyBase.Column("COMBOVARFIELD", "REFPKEY"), True)
                ' InitClass runs last, after columns, child tables and relations are all in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the parameterless constructor, so this constructor itself sets up no
            ''' child tables or relations.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New TODOST04Table)
            End Function

            ''' <summary>
            ''' Adds the nine column fields to the base collection in the order they are declared.
            ''' Both constructors call this before anything else looks up a column by name.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(USERDATZUIDBERColumn)
                MyBase.Columns.Add(USERDATAENIDBERColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(COMBOBOXVALUEColumn)
                MyBase.Columns.Add(COMBODATEColumn)
                MyBase.Columns.Add(COMBOCOMMENTColumn)
            End Sub

            ''' <summary>
            ''' Overridable, but the constructor still builds relations to "COMBOBOXDEF" and
            ''' "COMBOVARFIELD". An override must still create tables with those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Both tables are built with Me as parent table. The locals are not read again.
                Dim BaseTypesCOMBOBOXDEFTable As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                ' Both child constructors receive Me, so each child table gets the entry table as
                ' its parent. That is the link the relations in the constructor then build on.
                Dim BaseTypesCOMBOVARFIELDTable As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable = New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the parent row's type. Nothing yields a view without
            ''' a parent; any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                ' Checked first because TypeOf on Nothing yields False. Without this branch, a
                ' Nothing parent would fall through to the base.
                If parentRow Is Nothing Then
                    Return New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View(Me)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODORowView Then
                    ' Each branch casts to the type it has just tested, so DirectCast cannot fail
                    ' there, and the matching view constructor overload is chosen at compile time.
                    Return New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODORowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODOTable.TODORow Then
                    Return New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOView.TODOTable.TODORow), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04RowView Then
                    Return New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04Table.TODOST04Row Then
                    Return New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View(DirectCast(parentRow, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.TODOST04Table.TODOST04Row), parentRelation)
                End If
                ' Reached only for a parent row that is not Nothing and is none of the four types
                ' tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Every new row is keyed with its RowIdentifier before any caller sets PKEY. Callers
            ''' that assign PKEY afterwards replace that key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' An entry row's PKEY starts as its RowIdentifier. Child rows created later copy
                ' whatever PKEY holds at that moment into their REFPKEY.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Builds the typed row and keys it through InitRow. In this file, every NewRow
                ' call on a child table is followed by an explicit AddRow.
                Return InitRow(New TODOST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(TODOST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Master table, whereas COMBOVARFIELDTable reports Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master
                End Get
            End Property

            Public Class TODOST04Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As TODOST04View.TODOST04Table)
                    MyBase.New(DirectCast(table, Data.ModelTable))
                End Sub

                ''' <summary>
                ''' Child rows find this entry through REFPKEY = PKEY. Changing PKEY after children
                ''' exist detaches them from COMBOBOXDEF_Row, COMBOBOXDEF_Rows and
                ''' COMBOVARFIELD_Row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' Get and Set are bracketed because they are Visual Basic keywords. Here
                        ' they name the base row's typed read and write methods.
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).PKEYColumn, value)
                    End Set
                End Property


                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property


                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY is the entry's own reference column. None of the child helpers below
                ''' read it; they key on PKEY instead.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer is the Visual Basic name for Int32, which matches IDXColumn.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(Me._container, TODOST04View.TODOST04Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).IDXColumn, value)
                    End Set
                End Property


                Public Property COMBOBOXVALUE() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).COMBOBOXVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).COMBOBOXVALUEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Date is the Visual Basic name for DateTime, which matches COMBODATEColumn.
                ''' </summary>
                Public Property COMBODATE() As Date
                    Get
                        Return [Get](Of Date)(CType(Me._container, TODOST04View.TODOST04Table).COMBODATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).COMBODATEColumn, value)
                    End Set
                End Property


                Public Property COMBOCOMMENT() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.TODOST04Table).COMBOCOMMENTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.TODOST04Table).COMBOCOMMENTColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Default indexed accessor for the list definition rows of this entry. An index
                ''' inside the existing rows returns that row unchanged. An index past the end
                ''' returns Nothing unless ensureRow is True; then rows are created until the index
                ''' exists.
                ''' </summary>
                Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Get
                        ' The child table is fetched by name on every call. The name has to match
                        ' the table built in CreateChildTables and used by the "COMBOBOXDEF"
                        ' relation.
                        Dim reChildTable As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")
                        ' The index on REFPKEY returns the child rows whose REFPKEY equals this
                        ' entry's PKEY. Because PKEY is read fresh each call, a changed PKEY leads
                        ' to a different, possibly empty, set.
                        Dim reChildRows As Data.Collections.ModelRowCollection = reChildTable.IndexContainer.GetIndex(reChildTable.REFPKEYColumn).Rows(PKEY)
                        ' Example: with three child rows, rowIndex 0 to 2 return existing rows,
                        ' while rowIndex 3 moves on to the ensureRow branch.
                        If reChildRows.Count > rowIndex Then
                            Return reChildRows(rowIndex)
                        ElseIf ensureRow Then
                            ' The loop ends only because reChildRows grows with each AddRow. It
                            ' must be the live index result, not a copy, or Count never passes
                            ' rowIndex.
                            While reChildRows.Count <= rowIndex
                                ' PKEY, REFPKEY and IDX are all assigned below before AddRow, so
                                ' the row is complete when it enters the table.
                                Dim reChildRow As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow = reChildTable.NewRow
                                ' "N" gives 32 hex digits without hyphens. This replaces whatever
                                ' key NewRow put into PKEY.
                                reChildRow.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY is what the REFPKEY index matches against this entry's
                                ' PKEY. Without it the new row would not appear in reChildRows and
                                ' the loop would not end.
                                reChildRow.REFPKEY = PKEY
                                ' IDX is the count before the add, so new rows carry consecutive
                                ' positions. Example: with one existing row and rowIndex 2, rows
                                ' with IDX 1 and 2 are added and the second of them is returned.
                                ' IDX matches the position only if the existing rows already carry
                                ' 0..n-1.
                                reChildRow.IDX = reChildRows.Count
                                reChildTable.AddRow(reChildRow)
                            End While
                            ' After the loop, Count is at least rowIndex + 1, so this index is in
                            ' range.
                            Return reChildRows(rowIndex)
                        End If
                        ' Reached only when rowIndex is out of range and ensureRow is False.
                        ' Callers must handle Nothing.
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Read-only enumeration of the definition rows whose REFPKEY equals PKEY. It
                ''' creates nothing and is empty when the entry has no definition rows.
                ''' </summary>
                Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    Get
                        ' Uses the same lookup by name and REFPKEY index as COMBOBOXDEF_Row, but
                        ' the rows are only enumerated, never created.
                        Dim childTable As PO7DataClassLibrary.BaseTypes.PO.TODO.COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")
                        ' Both this property and COMBOBOXDEF_Row read the same index result. At
                        ' any moment they see the rows in the same order, so position n here is
                        ' the row COMBOBOXDEF_Row(n) returns.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    End Get
                End Property


                ''' <summary>
                ''' Unlike COMBOBOXDEF_Row, this getter always returns a row. When none exists it
                ''' adds one, so merely reading COMBOVARFIELD or COMBOVARFIELD_DESC adds a child row
                ''' to the table.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_Row() As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable.COMBOVARFIELDRow
                    Get
                        Dim reChildTable As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable = GetSafeChildTableProperties("COMBOVARFIELD")
                        ' Uses the same REFPKEY index lookup as the definition rows, keyed by this
                        ' entry's PKEY as it stands now.
                        Dim reChildRows As Data.Collections.ModelRowCollection = reChildTable.IndexContainer.GetIndex(reChildTable.REFPKEYColumn).Rows(PKEY)
                        ' Count is converted to Boolean, so any nonzero count takes this branch.
                        If reChildRows.Count Then
                            ' With several variable-field rows for one entry, only the first is
                            ' ever used here.
                            Return reChildRows(0)
                        Else
                            ' reChildTable.NewRow runs COMBOVARFIELDTable.NewRow, which has
                            ' already keyed the row through InitRow before the GUID overwrites it.
                            Dim reChildRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable.COMBOVARFIELDRow = reChildTable.NewRow
                            ' The GUID replaces the RowIdentifier key that
                            ' COMBOVARFIELDTable.InitRow wrote. IDX is not assigned on this path,
                            ' unlike COMBOBOXDEF_Row.
                            reChildRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' REFPKEY must hold this entry's PKEY before AddRow. Otherwise the
                            ' next read of this getter would not find the row and would add yet
                            ' another one.
                            reChildRow.REFPKEY = PKEY
                            reChildTable.AddRow(reChildRow)
                            ' The new row is returned directly. Later reads find it through the
                            ' index as the first row for this PKEY.
                            Return reChildRow
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' The stored value of the variable field is VALUEDB. VALUE holds the text read by
                ''' COMBOVARFIELD_DESC.
                ''' </summary>
                Public Property COMBOVARFIELD() As String
                    Get
                        ' Reads through COMBOVARFIELD_Row, so the get may first add an empty
                        ' variable-field row and then return the VALUEDB of that fresh row.
                        Return COMBOVARFIELD_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Taken once so that the comparison and both writes act on the same row.
                        ' This lookup may itself add the row before anything is compared.
                        Dim reChildRow As PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View.COMBOVARFIELDTable.COMBOVARFIELDRow = COMBOVARFIELD_Row
                        ' Writes happen only when the comparer reports a difference, so setting
                        ' the same value leaves the child row untouched.
                        If Not Common.CommonFunctions.Compare.String.Invoke(reChildRow.VALUEDB, value) Then
                            ' Example: VALUEDB holds "A" and the new value is "B". The comparer
                            ' reports a difference, so both VALUEDB and VALUE become "B". A second
                            ' set to "B" then changes nothing.
                            reChildRow.VALUEDB = value
                            ' VALUE gets the same text as VALUEDB. COMBOVARFIELD_DESC therefore
                            ' returns the raw value until something else replaces VALUE.
                            reChildRow.VALUE = value
                        End If
                        ' Only the local variable is cleared. The child row stays in its table.
                        reChildRow = Nothing
                    End Set
                End Property


                ''' <summary>
                ''' Reads through COMBOVARFIELD_Row, so this also adds an empty child row when none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_DESC() As String
                    Get
                        ' Returns VALUE, the text the COMBOVARFIELD setter writes together with
                        ' VALUEDB.
                        Return COMBOVARFIELD_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        Public Class COMBOVARFIELDTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Follows the same ReadOnly pattern as the entry table: both constructors assign every
            ''' field, and AddColumns then adds them.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone. Apart from the parent table it sets up the same columns as the other
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                ' The calls in this file that find this table, in CreateColumns, in
                ' GetSafeChildTableProperties and in MyBase.Column, all pass the name
                ' "COMBOVARFIELD".
                MyBase.New("COMBOVARFIELD")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                ' InitClass runs after AddColumns, in the same order as in the other constructor.
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As TODOST04Table)
                MyBase.New("COMBOVARFIELD", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Uses the Protected parameterless constructor, so the clone starts without a parent
            ''' table before InitClone takes over.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New COMBOVARFIELDTable)
            End Function

            ''' <summary>
            ''' Adds the eight column fields in the order they are declared. Both constructors call
            ''' this after the fields are set.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New COMBOVARFIELDRow(Me))
            End Function

            ''' <summary>
            ''' Names COMBOVARFIELDRow, the type NewRow above builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOVARFIELDRow)
                End Get
            End Property

            ''' <summary>
            ''' Child, in contrast to the Master entry table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one variable-field row. Accessors cast _container, so the row works
            ''' only inside a COMBOVARFIELDTable.
            ''' </summary>
            Public Class COMBOVARFIELDRow
                Inherits Data.ModelRow

                ''' <summary>
                ''' The row must be built with this table type, because every accessor casts
                ''' _container back to COMBOVARFIELDTable.
                ''' </summary>
                Public Sub New(ByVal table As TODOST04View.COMBOVARFIELDTable)
                    MyBase.New(DirectCast(table, Data.ModelTable))
                End Sub

                ''' <summary>
                ''' For rows it creates, COMBOVARFIELD_Row sets this to a 32-digit hex GUID.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Matched by the REFPKEY index against the entry's PKEY. A row holding another
                ''' value is not found by COMBOVARFIELD_Row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' COMBOVARFIELD_Row leaves this unset on the rows it adds.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The entry row's COMBOVARFIELD setter writes the same text here as into VALUEDB,
                ''' and COMBOVARFIELD_DESC reads it back.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The entry-row helpers never touch VALUEFIC, VALUEQMODE or VALUEINFOCONDPARAM.
                ''' The view wraps these through its COMBOVARFIELD_ columns.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Holds the stored variable-field value. The COMBOVARFIELD setter writes here only
                ''' when the comparer reports a change.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, TODOST04View.COMBOVARFIELDTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class TODOST04RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' DisplayName supplies the name that System.ComponentModel descriptors report for this
            ''' property. Here it equals the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXVALUE")>
            Public Property COMBOBOXVALUE() As String
                Get
                    ' Every accessor in this class goes through a view column property, so each
                    ' one depends on CreateColumns having filled that column.
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXVALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBODATE")>
            Public Property COMBODATE() As DateTime
                Get
                    Return [Get](Of DateTime)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBODATEColumn)
                End Get
                Set(ByVal value As DateTime)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBODATEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOCOMMENT")>
            Public Property COMBOCOMMENT() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOCOMMENTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOCOMMENTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property is COMBOBOXDEF_VALUE but is displayed as COMBOBOXDEF_DESC, while
            ''' COMBOBOXDEF_VALUEDB below is displayed as COMBOBOXDEF. The COMBOVARFIELD properties
            ''' repeat this pairing.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "COMBOBOXDEF", the stored definition value.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Display names keep the raw VALUEn numbering. They must stay in step with the VALUEn
            ''' column mapped in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
            Public Property NULLALLOWED() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).NULLALLOWEDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).NULLALLOWEDColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
            Public Property INSTEADOFNULL() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).INSTEADOFNULLColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).INSTEADOFNULLColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' GALBETO wraps VALUE3 and is kept as raw text.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
            Public Property GALBETO() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).GALBETOColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).GALBETOColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
            Public Property SQMODE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).SQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).SQMODEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
            Public Property LKEY() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).LKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).LKEYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' VFCNTX and VFMODE, in VALUE6 and VALUE7, are the last plain text settings before the
            ''' converted flags begin at VALUE8.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
            Public Property VFCNTX() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).VFCNTXColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).VFCNTXColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
            Public Property VFMODE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).VFMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).VFMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Exposed as Boolean, but a written value goes back to VALUE8 as text through the
            ''' converter.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
            Public Property WITHDATE() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHDATEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHDATEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Boolean like WITHDATE. The text written to VALUE9 is whatever StringBooleanConverter
            ''' produces for the Boolean.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
            Public Property WITHREFERENCE() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHREFERENCEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHREFERENCEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
            Public Property PROTECT() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).PROTECTColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).PROTECTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Int32 view of VALUE11; the conversion from text happens in the column converter, not
            ''' here.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
            Public Property ATRTYPE() As Int32
                Get
                    Return [Get](Of Int32)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ATRTYPEColumn)
                End Get
                Set(ByVal value As Int32)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ATRTYPEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' UNITID is plain text in VALUE12. UNITIDVALUE in VALUE21 is a separate column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
            Public Property UNITID() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITIDColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Int32 through StringInt32Converter, like ATRTYPE. A set writes the converted text
            ''' back into VALUE13.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
            Public Property UNITDECIMAL() As Int32
                Get
                    Return [Get](Of Int32)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITDECIMALColumn)
                End Get
                Set(ByVal value As Int32)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITDECIMALColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Raw text, no conversion; see UNITMINColumn in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
            Public Property UNITMIN() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITMINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITMINColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
            Public Property UNITMAX() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITMAXColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITMAXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The flags USEUNITMIN and USEUNITMAX live in VALUE16 and VALUE17, apart from the text
            ''' columns UNITMIN and UNITMAX in VALUE14 and VALUE15.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
            Public Property USEUNITMIN() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).USEUNITMINColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).USEUNITMINColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
            Public Property USEUNITMAX() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).USEUNITMAXColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).USEUNITMAXColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
            Public Property CURRENCYID() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).CURRENCYIDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).CURRENCYIDColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
            Public Property ISATTRIBUTE() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ISATTRIBUTEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ISATTRIBUTEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
            Public Property COLORGRADIENT() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COLORGRADIENTColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COLORGRADIENTColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
            Public Property UNITIDVALUE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITIDVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).UNITIDVALUEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
            Public Property WITHCOLORSCALE() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHCOLORSCALEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).WITHCOLORSCALEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' ONLYONCE is the last mapped setting, VALUE23, matching the last mapping in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
            Public Property ONLYONCE() As Boolean
                Get
                    Return [Get](Of Boolean)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ONLYONCEColumn)
                End Get
                Set(ByVal value As Boolean)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).ONLYONCEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST04View).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property


        End Class


    End Class

End Namespace
