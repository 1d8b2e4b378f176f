' Defines a flattened, typed view over a BIBLIMPOST05 table and its two child tables, COMBOBOXDEF
' and COMBOVARFIELD, so that each view row exposes the base fields together with fields taken from
' the matching child rows. BIBLIMPOST05Table owns the base columns. When it is built beneath a
' BIBLIMPO table, it also creates both child tables and links each one through a relation from its
' PKEY to the child's REFPKEY. The view's CreateColumns maps every view column onto one source
' column, and several of COMBOBOXDEF's string slots from VALUE8 on are converted to booleans or
' integers. NewRow wraps each BIBLIMPOST05Row in a BIBLIMPOST05RowView, and the table row itself
' offers get-or-create access to its child rows keyed by PKEY.
Namespace BaseTypes.PI.BIBLIMP


''' <summary>
''' The three nested types below live inside this class, so outside code names them as
''' BIBLIMPOST05View.BIBLIMPOST05Table and so on. Every constructor passes the same view name to
''' ModelView. They differ only in what the view is anchored to: a whole table, or a parent row plus
''' a relation.
''' </summary>
Public Class BIBLIMPOST05View

	Inherits ObroFen.Data.Specialized.ModelView
	''' <summary>
	''' Backing fields for the view columns. CreateColumns assigns each one once, and the matching
	''' read-only property returns it, so each holds Nothing until CreateColumns has run. The first
	''' type argument is the type the view exposes and the second is the type stored in the source
	''' column.
	''' </summary>
	Protected _COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
	Protected _COMBOCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' These five read COMBOBOXDEF's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
	''' columns; the same five source names are read again at the end from COMBOVARFIELD.
	''' </summary>
	Protected _COMBOBOXDEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOBOXDEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOBOXDEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOBOXDEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' From here through _ONLYONCEColumn the fields name COMBOBOXDEF's numbered slots VALUE1 to
	''' VALUE23 in order, as CreateColumns shows: NULLALLOWED is VALUE1 and ONLYONCE is VALUE23.
	''' </summary>
	Protected _NULLALLOWEDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _INSTEADOFNULLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _GALBETOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _SQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _LKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VFCNTXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VFMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' Boolean over a String source; CreateColumns gives each column of this shape a
	''' StringBooleanConverter and False as its fallback.
	''' </summary>
	Protected _WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _PROTECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	''' <summary>
	''' Integer over a String source. ATRTYPE (VALUE11) here and UNITDECIMAL (VALUE13) below use
	''' StringInt32Converter with 0 as fallback.
	''' </summary>
	Protected _ATRTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
	Protected _UNITIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _UNITDECIMALColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
	Protected _UNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _UNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _USEUNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _USEUNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _CURRENCYIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _ISATTRIBUTEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _COLORGRADIENTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _UNITIDVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _WITHCOLORSCALEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	Protected _ONLYONCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
	''' <summary>
	''' These five read the COMBOVARFIELD child table, whose row the table row's COMBOVARFIELD_Row
	''' property creates on demand.
	''' </summary>
	Protected _COMBOVARFIELD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOVARFIELD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOVARFIELD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _COMBOVARFIELD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	''' <summary>
	''' View over a whole BIBLIMPOST05Table; BIBLIMPOST05Table.CreateView uses this constructor when
	''' it receives no parent row.
	''' </summary>
	Public Sub New(mt As BIBLIMPOST05Table)
		MyBase.New("BIBLIMPO_BIBLIMPOST05", mt)
	End Sub

	''' <summary>
	''' These four parent-row constructors open the view beneath a BIBLIMPO row or beneath a row of
	''' this same kind, given either as a row view or as a raw table row. CreateView picks among
	''' them by the runtime type of the parent.
	''' </summary>
	Public Sub New(parentRow As BIBLIMPOView.BIBLIMPORowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("BIBLIMPO_BIBLIMPOST05", parentRow, relation)
	End Sub

	Public Sub New(parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("BIBLIMPO_BIBLIMPOST05", parentRow, relation)
	End Sub

	''' <summary>
	''' Anchoring to a BIBLIMPOST05 row lets a view of this kind be nested beneath a row of its own
	''' kind.
	''' </summary>
	Public Sub New(parentRow As BIBLIMPOST05RowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("BIBLIMPO_BIBLIMPOST05", parentRow, relation)
	End Sub

	Public Sub New(parentRow As BIBLIMPOST05Table.BIBLIMPOST05Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("BIBLIMPO_BIBLIMPOST05", parentRow, relation)
	End Sub

	''' <summary>
	''' Builds the column list in a fixed order, which is the order seen by anyone enumerating
	''' Columns. Each ModelColumn gets a view name, the source column, an optional converter and a
	''' fallback value. The converter is Nothing wherever the view and source types match. The
	''' fallback is Nothing, Date.MinValue, False or 0, matching what the table columns receive as
	''' their second argument.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The three source tables are fetched by name, and DirectCast throws InvalidCastException
		' if an entry has another type. The keys must therefore match the names the tables were
		' built with; in this file those are BIBLIMPOST05 and COMBOVARFIELD.
		Dim baseTable As BIBLIMPOST05View.BIBLIMPOST05Table = DirectCast(_tables.Value("BIBLIMPOST05"), BIBLIMPOST05View.BIBLIMPOST05Table)
		Dim comboBoxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
		Dim comboVarFieldTable As BIBLIMPOST05View.COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), BIBLIMPOST05View.COMBOVARFIELDTable)
		' The first three view columns pass straight through to the base table's own columns,
		' without conversion.
		_COMBOBOXVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXVALUE", baseTable.COMBOBOXVALUEColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXVALUEColumn)
		' Date.MinValue is the fallback for COMBODATE, the same default its table column is given.
		_COMBODATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("COMBODATE", baseTable.COMBODATEColumn, Nothing, Date.MinValue)
		Columns.Add(_COMBODATEColumn)
		_COMBOCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOCOMMENT", baseTable.COMBOCOMMENTColumn, Nothing, Nothing)
		Columns.Add(_COMBOCOMMENTColumn)
		' These columns read the COMBOBOXDEF child. The COMBOBOXDEF_ prefix on the view names
		' keeps them distinct from the COMBOVARFIELD_ columns, which read source columns of the
		' same names in the other child table.
		_COMBOBOXDEF_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", comboBoxDefTable.VALUEColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXDEF_VALUEColumn)
		_COMBOBOXDEF_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", comboBoxDefTable.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
		_COMBOBOXDEF_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", comboBoxDefTable.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
		_COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", comboBoxDefTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
		_COMBOBOXDEF_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", comboBoxDefTable.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
		' VALUE1 to VALUE7 are stored and exposed as strings, so no converter is attached.
		_NULLALLOWEDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NULLALLOWED", comboBoxDefTable.VALUE1Column, Nothing, Nothing)
		Columns.Add(_NULLALLOWEDColumn)
		_INSTEADOFNULLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("INSTEADOFNULL", comboBoxDefTable.VALUE2Column, Nothing, Nothing)
		Columns.Add(_INSTEADOFNULLColumn)
		_GALBETOColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO", comboBoxDefTable.VALUE3Column, Nothing, Nothing)
		Columns.Add(_GALBETOColumn)
		_SQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SQMODE", comboBoxDefTable.VALUE4Column, Nothing, Nothing)
		Columns.Add(_SQMODEColumn)
		_LKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LKEY", comboBoxDefTable.VALUE5Column, Nothing, Nothing)
		Columns.Add(_LKEYColumn)
		_VFCNTXColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VFCNTX", comboBoxDefTable.VALUE6Column, Nothing, Nothing)
		Columns.Add(_VFCNTXColumn)
		_VFMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VFMODE", comboBoxDefTable.VALUE7Column, Nothing, Nothing)
		Columns.Add(_VFMODEColumn)
		' From VALUE8 on, each slot the view exposes as Boolean gets a StringBooleanConverter and
		' False as fallback. The stored value in COMBOBOXDEF stays a string.
		_WITHDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("WITHDATE", comboBoxDefTable.VALUE8Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_WITHDATEColumn)
		_WITHREFERENCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("WITHREFERENCE", comboBoxDefTable.VALUE9Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_WITHREFERENCEColumn)
		_PROTECTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("PROTECT", comboBoxDefTable.VALUE10Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_PROTECTColumn)
		' VALUE11 is read as an Integer through StringInt32Converter with 0 as fallback. VALUE13
		' is handled the same way. VALUE12, VALUE14, VALUE15, VALUE18 and VALUE21 stay plain
		' strings.
		_ATRTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, String)("ATRTYPE", comboBoxDefTable.VALUE11Column, New ObroFen.ValueConverter.StringInt32Converter(), 0)
		Columns.Add(_ATRTYPEColumn)
		_UNITIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UNITID", comboBoxDefTable.VALUE12Column, Nothing, Nothing)
		Columns.Add(_UNITIDColumn)
		_UNITDECIMALColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, String)("UNITDECIMAL", comboBoxDefTable.VALUE13Column, New ObroFen.ValueConverter.StringInt32Converter(), 0)
		Columns.Add(_UNITDECIMALColumn)
		_UNITMINColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UNITMIN", comboBoxDefTable.VALUE14Column, Nothing, Nothing)
		Columns.Add(_UNITMINColumn)
		_UNITMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UNITMAX", comboBoxDefTable.VALUE15Column, Nothing, Nothing)
		Columns.Add(_UNITMAXColumn)
		_USEUNITMINColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMIN", comboBoxDefTable.VALUE16Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_USEUNITMINColumn)
		_USEUNITMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMAX", comboBoxDefTable.VALUE17Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_USEUNITMAXColumn)
		_CURRENCYIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CURRENCYID", comboBoxDefTable.VALUE18Column, Nothing, Nothing)
		Columns.Add(_CURRENCYIDColumn)
		_ISATTRIBUTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("ISATTRIBUTE", comboBoxDefTable.VALUE19Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_ISATTRIBUTEColumn)
		_COLORGRADIENTColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("COLORGRADIENT", comboBoxDefTable.VALUE20Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_COLORGRADIENTColumn)
		_UNITIDVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UNITIDVALUE", comboBoxDefTable.VALUE21Column, Nothing, Nothing)
		Columns.Add(_UNITIDVALUEColumn)
		_WITHCOLORSCALEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("WITHCOLORSCALE", comboBoxDefTable.VALUE22Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_WITHCOLORSCALEColumn)
		_ONLYONCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Boolean, String)("ONLYONCE", comboBoxDefTable.VALUE23Column, New ObroFen.ValueConverter.StringBooleanConverter(), False)
		Columns.Add(_ONLYONCEColumn)
		' The last five view columns read the COMBOVARFIELD child table.
		_COMBOVARFIELD_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", comboVarFieldTable.VALUEColumn, Nothing, Nothing)
		Columns.Add(_COMBOVARFIELD_VALUEColumn)
		_COMBOVARFIELD_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", comboVarFieldTable.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
		_COMBOVARFIELD_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", comboVarFieldTable.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
		_COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", comboVarFieldTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
		_COMBOVARFIELD_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", comboVarFieldTable.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
	End Sub

	''' <summary>
	''' Each read-only property below returns the field that CreateColumns filled. These are the
	''' column objects that BIBLIMPOST05RowView passes to Get and Set.
	''' </summary>
	Public ReadOnly Property COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXVALUEColumn
		End Get
	End Property

	Public ReadOnly Property COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Get
			Return _COMBODATEColumn
		End Get
	End Property

	Public ReadOnly Property COMBOCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOCOMMENTColumn
		End Get
	End Property

	''' <summary>
	''' COMBOBOXDEF_VALUE is what the row view labels COMBOBOXDEF_DESC.
	''' </summary>
	Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOBOXDEF_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' NULLALLOWED exposes COMBOBOXDEF.VALUE1 under its own name; the row view's DisplayName shows
	''' the numbered slot.
	''' </summary>
	Public ReadOnly Property NULLALLOWEDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _NULLALLOWEDColumn
		End Get
	End Property

	Public ReadOnly Property INSTEADOFNULLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _INSTEADOFNULLColumn
		End Get
	End Property

	Public ReadOnly Property GALBETOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _GALBETOColumn
		End Get
	End Property

	Public ReadOnly Property SQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _SQMODEColumn
		End Get
	End Property

	Public ReadOnly Property LKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _LKEYColumn
		End Get
	End Property

	Public ReadOnly Property VFCNTXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VFCNTXColumn
		End Get
	End Property

	Public ReadOnly Property VFMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VFMODEColumn
		End Get
	End Property

	Public ReadOnly Property WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _WITHDATEColumn
		End Get
	End Property

	Public ReadOnly Property WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _WITHREFERENCEColumn
		End Get
	End Property

	Public ReadOnly Property PROTECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _PROTECTColumn
		End Get
	End Property

	Public ReadOnly Property ATRTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
		Get
			Return _ATRTYPEColumn
		End Get
	End Property

	Public ReadOnly Property UNITIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _UNITIDColumn
		End Get
	End Property

	Public ReadOnly Property UNITDECIMALColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
		Get
			Return _UNITDECIMALColumn
		End Get
	End Property

	Public ReadOnly Property UNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _UNITMINColumn
		End Get
	End Property

	Public ReadOnly Property UNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _UNITMAXColumn
		End Get
	End Property

	Public ReadOnly Property USEUNITMINColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _USEUNITMINColumn
		End Get
	End Property

	Public ReadOnly Property USEUNITMAXColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _USEUNITMAXColumn
		End Get
	End Property

	Public ReadOnly Property CURRENCYIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _CURRENCYIDColumn
		End Get
	End Property

	Public ReadOnly Property ISATTRIBUTEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _ISATTRIBUTEColumn
		End Get
	End Property

	Public ReadOnly Property COLORGRADIENTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _COLORGRADIENTColumn
		End Get
	End Property

	Public ReadOnly Property UNITIDVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _UNITIDVALUEColumn
		End Get
	End Property

	Public ReadOnly Property WITHCOLORSCALEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _WITHCOLORSCALEColumn
		End Get
	End Property

	Public ReadOnly Property ONLYONCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
		Get
			Return _ONLYONCEColumn
		End Get
	End Property

	''' <summary>
	''' COMBOVARFIELD_VALUE maps to the child's VALUE column, which BIBLIMPOST05Row.COMBOVARFIELD
	''' keeps in step with VALUEDB when it writes.
	''' </summary>
	Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOVARFIELD_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOVARFIELD_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOVARFIELD_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _COMBOVARFIELD_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' After the base registration, this view is also registered with the COMBOBOXDEF table through
	''' the shared ModelView.AddLoadedHandler.
	''' </summary>
	Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
		MyBase.AddLoadedHandler(loadable)
		ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOBOXDEF"))
	End Sub

	''' <summary>
	''' Wraps a row of the base table in the typed row view. DirectCast throws InvalidCastException
	''' if the inner row is not a BIBLIMPOST05Row.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		Return New BIBLIMPOST05RowView(Me, DirectCast(innerRow, BIBLIMPOST05Table.BIBLIMPOST05Row))
	End Function

	''' <summary>
	''' Reports the row view type, which matches what NewRow creates.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(BIBLIMPOST05RowView)
		End Get
	End Property

	''' <summary>
	''' Base table with nine columns. When it is built beneath a BIBLIMPO table, it also owns the
	''' COMBOBOXDEF and COMBOVARFIELD child tables and the relations to them.
	''' </summary>
	Public Class BIBLIMPOST05Table

		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' PKEY is the primary key: it is flagged IsPKey in both constructors and filled for each
		''' new row by InitRow. The child tables point back to it through their REFPKEY.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' IDX has 0 as fallback. The COMBOBOXDEF indexer numbers the child rows' IDX, not this
		''' table's.
		''' </summary>
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
		Public ReadOnly COMBOCOMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor used by Clone. It builds and adds the columns but creates no
		''' child tables and no relations.
		''' </summary>
		Protected Sub New()
			MyBase.New("BIBLIMPOST05")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}
			USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			COMBOBOXVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
			COMBODATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("COMBODATE", Date.MinValue)
			COMBOCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOCOMMENT", Nothing)
			' AddColumns adds the column fields themselves, so it must run after all of them are
			' assigned; called earlier, it would add Nothing entries.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Constructor used beneath a BIBLIMPO table. It repeats the column setup, then builds the
		''' child tables and their relations.
		''' </summary>
		Public Sub New(parentTable As BIBLIMPOView.BIBLIMPOTable)
			MyBase.New("BIBLIMPOST05", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}
			USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			COMBOBOXVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
			COMBODATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("COMBODATE", Date.MinValue)
			COMBOCOMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOCOMMENT", Nothing)
			AddColumns()
			' The child tables must exist before CreateRelation, because the calls that follow
			' look up each child's REFPKEY column by table name.
			CreateChildTables()
			' Links this table's PKEY to COMBOBOXDEF.REFPKEY under the relation name COMBOBOXDEF.
			' The row's COMBOBOXDEF_Row and COMBOBOXDEF_Rows use the same pairing by looking up
			' PKEY in an index on REFPKEY.
			CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
			' Same pairing for COMBOVARFIELD. Here the relation name, BIBLIMPOST05_COMBOVARFIELD,
			' differs from the child table name used for lookups.
			CreateRelation("BIBLIMPOST05_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
			InitClass()
		End Sub

		''' <summary>
		''' The clone is seeded from the parameterless constructor, so it starts with the nine
		''' columns only; anything further comes from InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New BIBLIMPOST05Table())
		End Function

		''' <summary>
		''' Adds the nine column fields in declaration order, which makes PKEY the first column.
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
		''' Overridable, so a derived table can build other children. The two locals are not read
		''' again: each child is constructed with Me as its parent table, and the relations in the
		''' constructor then find the children by name.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim comboBoxDefChild As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
			Dim comboVarFieldChild As New COMBOVARFIELDTable(Me)
		End Sub

		''' <summary>
		''' Chooses a view constructor by the runtime type of parentRow. No parent gives a view over
		''' the whole table, and each of the four known row types gives a view anchored to that row
		''' and relation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New BIBLIMPOST05View(Me)
			ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
				Return New BIBLIMPOST05View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
			ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
				Return New BIBLIMPOST05View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
			ElseIf TypeOf parentRow Is BIBLIMPOST05RowView Then
				Return New BIBLIMPOST05View(DirectCast(parentRow, BIBLIMPOST05RowView), parentRelation)
			ElseIf TypeOf parentRow Is BIBLIMPOST05Table.BIBLIMPOST05Row Then
				Return New BIBLIMPOST05View(DirectCast(parentRow, BIBLIMPOST05Table.BIBLIMPOST05Row), parentRelation)
			Else
				' Any other parent row type is left to the base CreateView.
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		''' <summary>
		''' Every new row has its primary key set to its RowIdentifier before it is returned, so
		''' rows from NewRow already carry a PKEY. COMBOBOXDEF_Row and COMBOVARFIELD_Row overwrite
		''' it with a GUID string when they create child rows.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			'ModelWrite: Write init values for variable field 'PKEY'
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates and initializes a row in one call; the child-row accessors below still call
		''' AddRow on the result.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New BIBLIMPOST05Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BIBLIMPOST05Row)
			End Get
		End Property

		''' <summary>
		''' Marks this as a BASE table; COMBOVARFIELDTable reports a different kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.BASE
			End Get
		End Property


		''' <summary>
		''' Typed row. Every property casts _container to BIBLIMPOST05Table to find its column, so a
		''' row of this class must belong to such a table, or each access throws
		''' InvalidCastException.
		''' </summary>
		Public Class BIBLIMPOST05Row

			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As BIBLIMPOST05Table)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Child rows are found by matching their REFPKEY to this value. If PKEY changes after
			''' children exist, the accessors below no longer find those children.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).PKEYColumn, value)
				End Set
			End Property

			Public Property USERDATZUIDBER As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).USERDATZUIDBERColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).USERDATZUIDBERColumn, value)
				End Set
			End Property

			Public Property USERDATAENIDBER As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).USERDATAENIDBERColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).USERDATAENIDBERColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).REFPKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEYMAIN As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).REFPKEYMAINColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).REFPKEYMAINColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).IDXColumn, value)
				End Set
			End Property

			Public Property COMBOBOXVALUE As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).COMBOBOXVALUEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).COMBOBOXVALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' COMBODATE falls back to Date.MinValue, the default given to its column.
			''' </summary>
			Public Property COMBODATE As Date
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).COMBODATEColumn)
				End Get
				Set(value As Date)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).COMBODATEColumn, value)
				End Set
			End Property

			Public Property COMBOCOMMENT As String
				Get
					Return Me.Get(DirectCast(_container, BIBLIMPOST05Table).COMBOCOMMENTColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, BIBLIMPOST05Table).COMBOCOMMENTColumn, value)
				End Set
			End Property

			''' <summary>
			''' Default indexed property, so row(i) returns the i-th COMBOBOXDEF child listed by the
			''' REFPKEY index for this row's PKEY. Without ensureRow, an index past the end yields
			''' Nothing. With ensureRow, any missing rows up to rowIndex are created. rowIndex must
			''' not be negative, because a negative value passes the Count test and then indexes the
			''' list.
			''' </summary>
			Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
				Get
					' The child table is resolved by name, and DirectCast throws if it is not a
					' COMBOBOXDEFTable.
					Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
					' result lists the COMBOBOXDEF rows whose REFPKEY equals this row's PKEY, in
					' the index's order.
					Dim result = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
					If result.Count > rowIndex Then
						Return DirectCast(result(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
					ElseIf ensureRow Then
						Dim row As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
						Do
							row = DirectCast(childTable.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
							' Format N gives 32 hex digits with no hyphens and replaces the
							' RowIdentifier that InitRow set.
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							' IDX is read before AddRow, so it equals the position the row will
							' take if the existing children are numbered from 0 without gaps.
							row.IDX = result.Count
							childTable.AddRow(row)
						Loop While result.Count <= rowIndex
						' Returns the last row created, which is the one at rowIndex.
						Return row
					Else
						' Index out of range and ensureRow False: nothing is created.
						Return Nothing
					End If
				End Get
			End Property

			''' <summary>
			''' Returns all COMBOBOXDEF children of this row as typed rows. Unlike the indexer, it
			''' never creates rows.
			''' </summary>
			Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
				Get
					Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
				End Get
			End Property

			''' <summary>
			''' Get-or-create: returns the first COMBOVARFIELD child for this row's PKEY and adds
			''' one when none exists, so even a plain read can add a row to the child table. Once
			''' that row has been added, repeated reads return it again.
			''' </summary>
			Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
				Get
					Dim childTable As COMBOVARFIELDTable = DirectCast(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
					Dim result = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
					' Count 0 means this row has no COMBOVARFIELD child yet.
					If result.Count = 0 Then
						Dim row = DirectCast(childTable.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
						' The new child gets a GUID PKEY and this row's PKEY as REFPKEY. IDX is
						' not set and keeps whatever NewRow gave it.
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
						Return row
					Else
						' When several children match, only the first in the index is used.
						Return DirectCast(result(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
					End If
				End Get
			End Property

			''' <summary>
			''' Works on the single COMBOVARFIELD child: the getter returns its VALUEDB, and the
			''' setter writes VALUEDB and VALUE together. Both go through COMBOVARFIELD_Row, so
			''' either one creates the child row if it is missing.
			''' </summary>
			Public Property COMBOVARFIELD As String
				Set(value As String)
					Dim compRow = COMBOVARFIELD_Row
					' Writes only when the stored VALUEDB differs from the new value, as judged by
					' Compare.String. Example: with VALUEDB at A, setting A leaves both columns
					' alone, while setting B makes VALUEDB and VALUE both B.
					If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(compRow.VALUEDB, value) Then
						' VALUE receives the same text, so COMBOVARFIELD_DESC matches
						' COMBOVARFIELD after a set through this property. A direct write to
						' either column can make them differ.
						compRow.VALUEDB = value
						compRow.VALUE = value
					End If
					compRow = Nothing
				End Set
				Get
					' A getter call on a row without a child also adds one, whose VALUEDB is then
					' whatever the new row holds.
					Return COMBOVARFIELD_Row.VALUEDB
				End Get
			End Property

			''' <summary>
			''' Returns VALUE of the single COMBOVARFIELD child, creating the child first if needed.
			''' </summary>
			Public ReadOnly Property COMBOVARFIELD_DESC As String
				Get
					Return COMBOVARFIELD_Row.VALUE
				End Get
			End Property

		End Class

	End Class

	''' <summary>
	''' Child table linked to BIBLIMPOST05 through REFPKEY. The table row reads and creates only the
	''' first child per PKEY. Its columns are the five the view reads, plus key, reference and IDX.
	''' </summary>
	Public Class COMBOVARFIELDTable

		Inherits ObroFen.Data.Specialized.ModelTable
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor used by Clone; it builds the same eight columns as the
		''' parent-table constructor.
		''' </summary>
		Protected Sub New()
			MyBase.New("COMBOVARFIELD")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Constructed by BIBLIMPOST05Table.CreateChildTables with that table as parent. Unlike the
		''' base table's constructor, it creates no child tables or relations of its own.
		''' </summary>
		Public Sub New(parentTable As BIBLIMPOST05Table)
			MyBase.New("COMBOVARFIELD", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The clone starts from the parameterless constructor, so this constructor does not tie it
		''' to a parent table; anything more comes from InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOVARFIELDTable())
		End Function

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
		''' As in the base table, a new row's PKEY is preset to its RowIdentifier, and
		''' COMBOVARFIELD_Row then replaces it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			'ModelWrite: Write init values for variable field 'PKEY'
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New COMBOVARFIELDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOVARFIELDRow)
			End Get
		End Property

		''' <summary>
		''' Reports a table kind different from the base table's BASE.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.INDIRECT_REP_NODEEDGEDEF_MASKTILEDEF
			End Get
		End Property


		''' <summary>
		''' Typed COMBOVARFIELD row; each property casts _container to COMBOVARFIELDTable to find
		''' its column.
		''' </summary>
		Public Class COMBOVARFIELDRow

			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As COMBOVARFIELDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is left unset when COMBOVARFIELD_Row creates a child, unlike COMBOBOXDEF
			''' children, whose IDX is numbered.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' BIBLIMPOST05Row.COMBOVARFIELD writes both VALUE and VALUEDB. The row view labels
			''' VALUE as COMBOVARFIELD_DESC and VALUEDB as COMBOVARFIELD.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class BIBLIMPOST05RowView

		Inherits ObroFen.Data.ModelRowView
		''' <summary>
		''' Typed row view. Each property reads and writes through the view's column objects, so the
		''' conversions attached in CreateColumns apply here. The DisplayName attributes give the
		''' names shown by binding that honours DisplayNameAttribute; for child columns these name
		''' the source slot rather than the property.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXVALUE")>
		Public Property COMBOBOXVALUE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXVALUEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXVALUEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBODATE")>
		Public Property COMBODATE As Date
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBODATEColumn)
			End Get
			Set(value As Date)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBODATEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOCOMMENT")>
		Public Property COMBOCOMMENT As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOCOMMENTColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOCOMMENTColumn, value)
			End Set
		End Property

		''' <summary>
		''' Labelled COMBOBOXDEF_DESC while reading COMBOBOXDEF.VALUE, the same naming the table row
		''' uses for COMBOVARFIELD_DESC over VALUE.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
		Public Property COMBOBOXDEF_VALUE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")>
		Public Property COMBOBOXDEF_VALUEFIC As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEFICColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")>
		Public Property COMBOBOXDEF_VALUEQMODE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEQMODEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
		Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' VALUEDB is labelled plainly COMBOBOXDEF, mirroring how BIBLIMPOST05Row.COMBOVARFIELD
		''' returns VALUEDB.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXDEF")>
		Public Property COMBOBOXDEF_VALUEDB As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOBOXDEF_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' From here to ONLYONCE, each DisplayName is the numbered COMBOBOXDEF slot the property
		''' reads, VALUE1 to VALUE23 in order.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")>
		Public Property NULLALLOWED As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).NULLALLOWEDColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).NULLALLOWEDColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")>
		Public Property INSTEADOFNULL As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).INSTEADOFNULLColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).INSTEADOFNULLColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")>
		Public Property GALBETO As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).GALBETOColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).GALBETOColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")>
		Public Property SQMODE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).SQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).SQMODEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")>
		Public Property LKEY As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).LKEYColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).LKEYColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")>
		Public Property VFCNTX As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).VFCNTXColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).VFCNTXColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")>
		Public Property VFMODE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).VFMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).VFMODEColumn, value)
			End Set
		End Property

		''' <summary>
		''' Boolean over the string VALUE8 slot. Set goes back through the StringBooleanConverter,
		''' and the column has False as its fallback.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")>
		Public Property WITHDATE As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).WITHDATEColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).WITHDATEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")>
		Public Property WITHREFERENCE As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).WITHREFERENCEColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).WITHREFERENCEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")>
		Public Property PROTECT As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).PROTECTColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).PROTECTColumn, value)
			End Set
		End Property

		''' <summary>
		''' Integer over VALUE11 through StringInt32Converter, with 0 as the column's fallback.
		''' </summary>
		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")>
		Public Property ATRTYPE As Integer
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).ATRTYPEColumn)
			End Get
			Set(value As Integer)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).ATRTYPEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")>
		Public Property UNITID As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).UNITIDColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).UNITIDColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")>
		Public Property UNITDECIMAL As Integer
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).UNITDECIMALColumn)
			End Get
			Set(value As Integer)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).UNITDECIMALColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")>
		Public Property UNITMIN As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).UNITMINColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).UNITMINColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")>
		Public Property UNITMAX As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).UNITMAXColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).UNITMAXColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")>
		Public Property USEUNITMIN As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).USEUNITMINColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).USEUNITMINColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")>
		Public Property USEUNITMAX As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).USEUNITMAXColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).USEUNITMAXColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")>
		Public Property CURRENCYID As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).CURRENCYIDColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).CURRENCYIDColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")>
		Public Property ISATTRIBUTE As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).ISATTRIBUTEColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).ISATTRIBUTEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")>
		Public Property COLORGRADIENT As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COLORGRADIENTColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COLORGRADIENTColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")>
		Public Property UNITIDVALUE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).UNITIDVALUEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).UNITIDVALUEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")>
		Public Property WITHCOLORSCALE As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).WITHCOLORSCALEColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).WITHCOLORSCALEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")>
		Public Property ONLYONCE As Boolean
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).ONLYONCEColumn)
			End Get
			Set(value As Boolean)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).ONLYONCEColumn, value)
			End Set
		End Property

		''' <summary>
		''' Labelled COMBOVARFIELD_DESC, the same name the table row uses for its getter over VALUE.
		''' </summary>
		<ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
		Public Property COMBOVARFIELD_VALUE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
		Public Property COMBOVARFIELD_VALUEFIC As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEFICColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
		Public Property COMBOVARFIELD_VALUEQMODE As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEQMODEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
		Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Labelled COMBOVARFIELD. Setting it writes VALUEDB through the view column alone; nothing
		''' here copies the value into VALUE, unlike BIBLIMPOST05Row.COMBOVARFIELD.
		''' </summary>
		<ComponentModel.DisplayName("COMBOVARFIELD")>
		Public Property COMBOVARFIELD_VALUEDB As String
			Get
				Return Me.Get(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(DirectCast(_container, BIBLIMPOST05View).COMBOVARFIELD_VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class

End Namespace
