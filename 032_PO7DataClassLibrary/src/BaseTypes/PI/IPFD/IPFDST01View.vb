Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.IPFD
Partial Public Class IPFDST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "View"

    ''' <summary>
    ''' All five constructors use the same view name "IPFD_IPFDST01", whatever the parent kind. This
    ''' one covers the whole table and is what CreateView uses when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As IPFDST01Table)
        ' The DirectCast widens mt to ModelTable, so the call binds to the base constructor that
        ' takes a ModelTable, whatever overloads exist for the derived type. A Nothing mt passes
        ' through the cast unchanged.
        MyBase.New("IPFD_IPFDST01", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' Parent given as an IPFD row view. The view name, parent row and relation go to the base
    ''' unchanged, and this constructor does no filtering of its own.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDView.IPFDRowView, ByVal relation As ModelRelation)
        ' This class keeps no reference to parentRow or relation; the base receives them and holds
        ' whatever it needs.
        MyBase.New("IPFD_IPFDST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same call as the row-view form above, but the parent is the IPFD table's own row rather than
    ''' its view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDView.IPFDTable.IPFDRow, ByVal relation As ModelRelation)
        MyBase.New("IPFD_IPFDST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent here is an IPFDST01 row view, so one IPFDST01 level can nest under another.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDST01RowView, ByVal relation As ModelRelation)
        MyBase.New("IPFD_IPFDST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart of the constructor above, taking the IPFDST01 table row itself instead of its
    ''' row view. Together the four parent constructors let a caller start from either a view row or
    ''' a table row at either level.
    ''' </summary>
    Public Sub New(ByVal parentRow As IPFDST01Table.IPFDST01Row, ByVal relation As ModelRelation)
        MyBase.New("IPFD_IPFDST01", parentRow, relation)
    End Sub

#End Region

#Region "CreateColumns"

    ''' <summary>
    ''' Builds the flat columns. Each view column wraps a column of one of three tables, looked up
    ''' by name. "IPFDST01" and "COMBOVARFIELD" must match the names passed to the table
    ''' constructors, and "COMBOBOXDEF" must match the name the relations and row properties use.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' Lookups are by string key on _tables. A table of another type makes DirectCast throw
        ' InvalidCastException. If the lookup yields Nothing, DirectCast passes Nothing through,
        ' and the first column access below throws NullReferenceException.
        Dim st01Table As IPFDST01Table = DirectCast(_tables.Value("IPFDST01"), IPFDST01Table)

        ' COMBOVARFIELDTable is used as a top-level type, while the definition table's type is
        ' nested inside COMBOBOXDEFView. The two casts must name exactly these types.
        Dim varFieldTable As COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)
        ' All three casts run before any column is built. A wrong table type therefore throws
        ' before any field is assigned, and every column property is left Nothing.
        Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)

        ' Arguments are the view column name, the source column, a converter and a default.
        ' Nothing is passed as the converter wherever the view and source types are the same.
        _COMBOBOXVALUEColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXVALUE", st01Table.COMBOBOXVALUEColumn, Nothing, Nothing)
        ' The field is assigned before Columns.Add, and that one instance is both stored and
        ' registered. The typed property and an entry in Columns refer to the same object.
        Columns.Add(_COMBOBOXVALUEColumn)

        ' MinValue as default, the same as COMBODATE in the table, since a DateTime cannot be
        ' Nothing.
        _COMBODATEColumn = New ModelColumn(Of System.DateTime, System.DateTime)("COMBODATE", st01Table.COMBODATEColumn, Nothing, System.DateTime.MinValue)
        ' Only COMBOBOXVALUE and COMBODATE come from the IPFDST01 table itself; the remaining 33
        ' columns come from the two side tables.
        Columns.Add(_COMBODATEColumn)

        ' Columns holds these names (COMBOVARFIELD_VALUE, COMBOVARFIELD_VALUEDB and so on), not
        ' the DisplayName attributes on IPFDST01RowView, which differ for several of them.
        _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of System.String, System.String)("COMBOVARFIELD_VALUE", varFieldTable.VALUEColumn, Nothing, Nothing)
        ' Both side tables have columns called VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
        ' VALUEDB. The COMBOVARFIELD_ and COMBOBOXDEF_ prefixes are what keep the ten view names
        ' apart.
        Columns.Add(_COMBOVARFIELD_VALUEColumn)

        _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("COMBOVARFIELD_VALUEFIC", varFieldTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)

        _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("COMBOVARFIELD_VALUEQMODE", varFieldTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)

        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("COMBOVARFIELD_VALUEINFOCONDPARAM", varFieldTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)

        _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("COMBOVARFIELD_VALUEDB", varFieldTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

        ' From here on every source column comes from boxDefTable: first the five named columns,
        ' then the 23 numbered slots.
        _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXDEF_VALUE", boxDefTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEColumn)

        _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXDEF_VALUEFIC", boxDefTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)

        _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXDEF_VALUEQMODE", boxDefTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)

        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXDEF_VALUEINFOCONDPARAM", boxDefTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)

        _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("COMBOBOXDEF_VALUEDB", boxDefTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

        ' The definition row's numbered slots VALUE1 to VALUE23 take their meaning only from this
        ' mapping. Any change to which VALUEn a column reads must be mirrored in the matching
        ' DisplayName on IPFDST01RowView.
        _NULLALLOWEDColumn = New ModelColumn(Of System.String, System.String)("NULLALLOWED", boxDefTable.VALUE1Column, Nothing, Nothing)
        ' No converter and a Nothing default, so NULLALLOWED and the other untyped slots pass the
        ' stored text through as it is. Counting the Add calls, VALUEn is the (n + 12)th column in
        ' Columns: VALUE1 here is the 13th, and VALUE23 (ONLYONCE) is the 35th.
        Columns.Add(_NULLALLOWEDColumn)

        ' INSTEADOFNULL reads VALUE2, the slot right after NULLALLOWED. Both are String to String,
        ' so swapping the two VALUEn arguments would exchange their data with no type error.
        _INSTEADOFNULLColumn = New ModelColumn(Of System.String, System.String)("INSTEADOFNULL", boxDefTable.VALUE2Column, Nothing, Nothing)
        Columns.Add(_INSTEADOFNULLColumn)

        _GALBETOColumn = New ModelColumn(Of System.String, System.String)("GALBETO", boxDefTable.VALUE3Column, Nothing, Nothing)
        Columns.Add(_GALBETOColumn)

        _SQMODEColumn = New ModelColumn(Of System.String, System.String)("SQMODE", boxDefTable.VALUE4Column, Nothing, Nothing)
        Columns.Add(_SQMODEColumn)

        _LKEYColumn = New ModelColumn(Of System.String, System.String)("LKEY", boxDefTable.VALUE5Column, Nothing, Nothing)
        Columns.Add(_LKEYColumn)

        _VFCNTXColumn = New ModelColumn(Of System.String, System.String)("VFCNTX", boxDefTable.VALUE6Column, Nothing, Nothing)
        Columns.Add(_VFCNTXColumn)

        _VFMODEColumn = New ModelColumn(Of System.String, System.String)("VFMODE", boxDefTable.VALUE7Column, Nothing, Nothing)
        ' VFMODE ends the run of seven plain string slots, VALUE1 to VALUE7; typed slots start at
        ' VALUE8.
        Columns.Add(_VFMODEColumn)

        ' Flags are held as strings in the definition row; StringBooleanConverter exposes them as
        ' Boolean, with False as the default. WITHREFERENCE, PROTECT, USEUNITMIN, USEUNITMAX,
        ' ISATTRIBUTE, COLORGRADIENT, WITHCOLORSCALE and ONLYONCE follow the same pattern.
        _WITHDATEColumn = New ModelColumn(Of System.Boolean, System.String)("WITHDATE", boxDefTable.VALUE8Column, New ValueConverter.StringBooleanConverter(), False)
        ' The generic arguments are view type first and source type second. Of Boolean, String
        ' means the view column is Boolean while the definition row stores a String. Each typed
        ' column gets its own new converter instance.
        Columns.Add(_WITHDATEColumn)

        _WITHREFERENCEColumn = New ModelColumn(Of System.Boolean, System.String)("WITHREFERENCE", boxDefTable.VALUE9Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_WITHREFERENCEColumn)

        _PROTECTColumn = New ModelColumn(Of System.Boolean, System.String)("PROTECT", boxDefTable.VALUE10Column, New ValueConverter.StringBooleanConverter(), False)
        ' PROTECT at VALUE10 is followed by ATRTYPE at VALUE11, so the nine Boolean slots are not
        ' contiguous: VALUE8 to VALUE10, 16, 17, 19, 20, 22 and 23.
        Columns.Add(_PROTECTColumn)

        ' ATRTYPE and UNITDECIMAL are the only Int32 columns, converted from string with 0 as the
        ' default.
        _ATRTYPEColumn = New ModelColumn(Of System.Int32, System.String)("ATRTYPE", boxDefTable.VALUE11Column, New ValueConverter.StringInt32Converter(), 0)
        ' The default 0 is an Int32 literal, matching the view type, just as the Boolean columns
        ' pass False. The converter type and the default must agree with the first generic
        ' argument.
        Columns.Add(_ATRTYPEColumn)

        _UNITIDColumn = New ModelColumn(Of System.String, System.String)("UNITID", boxDefTable.VALUE12Column, Nothing, Nothing)
        Columns.Add(_UNITIDColumn)

        _UNITDECIMALColumn = New ModelColumn(Of System.Int32, System.String)("UNITDECIMAL", boxDefTable.VALUE13Column, New ValueConverter.StringInt32Converter(), 0)
        ' UNITDECIMAL at VALUE13 sits between UNITID (VALUE12) and UNITMIN (VALUE14). The view
        ' reads it as a number, while its neighbours stay strings.
        Columns.Add(_UNITDECIMALColumn)

        _UNITMINColumn = New ModelColumn(Of System.String, System.String)("UNITMIN", boxDefTable.VALUE14Column, Nothing, Nothing)
        Columns.Add(_UNITMINColumn)

        ' UNITMIN and UNITMAX (VALUE14, VALUE15) stay strings with no converter. Their switches
        ' USEUNITMIN and USEUNITMAX (VALUE16, VALUE17) go through StringBooleanConverter.
        _UNITMAXColumn = New ModelColumn(Of System.String, System.String)("UNITMAX", boxDefTable.VALUE15Column, Nothing, Nothing)
        Columns.Add(_UNITMAXColumn)

        _USEUNITMINColumn = New ModelColumn(Of System.Boolean, System.String)("USEUNITMIN", boxDefTable.VALUE16Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_USEUNITMINColumn)

        _USEUNITMAXColumn = New ModelColumn(Of System.Boolean, System.String)("USEUNITMAX", boxDefTable.VALUE17Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_USEUNITMAXColumn)

        ' CURRENCYID at VALUE18 is a plain string between the unit switches and ISATTRIBUTE.
        _CURRENCYIDColumn = New ModelColumn(Of System.String, System.String)("CURRENCYID", boxDefTable.VALUE18Column, Nothing, Nothing)
        Columns.Add(_CURRENCYIDColumn)

        _ISATTRIBUTEColumn = New ModelColumn(Of System.Boolean, System.String)("ISATTRIBUTE", boxDefTable.VALUE19Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_ISATTRIBUTEColumn)

        _COLORGRADIENTColumn = New ModelColumn(Of System.Boolean, System.String)("COLORGRADIENT", boxDefTable.VALUE20Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_COLORGRADIENTColumn)

        ' UNITIDVALUE reads VALUE21, a slot separate from UNITID at VALUE12; this mapping does not
        ' link the two.
        _UNITIDVALUEColumn = New ModelColumn(Of System.String, System.String)("UNITIDVALUE", boxDefTable.VALUE21Column, Nothing, Nothing)
        Columns.Add(_UNITIDVALUEColumn)

        _WITHCOLORSCALEColumn = New ModelColumn(Of System.Boolean, System.String)("WITHCOLORSCALE", boxDefTable.VALUE22Column, New ValueConverter.StringBooleanConverter(), False)
        Columns.Add(_WITHCOLORSCALEColumn)

        _ONLYONCEColumn = New ModelColumn(Of System.Boolean, System.String)("ONLYONCE", boxDefTable.VALUE23Column, New ValueConverter.StringBooleanConverter(), False)
        ' ONLYONCE takes VALUE23, the highest slot read here. Adding a column means a new field
        ' and a new property in this class as well as a new Add call.
        Columns.Add(_ONLYONCEColumn)

    End Sub

#End Region

#Region "Columns"

    ''' <summary>
    ''' These fields are filled only in CreateColumns; the column properties below return Nothing
    ''' until it has run.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Each field's generic arguments must match the ModelColumn built for it in CreateColumns.
    ''' COMBODATE alone is DateTime on both sides.
    ''' </summary>
    Protected _COMBODATEColumn As ModelColumn(Of System.DateTime, System.DateTime)
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' From here the fields follow the VALUE1 to VALUE23 order used in CreateColumns.
    ''' </summary>
    Protected _NULLALLOWEDColumn As ModelColumn(Of System.String, System.String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of System.String, System.String)
    Protected _GALBETOColumn As ModelColumn(Of System.String, System.String)
    Protected _SQMODEColumn As ModelColumn(Of System.String, System.String)
    Protected _LKEYColumn As ModelColumn(Of System.String, System.String)
    Protected _VFCNTXColumn As ModelColumn(Of System.String, System.String)
    Protected _VFMODEColumn As ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The fields typed Of Boolean, String or Of Int32, String are the ones built with a converter;
    ''' the String, String fields have none.
    ''' </summary>
    Protected _WITHDATEColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _PROTECTColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _ATRTYPEColumn As ModelColumn(Of System.Int32, System.String)
    Protected _UNITIDColumn As ModelColumn(Of System.String, System.String)
    Protected _UNITDECIMALColumn As ModelColumn(Of System.Int32, System.String)
    Protected _UNITMINColumn As ModelColumn(Of System.String, System.String)
    Protected _UNITMAXColumn As ModelColumn(Of System.String, System.String)
    Protected _USEUNITMINColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _USEUNITMAXColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _CURRENCYIDColumn As ModelColumn(Of System.String, System.String)
    Protected _ISATTRIBUTEColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _COLORGRADIENTColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _UNITIDVALUEColumn As ModelColumn(Of System.String, System.String)
    Protected _WITHCOLORSCALEColumn As ModelColumn(Of System.Boolean, System.String)
    Protected _ONLYONCEColumn As ModelColumn(Of System.Boolean, System.String)

#End Region

#Region "Column Properties"

    ''' <summary>
    ''' Each property just returns its field, with no lazy creation and no lookup in Columns. This
    ''' gives typed access to the instance also held in Columns.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXVALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' The default given for this column in CreateColumns is DateTime.MinValue, and no converter is
    ''' set.
    ''' </summary>
    Public ReadOnly Property COMBODATEColumn As ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _COMBODATEColumn
        End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOVARFIELD_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXDEF_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXDEF_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXDEF_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _COMBOBOXDEF_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' NULLALLOWED, like INSTEADOFNULL, is a String column over VALUE1, not a Boolean one.
    ''' </summary>
    Public ReadOnly Property NULLALLOWEDColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _NULLALLOWEDColumn
        End Get
    End Property

    Public ReadOnly Property INSTEADOFNULLColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _INSTEADOFNULLColumn
        End Get
    End Property

    Public ReadOnly Property GALBETOColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _GALBETOColumn
        End Get
    End Property

    Public ReadOnly Property SQMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _SQMODEColumn
        End Get
    End Property

    Public ReadOnly Property LKEYColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _LKEYColumn
        End Get
    End Property

    Public ReadOnly Property VFCNTXColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _VFCNTXColumn
        End Get
    End Property

    Public ReadOnly Property VFMODEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _VFMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' WITHDATE is the first of the nine Boolean-typed columns and is built over VALUE8 with
    ''' StringBooleanConverter.
    ''' </summary>
    Public ReadOnly Property WITHDATEColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _WITHDATEColumn
        End Get
    End Property

    Public ReadOnly Property WITHREFERENCEColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _WITHREFERENCEColumn
        End Get
    End Property

    Public ReadOnly Property PROTECTColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _PROTECTColumn
        End Get
    End Property

    ''' <summary>
    ''' ATRTYPE and UNITDECIMAL are the only properties exposing Int32; both columns carry a
    ''' StringInt32Converter.
    ''' </summary>
    Public ReadOnly Property ATRTYPEColumn As ModelColumn(Of System.Int32, System.String)
        Get
            Return _ATRTYPEColumn
        End Get
    End Property

    Public ReadOnly Property UNITIDColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _UNITIDColumn
        End Get
    End Property

    Public ReadOnly Property UNITDECIMALColumn As ModelColumn(Of System.Int32, System.String)
        Get
            Return _UNITDECIMALColumn
        End Get
    End Property

    Public ReadOnly Property UNITMINColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _UNITMINColumn
        End Get
    End Property

    Public ReadOnly Property UNITMAXColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _UNITMAXColumn
        End Get
    End Property

    Public ReadOnly Property USEUNITMINColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _USEUNITMINColumn
        End Get
    End Property

    Public ReadOnly Property USEUNITMAXColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _USEUNITMAXColumn
        End Get
    End Property

    Public ReadOnly Property CURRENCYIDColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _CURRENCYIDColumn
        End Get
    End Property

    Public ReadOnly Property ISATTRIBUTEColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _ISATTRIBUTEColumn
        End Get
    End Property

    Public ReadOnly Property COLORGRADIENTColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _COLORGRADIENTColumn
        End Get
    End Property

    Public ReadOnly Property UNITIDVALUEColumn As ModelColumn(Of System.String, System.String)
        Get
            Return _UNITIDVALUEColumn
        End Get
    End Property

    Public ReadOnly Property WITHCOLORSCALEColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _WITHCOLORSCALEColumn
        End Get
    End Property

    Public ReadOnly Property ONLYONCEColumn As ModelColumn(Of System.Boolean, System.String)
        Get
            Return _ONLYONCEColumn
        End Get
    End Property

#End Region

#Region "LoadedHandler"

    ''' <summary>
    ''' The base registration is kept, and the COMBOBOXDEF table is added as well; 28 of the view's
    ''' 35 columns are read from that table. The COMBOVARFIELD table gets no extra call here.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
        ' The base registration runs first with the loadable passed in; the extra call after it
        ' ties this view to the definition table.
        MyBase.AddLoadedHandler(loadable)
        ' Called through the type name ObroFen.Data.ModelView rather than on MyBase, with Me and
        ' the table from Tables.Value. The loadable argument is not passed on, and the key must
        ' match the COMBOBOXDEF key read in CreateColumns.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOBOXDEF"))
    End Sub

#End Region

#Region "NewRow"

    ''' <summary>
    ''' Wraps each inner row in an IPFDST01RowView. The inner row must be an IPFDST01Row; any other
    ''' row type raises InvalidCastException at the DirectCast.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Me is passed as the owning view. Each call builds a new wrapper, and nothing here caches
        ' one per inner row.
        Return New IPFDST01RowView(Me, DirectCast(innerRow, IPFDST01Table.IPFDST01Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' GetType is resolved at compile time, so the value is the same for every instance and
            ' needs no rows to exist.
            Return GetType(IPFDST01RowView)
        End Get
    End Property

#End Region

End Class

End Namespace
