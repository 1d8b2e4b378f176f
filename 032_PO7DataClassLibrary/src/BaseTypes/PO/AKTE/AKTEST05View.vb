' Builds a data view over the AKTEST05 table that joins each row's own values with values from two
' child tables, COMBOBOXDEF and COMBOVARFIELD, into one set of typed columns. AKTEST05Table and
' COMBOVARFIELDTable hold the stored columns and typed rows. CreateColumns binds the view's 36
' columns: three from AKTEST05, five named columns plus VALUE1 to VALUE23 from COMBOBOXDEF, and
' five from COMBOVARFIELD. Some of those VALUEn strings pass through converters so they appear as
' Boolean, Integer or Double. AKTEST05RowView reads and writes through these view columns, while
' AKTEST05Row reaches its child rows directly by matching their REFPKEY against its PKEY and can
' create them on demand. Only the AKTEST05Table constructor that takes a parent AKTETable creates
' the child tables and the two relations; the protected constructor used by Clone builds the
' columns alone.
Imports ObroFen
Imports ObroFen.ModelBase
Imports System.Data.SqlClient
Imports ObroFen.Common
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEST05View

        Inherits ModelView

        ''' <summary>
        ''' Backing fields for the view's columns, assigned only in CreateColumns; before it runs
        ''' every one is Nothing, and so is each read-only property that returns it. The first three
        ''' bind AKTEST05's own columns and the next five bind COMBOBOXDEF columns of the same
        ''' names.
        ''' </summary>
        Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
        Protected _COMBOCOMMENTColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' NULLALLOWED through ONLYONCE sit over COMBOBOXDEF's VALUE1 to VALUE23 in declaration
        ''' order, so NULLALLOWED reads VALUE1 and ONLYONCE reads VALUE23. In each pair of type
        ''' arguments the second is String, the type of the source column, and the first is the type
        ''' the matching row view property uses.
        ''' </summary>
        Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
        Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
        Protected _GALBETOColumn As ModelColumn(Of String, String)
        Protected _SQMODEColumn As ModelColumn(Of String, String)
        Protected _LKEYColumn As ModelColumn(Of String, String)
        Protected _VFCNTXColumn As ModelColumn(Of String, String)
        Protected _VFMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These Boolean, Integer and Double fields still sit on String columns of COMBOBOXDEF,
        ''' which is why CreateColumns gives each of them a converter.
        ''' </summary>
        Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
        Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
        Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
        Protected _ATRTYPEColumn As ModelColumn(Of Integer, String)
        Protected _UNITIDColumn As ModelColumn(Of String, String)
        Protected _UNITDECIMALColumn As ModelColumn(Of Integer, String)
        Protected _UNITMINColumn As ModelColumn(Of Double, String)
        Protected _UNITMAXColumn As ModelColumn(Of Double, String)
        Protected _USEUNITMINColumn As ModelColumn(Of Boolean, String)
        Protected _USEUNITMAXColumn As ModelColumn(Of Boolean, String)
        Protected _CURRENCYIDColumn As ModelColumn(Of String, String)
        Protected _ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
        Protected _COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
        Protected _UNITIDVALUEColumn As ModelColumn(Of String, String)
        Protected _WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
        Protected _ONLYONCEColumn As ModelColumn(Of Boolean, String)
        ''' <summary>
        ''' The last five bind the same five column names as the COMBOBOXDEF_ group above, but they
        ''' read the COMBOVARFIELD child table.
        ''' </summary>
        Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over an AKTEST05Table with no parent row; CreateView chooses
        ''' this overload when parentRow is Nothing. Every constructor of this view passes the same
        ''' name, AKTE_AKTEST05, to the base.
        ''' </summary>
        Public Sub New(mt As AKTEST05Table)
            MyBase.New("AKTE_AKTEST05", mt)
        End Sub

        ''' <summary>
        ''' Builds the view beneath an AKTE row view, passing that row and the relation leading from
        ''' it to the base.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the previous overload for a plain AKTERow parent. CreateView selects it
        ''' after the AKTERowView test fails.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a row view of this same view act as parent, so an AKTEST05 view can be opened
        ''' beneath one of its own rows.
        ''' </summary>
        Public Sub New(parentRow As AKTEST05RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Plain-row counterpart of the previous overload, taking an AKTEST05Row as the parent.
        ''' </summary>
        Public Sub New(parentRow As AKTEST05Table.AKTEST05Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST05", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the view's columns by binding each one to a column of one of three tables
        ''' fetched by name from _tables. The adds run in a fixed order: three AKTEST05 columns,
        ''' five named COMBOBOXDEF columns, the twenty-three COMBOBOXDEF VALUEn columns, then five
        ''' COMBOVARFIELD columns, so MyBase.Columns follows the field order declared above.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each lookup must return exactly the type named in the cast, or DirectCast throws
            ' InvalidCastException. The AKTEST05 and COMBOVARFIELD keys are the names those table
            ' classes pass to their base constructors.
            Dim Table = DirectCast(_tables.Value("AKTEST05"), AKTEST05Table)
            ' COMBOBOXDEFTable is nested in COMBOBOXDEFView, while COMBOVARFIELDTable is nested in
            ' this class, so the two casts name different containers.
            Dim COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            Dim COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)
            ' Own-table string columns pass Nothing for the converter, because source and view
            ' types are both String, and Nothing as the last argument.
            _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", Table.COMBOBOXVALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXVALUEColumn)
            ' COMBODATE uses Date on both sides and passes Date.MinValue last, the same value
            ' AKTEST05Table passes when it creates its own COMBODATE column.
            _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", Table.COMBODATEColumn, Nothing, Date.MinValue)
            MyBase.Columns.Add(_COMBODATEColumn)
            _COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMBOCOMMENT", Table.COMBOCOMMENTColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOCOMMENTColumn)
            ' Source switches here from AKTEST05 to COMBOBOXDEF. The view names get a COMBOBOXDEF_
            ' prefix because COMBOVARFIELD has columns with the same five names, and both sets
            ' live in one view.
            _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", COMBOBOXDEFTable.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEColumn)
            _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", COMBOBOXDEFTable.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
            _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", COMBOBOXDEFTable.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
            _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", COMBOBOXDEFTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", COMBOBOXDEFTable.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
            ' Renaming starts here: VALUE1 becomes NULLALLOWED, and so on through VALUE23. The row
            ' view's DisplayName attributes still give the source names, such as
            ' COMBOBOXDEF_VALUE1.
            _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", COMBOBOXDEFTable.VALUE1Column, Nothing, Nothing)
            MyBase.Columns.Add(_NULLALLOWEDColumn)
            _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", COMBOBOXDEFTable.VALUE2Column, Nothing, Nothing)
            MyBase.Columns.Add(_INSTEADOFNULLColumn)
            _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", COMBOBOXDEFTable.VALUE3Column, Nothing, Nothing)
            MyBase.Columns.Add(_GALBETOColumn)
            _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", COMBOBOXDEFTable.VALUE4Column, Nothing, Nothing)
            MyBase.Columns.Add(_SQMODEColumn)
            _LKEYColumn = New ModelColumn(Of String, String)("LKEY", COMBOBOXDEFTable.VALUE5Column, Nothing, Nothing)
            MyBase.Columns.Add(_LKEYColumn)
            _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", COMBOBOXDEFTable.VALUE6Column, Nothing, Nothing)
            MyBase.Columns.Add(_VFCNTXColumn)
            _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", COMBOBOXDEFTable.VALUE7Column, Nothing, Nothing)
            MyBase.Columns.Add(_VFMODEColumn)
            ' First converted column. WITHDATE is Boolean in the view but VALUE8 holds a String,
            ' so a StringBooleanConverter sits between them. False is passed last where the string
            ' columns pass Nothing; every Boolean column in this method uses the same pairing.
            _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", COMBOBOXDEFTable.VALUE8Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_WITHDATEColumn)
            _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", COMBOBOXDEFTable.VALUE9Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_WITHREFERENCEColumn)
            _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", COMBOBOXDEFTable.VALUE10Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_PROTECTColumn)
            ' ATRTYPE turns VALUE11 into an Integer through StringInt32Converter and passes 0
            ' last; UNITDECIMAL over VALUE13 uses the same pairing.
            _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", COMBOBOXDEFTable.VALUE11Column, New ValueConverter.StringInt32Converter, 0)
            MyBase.Columns.Add(_ATRTYPEColumn)
            _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", COMBOBOXDEFTable.VALUE12Column, Nothing, Nothing)
            MyBase.Columns.Add(_UNITIDColumn)
            _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", COMBOBOXDEFTable.VALUE13Column, New ValueConverter.StringInt32Converter, 0)
            MyBase.Columns.Add(_UNITDECIMALColumn)
            ' UNITMIN and UNITMAX read VALUE14 and VALUE15 as Double through StringDoubleConverter
            ' and pass 0.0 last. The USEUNITMIN and USEUNITMAX Booleans follow over VALUE16 and
            ' VALUE17.
            _UNITMINColumn = New ModelColumn(Of Double, String)("UNITMIN", COMBOBOXDEFTable.VALUE14Column, New ValueConverter.StringDoubleConverter, 0.0)
            MyBase.Columns.Add(_UNITMINColumn)
            _UNITMAXColumn = New ModelColumn(Of Double, String)("UNITMAX", COMBOBOXDEFTable.VALUE15Column, New ValueConverter.StringDoubleConverter, 0.0)
            MyBase.Columns.Add(_UNITMAXColumn)
            _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", COMBOBOXDEFTable.VALUE16Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_USEUNITMINColumn)
            _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", COMBOBOXDEFTable.VALUE17Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_USEUNITMAXColumn)
            ' CURRENCYID, like UNITID and UNITIDVALUE, stays a String and is bound without a
            ' converter.
            _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", COMBOBOXDEFTable.VALUE18Column, Nothing, Nothing)
            MyBase.Columns.Add(_CURRENCYIDColumn)
            _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", COMBOBOXDEFTable.VALUE19Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_ISATTRIBUTEColumn)
            _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", COMBOBOXDEFTable.VALUE20Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_COLORGRADIENTColumn)
            _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", COMBOBOXDEFTable.VALUE21Column, Nothing, Nothing)
            MyBase.Columns.Add(_UNITIDVALUEColumn)
            _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", COMBOBOXDEFTable.VALUE22Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_WITHCOLORSCALEColumn)
            _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", COMBOBOXDEFTable.VALUE23Column, New ValueConverter.StringBooleanConverter, False)
            MyBase.Columns.Add(_ONLYONCEColumn)
            ' COMBOVARFIELD columns are bound last. They repeat the five COMBOBOXDEF_ names bound
            ' earlier, with a COMBOVARFIELD_ prefix, and they read the COMBOVARFIELD child table.
            _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", COMBOVARFIELDTable.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEColumn)
            _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", COMBOVARFIELDTable.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
            _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", COMBOVARFIELDTable.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
            _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", COMBOVARFIELDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", COMBOVARFIELDTable.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors hand out the column objects built in CreateColumns; AKTEST05RowView
        ''' reaches each column through one of them.
        ''' </summary>
        Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXVALUEColumn
            End Get
        End Property

        Public ReadOnly Property COMBODATEColumn As ModelColumn(Of Date, Date)
            Get
                Return _COMBODATEColumn
            End Get
        End Property

        Public ReadOnly Property COMBOCOMMENTColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOCOMMENTColumn
            End Get
        End Property

        ''' <summary>
        ''' The matching row view property is shown under the DisplayName COMBOBOXDEF_DESC, not
        ''' under this name.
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
        ''' The row view property over this column carries the plain DisplayName COMBOBOXDEF.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Column over COMBOBOXDEF.VALUE1, String on both sides and bound without conversion.
        ''' </summary>
        Public ReadOnly Property NULLALLOWEDColumn As ModelColumn(Of String, String)
            Get
                Return _NULLALLOWEDColumn
            End Get
        End Property

        Public ReadOnly Property INSTEADOFNULLColumn As ModelColumn(Of String, String)
            Get
                Return _INSTEADOFNULLColumn
            End Get
        End Property

        Public ReadOnly Property GALBETOColumn As ModelColumn(Of String, String)
            Get
                Return _GALBETOColumn
            End Get
        End Property

        Public ReadOnly Property SQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SQMODEColumn
            End Get
        End Property

        Public ReadOnly Property LKEYColumn As ModelColumn(Of String, String)
            Get
                Return _LKEYColumn
            End Get
        End Property

        Public ReadOnly Property VFCNTXColumn As ModelColumn(Of String, String)
            Get
                Return _VFCNTXColumn
            End Get
        End Property

        Public ReadOnly Property VFMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VFMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Boolean column over VALUE8; its values pass through the converter set in CreateColumns,
        ''' so code using the column works with Booleans rather than the stored strings.
        ''' </summary>
        Public ReadOnly Property WITHDATEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHDATEColumn
            End Get
        End Property

        Public ReadOnly Property WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHREFERENCEColumn
            End Get
        End Property

        Public ReadOnly Property PROTECTColumn As ModelColumn(Of Boolean, String)
            Get
                Return _PROTECTColumn
            End Get
        End Property

        ''' <summary>
        ''' Integer column over VALUE11.
        ''' </summary>
        Public ReadOnly Property ATRTYPEColumn As ModelColumn(Of Integer, String)
            Get
                Return _ATRTYPEColumn
            End Get
        End Property

        Public ReadOnly Property UNITIDColumn As ModelColumn(Of String, String)
            Get
                Return _UNITIDColumn
            End Get
        End Property

        Public ReadOnly Property UNITDECIMALColumn As ModelColumn(Of Integer, String)
            Get
                Return _UNITDECIMALColumn
            End Get
        End Property

        ''' <summary>
        ''' Double column over VALUE14; UNITMAXColumn below is the same over VALUE15.
        ''' </summary>
        Public ReadOnly Property UNITMINColumn As ModelColumn(Of Double, String)
            Get
                Return _UNITMINColumn
            End Get
        End Property

        Public ReadOnly Property UNITMAXColumn As ModelColumn(Of Double, String)
            Get
                Return _UNITMAXColumn
            End Get
        End Property

        Public ReadOnly Property USEUNITMINColumn As ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMINColumn
            End Get
        End Property

        Public ReadOnly Property USEUNITMAXColumn As ModelColumn(Of Boolean, String)
            Get
                Return _USEUNITMAXColumn
            End Get
        End Property

        Public ReadOnly Property CURRENCYIDColumn As ModelColumn(Of String, String)
            Get
                Return _CURRENCYIDColumn
            End Get
        End Property

        Public ReadOnly Property ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _ISATTRIBUTEColumn
            End Get
        End Property

        Public ReadOnly Property COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
            Get
                Return _COLORGRADIENTColumn
            End Get
        End Property

        Public ReadOnly Property UNITIDVALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UNITIDVALUEColumn
            End Get
        End Property

        Public ReadOnly Property WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _WITHCOLORSCALEColumn
            End Get
        End Property

        Public ReadOnly Property ONLYONCEColumn As ModelColumn(Of Boolean, String)
            Get
                Return _ONLYONCEColumn
            End Get
        End Property

        ''' <summary>
        ''' The five COMBOVARFIELD columns cover the same VALUE and VALUEDB columns that
        ''' AKTEST05Row.COMBOVARFIELD_DESC and COMBOVARFIELD read from the child row.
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

        Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOVARFIELD_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Keeps the base registration and adds one more for the COMBOBOXDEF child table, the
        ''' source of most of this view's columns. The extra handler is attached for this view
        ''' through the shared ModelView.AddLoadedHandler.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
            MyBase.AddLoadedHandler(loadable)

            ' Tables.Value must return an object that implements ILoadable for the COMBOBOXDEF
            ' key, or the DirectCast throws.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables.Value("COMBOBOXDEF"), ILoadable))
        End Sub

        ''' <summary>
        ''' Wraps each inner row in an AKTEST05RowView. The inner row must be an AKTEST05Row, which
        ''' is what AKTEST05Table.NewRow creates; any other row type makes the DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST05RowView(Me, DirectCast(innerRow, AKTEST05Table.AKTEST05Row))
        End Function

        ''' <summary>
        ''' Names the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST05RowView)
            End Get
        End Property

        ''' <summary>
        ''' Stored AKTEST05 table with nine columns keyed by PKEY. When it is built with a parent,
        ''' COMBOBOXDEF and COMBOVARFIELD become child tables linked to it through their REFPKEY
        ''' columns.
        ''' </summary>
        Public Class AKTEST05Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Columns are public read-only fields created per instance in the constructors, so
            ''' rows reach them by casting _container. PKEY is the only one marked as primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String)
            Public ReadOnly COMBODATEColumn As ModelColumn(Of Date)
            Public ReadOnly COMBOCOMMENTColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used here by Clone. It assigns the columns, adds them and calls InitClass, but it
            ''' creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST05")
                ' IsPKey is set in the object initializer, so the column is already marked when
                ' AddColumns adds it.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                ' The second argument is 0 for IDX, Date.MinValue for COMBODATE and Nothing for
                ' the string columns, the same values the view passes for the matching columns.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
                COMBODATEColumn = New ModelColumn(Of Date)("COMBODATE", Date.MinValue)
                COMBOCOMMENTColumn = New ModelColumn(Of String)("COMBOCOMMENT", Nothing)
                ' Order in both constructors: assign the column fields, add them, and call
                ' InitClass last.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor, taking the parent AKTE table. Besides the columns it creates both
            ''' child tables and one relation to each.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST05", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
                COMBODATEColumn = New ModelColumn(Of Date)("COMBODATE", Date.MinValue)
                COMBOCOMMENTColumn = New ModelColumn(Of String)("COMBOCOMMENT", Nothing)
                AddColumns()
                ' Child tables must exist before the relations, because each CreateRelation call
                ' looks up REFPKEY in a child table by name.
                CreateChildTables()
                ' Links this table's PKEY to COMBOBOXDEF.REFPKEY under the relation name
                ' COMBOBOXDEF. AKTEST05Row's child accessors use the same pairing when they look
                ' up child rows by REFPKEY.
                CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
                ' This relation is named AKTEST05_COMBOVARFIELD, while the COMBOBOXDEF one carries
                ' the bare table name; both pass True as the last argument.
                CreateRelation("AKTEST05_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
                ' InitClass runs only after columns, child tables and relations are all in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds an empty table through the protected constructor, with no child tables or
            ''' relations, and passes it to InitClone.
            ''' </summary>
            Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST05Table)
            End Function

            ''' <summary>
            ''' Registers the nine columns in declaration order; each constructor calls it once,
            ''' right after the fields are assigned.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(COMBOBOXVALUEColumn)
                Columns.Add(COMBODATEColumn)
                Columns.Add(COMBOCOMMENTColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can replace the child tables. Each child receives Me as
            ''' parent in its constructor; the locals are not kept, and the tables are later found
            ''' by name, as CreateRelation and GetSafeChildTableProperties do.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim COMBOBOXDEFTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim COMBOVARFIELDTable = New COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow. With no parent row the
            ''' view is built over this table, and any parent type not tested here falls through to
            ''' the base CreateView.
            ''' </summary>
            Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST05View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST05View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST05View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05RowView Then
                    Return New AKTEST05View(DirectCast(parentRow, AKTEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05Table.AKTEST05Row Then
                    Return New AKTEST05View(DirectCast(parentRow, AKTEST05Table.AKTEST05Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Every new row gets its RowIdentifier as primary key, so it has a key as soon as
            ''' NewRow returns; callers may overwrite it, as AKTEST05Row does with a GUID for a new
            ''' COMBOVARFIELD child.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a row without adding it; the callers shown add rows
            ''' themselves with AddRow.
            ''' </summary>
            Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New AKTEST05Row(Me))
            End Function

#Region "schnellere Funktionen"


#End Region

            ''' <summary>
            ''' Names the class NewRow instantiates.
            ''' </summary>
            Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST05Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports Std_Table_Matrix, while the COMBOVARFIELD child table reports
            ''' Std_Table_ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Std_Table_Matrix
                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST05Table. Its scalar properties read and write through the table's
            ''' column fields, and its other members reach child rows whose REFPKEY equals this
            ''' row's PKEY.
            ''' </summary>
            Public Class AKTEST05Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTEST05Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each property casts _container to AKTEST05Table to get its column object, so the
                ''' row must belong to an AKTEST05Table or the cast throws.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column of this table; its column is created with 0 as
                ''' the second argument.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, AKTEST05Table).IDXColumn, value)
                    End Set
                End Property

                Public Property COMBOBOXVALUE As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).COMBOBOXVALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).COMBOBOXVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' COMBODATE is a plain Date, not nullable; its column is created with
                ''' Date.MinValue as the second argument.
                ''' </summary>
                Public Property COMBODATE As Date
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).COMBODATEColumn)
                    End Get
                    Set(value As Date)
                        [Set](DirectCast(_container, AKTEST05Table).COMBODATEColumn, value)
                    End Set
                End Property

                Public Property COMBOCOMMENT As String
                    Get
                        Return [Get](DirectCast(_container, AKTEST05Table).COMBOCOMMENTColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, AKTEST05Table).COMBOCOMMENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexed property, so row(i) returns the COMBOBOXDEF child at position i
                ''' among this row's children. With ensureRow True, missing positions are filled
                ''' with new child rows up to and including i; without it, an index past the end
                ''' yields Nothing.
                ''' </summary>
                Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Get
                        ' The child table is fetched by its name, COMBOBOXDEF, through
                        ' GetSafeChildTableProperties, and cast to the typed table so its REFPKEY
                        ' column and typed rows can be used.
                        Dim ct = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                        ' rc holds the child rows whose REFPKEY equals this row's PKEY, taken from
                        ' an index keyed on the single REFPKEY column.
                        Dim rc = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
                        ' Valid positions run from 0 to rc.Count - 1. For example, with two
                        ' children, rowIndex 1 returns the second, and rowIndex 2 falls to the
                        ' branches below.
                        If rc.Count > rowIndex Then
                            Return DirectCast(rc(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                        ElseIf ensureRow Then
                            Dim tmpRet As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                            ' Each pass adds one child whose IDX is the count before the add, then
                            ' checks again; the loop can end only because rc.Count grows with each
                            ' AddRow. Example: one child present and rowIndex 3 adds rows with IDX
                            ' 1, 2 and 3 and returns the last one added.
                            Do
                                tmpRet = ct.NewRow
                                ' Format N yields 32 hex digits with no hyphens; this key replaces
                                ' whatever NewRow assigned.
                                tmpRet.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY is set to this row's PKEY before AddRow, so the new row
                                ' matches the same lookup that produced rc.
                                tmpRet.REFPKEY = PKEY
                                tmpRet.IDX = rc.Count
                                ct.AddRow(tmpRet)
                            Loop Until rc.Count > rowIndex
                            ' tmpRet is the row added on the pass that pushed the count past
                            ' rowIndex.
                            Return tmpRet
                        Else
                            ' No child at that position and ensureRow False, so nothing is
                            ' created.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All COMBOBOXDEF children of this row, from the same REFPKEY index, typed as
                ''' COMBOBOXDEFRow. The result is empty when there are none, and this property never
                ''' creates rows.
                ''' </summary>
                Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                    Get
                        With DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                            Return .IndexContainer.GetIndex({.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Returns this row's COMBOVARFIELD child and creates and adds one when none
                ''' exists, so even a read can change the child table. When several children share
                ''' this PKEY, only the first is used.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
                    Get
                        Dim ct = DirectCast(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
                        Dim rc = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
                        ' rc.Count is an Integer tested as a Boolean: any nonzero count takes the
                        ' first branch, and zero takes the second.
                        If rc.Count Then
                            Return DirectCast(rc(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
                        Else
                            ' NewRow here runs COMBOVARFIELDTable.InitRow, which sets a
                            ' RowIdentifier key that the next line replaces with a GUID. Unlike
                            ' COMBOBOXDEF_Row, this path never sets IDX.
                            Dim tmpRet = DirectCast(ct.NewRow, COMBOVARFIELDTable.COMBOVARFIELDRow)
                            tmpRet.PKEY = System.Guid.NewGuid.ToString("N")
                            tmpRet.REFPKEY = PKEY
                            ct.AddRow(tmpRet)
                            Return tmpRet
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Value of the COMBOVARFIELD child, read from VALUEDB. Getter and setter both go
                ''' through COMBOVARFIELD_Row, so either one creates the child if it is missing.
                ''' </summary>
                Public Property COMBOVARFIELD As String
                    Get
                        Return COMBOVARFIELD_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = COMBOVARFIELD_Row
                        ' Writes only when Compare.String reports that the value differs from
                        ' VALUEDB. When it does, VALUEDB and VALUE get the same string, so
                        ' COMBOVARFIELD_DESC then returns it too.
                        If Not Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, not VALUEDB. After a write through the COMBOVARFIELD setter the two
                ''' hold the same string until VALUE is set on its own.
                ''' </summary>
                Public ReadOnly Property COMBOVARFIELD_DESC As String
                    Get
                        Return COMBOVARFIELD_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table holding the COMBOVARFIELD values of AKTEST05 rows: eight columns, keyed by
        ''' PKEY and tied to a parent row through REFPKEY. It creates no child tables or relations
        ''' of its own.
        ''' </summary>
        Public Class COMBOVARFIELDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected constructor used by Clone; apart from taking no parent, it builds the same
            ''' columns as the public one.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOVARFIELD")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by AKTEST05Table.CreateChildTables, with that table as the parent.
            ''' </summary>
            Public Sub New(parentTable As AKTEST05Table)
                MyBase.New("COMBOVARFIELD", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parentless constructor, the same way AKTEST05Table does.
            ''' </summary>
            Overloads Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOVARFIELDTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in declaration order; each constructor calls it once.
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
            End Sub

            ''' <summary>
            ''' Same keying as AKTEST05Table.InitRow: a new row's PKEY starts as its RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns an initialised but unattached row. AKTEST05Row.COMBOVARFIELD_Row sets its
            ''' keys and only then adds it with AddRow.
            ''' </summary>
            Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New COMBOVARFIELDRow(Me))
            End Function

#Region "schnellere Funktionen"


#End Region

            Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOVARFIELDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Std_Table_ChildTable, while its parent table reports Std_Table_Matrix.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.Std_Table_ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of COMBOVARFIELDTable; each property casts _container to
            ''' COMBOVARFIELDTable to find its column.
            ''' </summary>
            Public Class COMBOVARFIELDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As COMBOVARFIELDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning AKTEST05 row, which is how
                ''' AKTEST05Row.COMBOVARFIELD_Row finds this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AKTEST05Row.COMBOVARFIELD writes VALUE together with VALUEDB. VALUE is the
                ''' source of COMBOVARFIELD_DESC and of the view's COMBOVARFIELD_VALUE column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the source of AKTEST05Row.COMBOVARFIELD and of the view's
                ''' COMBOVARFIELD_VALUEDB column.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
                    End Set
                End Property


#Region "schnellere Funktionen"


#End Region

            End Class

        End Class

        Partial Public Class AKTEST05RowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row of AKTEST05View. Every property reads and writes through a view column, so its
            ''' value comes from whichever table CreateColumns bound that column to; DisplayName
            ''' sets the name shown for the property.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXVALUE")>
            Public Property COMBOBOXVALUE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date property over AKTEST05.COMBODATE, using the same type on both sides with no
            ''' converter.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBODATE")>
            Public Property COMBODATE As Date
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBODATEColumn)
                End Get
                Set(value As Date)
                    [Set](DirectCast(_container, AKTEST05View).COMBODATEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOCOMMENT")>
            Public Property COMBOCOMMENT As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOCOMMENTColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOCOMMENTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as COMBOBOXDEF_DESC, the same naming that AKTEST05Row uses for
            ''' COMBOVARFIELD_DESC, which reads the VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
            Public Property COMBOBOXDEF_VALUE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
            Public Property COMBOBOXDEF_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
            Public Property COMBOBOXDEF_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
            Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as plain COMBOBOXDEF, while the property keeps its VALUEDB suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF")>
            Public Property COMBOBOXDEF_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOBOXDEF_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From here on each DisplayName gives the COMBOBOXDEF source column, here VALUE1,
            ''' rather than the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
            Public Property NULLALLOWED As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).NULLALLOWEDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).NULLALLOWEDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
            Public Property INSTEADOFNULL As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).INSTEADOFNULLColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).INSTEADOFNULLColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
            Public Property GALBETO As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).GALBETOColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).GALBETOColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
            Public Property SQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).SQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).SQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
            Public Property LKEY As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).LKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).LKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
            Public Property VFCNTX As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).VFCNTXColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).VFCNTXColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
            Public Property VFMODE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).VFMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).VFMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Boolean over VALUE8: values pass through the column's StringBooleanConverter on
            ''' their way between this property and the String column in COMBOBOXDEF.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
            Public Property WITHDATE As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).WITHDATEColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).WITHDATEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
            Public Property WITHREFERENCE As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).WITHREFERENCEColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).WITHREFERENCEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
            Public Property PROTECT As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).PROTECTColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).PROTECTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer over VALUE11 through StringInt32Converter.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
            Public Property ATRTYPE As Integer
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).ATRTYPEColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AKTEST05View).ATRTYPEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
            Public Property UNITID As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).UNITIDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).UNITIDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
            Public Property UNITDECIMAL As Integer
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).UNITDECIMALColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, AKTEST05View).UNITDECIMALColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Double over VALUE14 through StringDoubleConverter; UNITMAX does the same over
            ''' VALUE15.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
            Public Property UNITMIN As Double
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).UNITMINColumn)
                End Get
                Set(value As Double)
                    [Set](DirectCast(_container, AKTEST05View).UNITMINColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
            Public Property UNITMAX As Double
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).UNITMAXColumn)
                End Get
                Set(value As Double)
                    [Set](DirectCast(_container, AKTEST05View).UNITMAXColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
            Public Property USEUNITMIN As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).USEUNITMINColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).USEUNITMINColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
            Public Property USEUNITMAX As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).USEUNITMAXColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).USEUNITMAXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' CURRENCYID stays a String, with no converter between it and VALUE18.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
            Public Property CURRENCYID As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).CURRENCYIDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).CURRENCYIDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
            Public Property ISATTRIBUTE As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).ISATTRIBUTEColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).ISATTRIBUTEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
            Public Property COLORGRADIENT As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COLORGRADIENTColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).COLORGRADIENTColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
            Public Property UNITIDVALUE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).UNITIDVALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).UNITIDVALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
            Public Property WITHCOLORSCALE As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).WITHCOLORSCALEColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).WITHCOLORSCALEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ONLYONCE is the last COMBOBOXDEF mapping, over VALUE23.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
            Public Property ONLYONCE As Boolean
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).ONLYONCEColumn)
                End Get
                Set(value As Boolean)
                    [Set](DirectCast(_container, AKTEST05View).ONLYONCEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as COMBOVARFIELD_DESC, the same name AKTEST05Row gives its property over this
            ''' VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
            Public Property COMBOVARFIELD_VALUE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
            Public Property COMBOVARFIELD_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
            Public Property COMBOVARFIELD_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
            Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as COMBOVARFIELD, like AKTEST05Row.COMBOVARFIELD, which also reads VALUEDB;
            ''' this setter writes only through its one view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMBOVARFIELD")>
            Public Property COMBOVARFIELD_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, AKTEST05View).COMBOVARFIELD_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
