' Builds a flattened, typed view for rows of the XDOCST04 sub-table, whose columns come from three
' tables: the XDOCST04 rows themselves, their COMBOBOXDEF child rows and their COMBOVARFIELD child
' rows. XDOCST04Table is created under an XDOC parent table. It creates both child tables and
' relates its PKEY to each child's REFPKEY. XDOCST04View.CreateColumns then maps columns from all
' three tables, looked up by name, into one column list, giving the generic VALUE1 to VALUE23
' slots of COMBOBOXDEF named, typed columns. XDOCST04Row finds its children through an index on
' the child REFPKEY column and adds child rows on demand. XDOCST04RowView reads and writes through
' the view's columns.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.XDOC
  Public Class XDOCST04View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Columns backed by XDOCST04's own columns. Like every column field here, they stay Nothing
    ''' until CreateColumns assigns them.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
    Protected _COMBOCOMMENTColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Mirrors COMBOBOXDEF's named value columns. The COMBOBOXDEF_ prefix keeps them apart from the
    ''' COMBOVARFIELD_ columns, because both child tables have columns called VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Named columns over COMBOBOXDEF's generic VALUE1 to VALUE23 string slots. The first type
    ''' argument is what the view exposes and the second is the String type of the slot. Where the
    ''' two differ, CreateColumns passes a converter.
    ''' </summary>
    Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
    Protected _GALBETOColumn As ModelColumn(Of String, String)
    Protected _SQMODEColumn As ModelColumn(Of String, String)
    Protected _LKEYColumn As ModelColumn(Of String, String)
    Protected _VFCNTXColumn As ModelColumn(Of String, String)
    Protected _VFMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These Boolean columns, like ATRTYPE and UNITDECIMAL as Integer, are stored as text in
    ''' COMBOBOXDEF and converted on each read and write.
    ''' </summary>
    Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
    Protected _ATRTYPEColumn As ModelColumn(Of Integer, String)
    Protected _UNITIDColumn As ModelColumn(Of String, String)
    Protected _UNITDECIMALColumn As ModelColumn(Of Integer, String)
    Protected _UNITMINColumn As ModelColumn(Of String, String)
    Protected _UNITMAXColumn As ModelColumn(Of String, String)
    Protected _USEUNITMINColumn As ModelColumn(Of Boolean, String)
    Protected _USEUNITMAXColumn As ModelColumn(Of Boolean, String)
    Protected _CURRENCYIDColumn As ModelColumn(Of String, String)
    Protected _ISATTRIBUTEColumn As ModelColumn(Of Boolean, String)
    Protected _COLORGRADIENTColumn As ModelColumn(Of Boolean, String)
    Protected _UNITIDVALUEColumn As ModelColumn(Of String, String)
    Protected _WITHCOLORSCALEColumn As ModelColumn(Of Boolean, String)
    Protected _ONLYONCEColumn As ModelColumn(Of Boolean, String)

    ''' <summary>
    ''' Columns backed by the single COMBOVARFIELD child table, added last by CreateColumns.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses this constructor when
    ''' it gets no parent row. All constructors pass the same view name "XDOC_XDOCST04".
    ''' </summary>
    Public Sub New(ByVal mt As XDOCST04Table)
      MyBase.New("XDOC_XDOCST04", mt)
    End Sub

    ''' <summary>
    ''' Scopes the view to one XDOC row view through the given relation. The four parent-row
    ''' overloads match the four TypeOf branches in XDOCST04Table.CreateView one to one.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("XDOC_XDOCST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("XDOC_XDOCST04", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepting this view's own row types lets CreateView build an XDOCST04View from an XDOCST04
    ''' row, such as one reached through a relation on that row.
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("XDOC_XDOCST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As XDOCST04View.XDOCST04Table.XDOCST04Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("XDOC_XDOCST04", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills Columns from the three tables that _tables holds under the keys "XDOCST04",
    ''' "COMBOBOXDEF" and "COMBOVARFIELD". Each CType throws InvalidCastException if an entry has
    ''' another table type. The order of the Columns.Add calls sets the column order the view
    ''' exposes, so reordering them changes column positions.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim st04 As XDOCST04View.XDOCST04Table = CType(_tables.Value("XDOCST04"), XDOCST04View.XDOCST04Table)
      Dim cbd As COMBOBOXDEFView.COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
      Dim cvf As XDOCST04View.COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), XDOCST04View.COMBOVARFIELDTable)

      ' The first three columns come from the XDOCST04 row itself. COMBODATE keeps Date on both
      ' sides, so it needs no converter.
      _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", st04.COMBOBOXVALUEColumn)
      Columns.Add(_COMBOBOXVALUEColumn)
      _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", st04.COMBODATEColumn)
      Columns.Add(_COMBODATEColumn)
      _COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMBOCOMMENT", st04.COMBOCOMMENTColumn)
      Columns.Add(_COMBOCOMMENTColumn)

      ' COMBOBOXDEF's fixed value columns are copied one to one as strings, only renamed with the
      ' prefix.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", cbd.VALUEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", cbd.VALUEFICColumn)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", cbd.VALUEQMODEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", cbd.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", cbd.VALUEDBColumn)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

      ' From here on, the view turns the positional slots VALUE1 to VALUE23 into named columns.
      ' The slot stays the storage column: NULLALLOWED reads and writes VALUE1, INSTEADOFNULL
      ' reads and writes VALUE2, and so on up to ONLYONCE on VALUE23. Moving a name to another
      ' slot changes which stored text it shows.
      _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", cbd.VALUE1Column)
      Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", cbd.VALUE2Column)
      Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", cbd.VALUE3Column)
      Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", cbd.VALUE4Column)
      Columns.Add(_SQMODEColumn)
      _LKEYColumn = New ModelColumn(Of String, String)("LKEY", cbd.VALUE5Column)
      Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", cbd.VALUE6Column)
      Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", cbd.VALUE7Column)
      Columns.Add(_VFMODEColumn)
      ' WITHDATE is exposed as Boolean over the VALUE8 string. StringBooleanConverter decides
      ' which texts read as True or False, and each Boolean column gets its own converter
      ' instance.
      _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", cbd.VALUE8Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", cbd.VALUE9Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", cbd.VALUE10Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_PROTECTColumn)
      ' ATRTYPE reads VALUE11 as Int32 through StringInt32Converter; what a non-numeric or empty
      ' slot becomes is up to that converter.
      _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", cbd.VALUE11Column, New ObroFen.ValueConverter.StringInt32Converter())
      Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", cbd.VALUE12Column)
      Columns.Add(_UNITIDColumn)
      ' UNITDECIMAL is the second Int32 conversion, over VALUE13. UNITMIN and UNITMAX right after
      ' it stay plain strings even though USEUNITMIN and USEUNITMAX are Boolean.
      _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", cbd.VALUE13Column, New ObroFen.ValueConverter.StringInt32Converter())
      Columns.Add(_UNITDECIMALColumn)
      _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", cbd.VALUE14Column)
      Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", cbd.VALUE15Column)
      Columns.Add(_UNITMAXColumn)
      _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", cbd.VALUE16Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", cbd.VALUE17Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_USEUNITMAXColumn)
      ' CURRENCYID and UNITIDVALUE are passed through as text without a converter, like UNITID.
      _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", cbd.VALUE18Column)
      Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", cbd.VALUE19Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", cbd.VALUE20Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_COLORGRADIENTColumn)
      _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", cbd.VALUE21Column)
      Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", cbd.VALUE22Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_WITHCOLORSCALEColumn)
      _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", cbd.VALUE23Column, New ObroFen.ValueConverter.StringBooleanConverter())
      Columns.Add(_ONLYONCEColumn)

      ' The COMBOVARFIELD columns use the same five column names as the COMBOBOXDEF block. Only
      ' the COMBOVARFIELD_ prefix keeps their view names unique.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", cvf.VALUEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", cvf.VALUEFICColumn)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", cvf.VALUEQMODEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", cvf.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", cvf.VALUEDBColumn)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These read-only properties hand out the column objects created in CreateColumns.
    ''' XDOCST04RowView reads and writes its values through them, so they return Nothing if read
    ''' before CreateColumns runs.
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
    ''' The COMBOBOXDEF_ properties return the prefixed copies of COMBOBOXDEF's own value columns,
    ''' not the numbered slots.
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
    ''' From NULLALLOWEDColumn on, each property returns the named column over one COMBOBOXDEF slot,
    ''' in slot order VALUE1 to VALUE23.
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
    ''' A Boolean column: values taken through it are already converted from the VALUE8 text.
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
    ''' An Integer column over VALUE11; ATRTYPE values pass through StringInt32Converter in both
    ''' directions.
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

    Public ReadOnly Property UNITMINColumn As ModelColumn(Of String, String)
      Get
        Return _UNITMINColumn
      End Get
    End Property

    Public ReadOnly Property UNITMAXColumn As ModelColumn(Of String, String)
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
    ''' The COMBOVARFIELD_ properties return columns over the COMBOVARFIELD child table rather than
    ''' COMBOBOXDEF.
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
    ''' Besides the base registration for the given loadable, also hooks this view to the
    ''' COMBOBOXDEF table's loaded notification, since that table supplies most of the view's
    ''' columns. Only COMBOBOXDEF is registered here, and it is looked up by name through Tables
    ''' rather than _tables.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("COMBOBOXDEF"), ObroFen.Interfaces.ILoadable))
    End Sub

    ''' <summary>
    ''' Wraps each inner row in an XDOCST04RowView that keeps this view as its container, which the
    ''' row view's casts to XDOCST04View depend on. The inner row must be an XDOCST04Row, or the
    ''' CType throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New XDOCST04View.XDOCST04RowView(Me, CType(innerRow, XDOCST04Table.XDOCST04Row))
    End Function

    ''' <summary>
    ''' Reports the row view type, matching what NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(XDOCST04RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for XDOCST04 rows with nine columns keyed by PKEY. It owns the COMBOBOXDEF and
    ''' COMBOVARFIELD child tables and the relations to them.
    ''' </summary>
    Public Class XDOCST04Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' IsPKey marks PKEY as the primary key. InitRow fills it from the row identifier, and child
      ''' rows store this value in their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
      ''' <summary>
      ''' IDX is an Int32 column, unlike the string columns around it.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly COMBOBOXVALUEColumn As New ModelColumn(Of String)("COMBOBOXVALUE")
      Public ReadOnly COMBODATEColumn As New ModelColumn(Of Date)("COMBODATE")
      Public ReadOnly COMBOCOMMENTColumn As New ModelColumn(Of String)("COMBOCOMMENT")

      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds columns but creates no child tables or
      ''' relations, unlike the parent-table constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("XDOCST04")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters here. Columns come first because CreateRelation looks up "PKEY" in Columns.
      ''' The child tables must exist before the relations, because Column("COMBOBOXDEF", "REFPKEY")
      ''' and Column("COMBOVARFIELD", "REFPKEY") resolve columns inside them. InitClass runs last,
      ''' once the structure is complete.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        MyBase.New("XDOCST04", parentTable)
        AddColumns()
        CreateChildTables()
        ' Both relations link this table's PKEY to the child's REFPKEY, the same key the row
        ' accessors look children up by. The relations are named "COMBOBOXDEF" and
        ' "XDOCST04_COMBOVARFIELD".
        CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
        CreateRelation("XDOCST04_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone starts from the parameterless constructor, so the copy's structure comes from
      ''' InitClone and not from CreateChildTables.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New XDOCST04Table())
      End Function

      ''' <summary>
      ''' Adds the nine columns in a fixed order. Both constructors call it before anything looks up
      ''' a column by name.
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
      ''' Creates the two child tables, passing this table as their parent. The relations and
      ''' GetSafeChildTableProperties find them by name afterwards. Because the method is
      ''' overridable, a subclass can supply other child tables, but the relation code still expects
      ''' columns under the names "COMBOBOXDEF" and "COMBOVARFIELD".
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim cbd As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim cvf As New XDOCST04View.COMBOVARFIELDTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the XDOCST04View constructor that matches the runtime type of the parent row.
      ''' Without a parent row it returns a view over the whole table. XDOC row views, XDOC rows,
      ''' this table's row views and its rows each get their own overload, and any other type is
      ''' left to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New XDOCST04View(Me)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCRowView Then
          Return New XDOCST04View(CType(parentRow, PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCRowView), parentRelation)
        ElseIf TypeOf parentRow Is PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCTable.XDOCRow Then
          Return New XDOCST04View(CType(parentRow, PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf TypeOf parentRow Is XDOCST04RowView Then
          Return New XDOCST04View(CType(parentRow, XDOCST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is XDOCST04Table.XDOCST04Row Then
          Return New XDOCST04View(CType(parentRow, XDOCST04Table.XDOCST04Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Gives each new row its RowIdentifier as primary key before it is added, so child rows can
      ''' point their REFPKEY at it right away.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a new, initialised XDOCST04Row that is not yet in the table; callers add it with
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New XDOCST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(XDOCST04Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks the table as a SubTable. COMBOVARFIELDTable reports SubSubTable, one level below it.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.SubTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for XDOCST04. Each property casts _container to XDOCST04Table to reach its
      ''' column, so the row only works inside that table type. It also gives access to the row's
      ''' COMBOBOXDEF and COMBOVARFIELD children.
      ''' </summary>
      Public Class XDOCST04Row
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As XDOCST04View.XDOCST04Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The key that child rows store in REFPKEY. Changing it on a row that already has children
        ''' leaves them pointing at the old value, and the index lookups below stop finding them.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is typed Int32 to match the Integer IDXColumn.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(_container, XDOCST04Table).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(_container, XDOCST04Table).IDXColumn, value)
          End Set
        End Property
        Public Property COMBOBOXVALUE() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).COMBOBOXVALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).COMBOBOXVALUEColumn, value)
          End Set
        End Property
        Public Property COMBODATE() As Date
          Get
            Return Me.Get(CType(_container, XDOCST04Table).COMBODATEColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(CType(_container, XDOCST04Table).COMBODATEColumn, value)
          End Set
        End Property
        Public Property COMBOCOMMENT() As String
          Get
            Return Me.Get(CType(_container, XDOCST04Table).COMBOCOMMENTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, XDOCST04Table).COMBOCOMMENTColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Default property: returns the COMBOBOXDEF child at position rowIndex among the rows
        ''' whose REFPKEY equals this PKEY. If there are too few, it returns Nothing unless
        ''' ensureRow is True. In that case it appends rows until the position exists and returns
        ''' the last one added. Example: with one existing child and rowIndex 2, it adds rows with
        ''' IDX 1 and 2 and returns the second. The loop only ends if rows grows as AddRow adds each
        ''' row.
        ''' </summary>
        Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Get
            Dim r As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
            ' Gets the child table by name; the CType requires it to be a COMBOBOXDEFTable.
            Dim tab = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection

            ' The index on REFPKEY gives this row's children, in the order the index holds them.
            ' rowIndex is a position in that collection, not an IDX value.
            rows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
            If rows.Count > rowIndex Then
              r = CType(rows.Item(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            ElseIf ensureRow Then
              Do
                ' Each appended row gets a fresh GUID key in "N" format (32 hex digits, no
                ' hyphens) and is linked through REFPKEY. Its IDX is the child count before it is
                ' added, so IDX matches position when the existing rows run 0, 1, 2 and so on.
                r = CType(tab.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                r.PKEY = Guid.NewGuid.ToString("N")
                r.REFPKEY = PKEY
                r.IDX = rows.Count
                tab.AddRow(r)
              Loop While rows.Count <= rowIndex
            Else
              r = Nothing
            End If
            Return r
          End Get
        End Property

        ''' <summary>
        ''' All COMBOBOXDEF children of this row as a typed sequence. Unlike the indexed property,
        ''' it never creates rows, so a row without children yields an empty sequence.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_Rows() As System.Collections.Generic.IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          Get
            Dim tab = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            Return tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first COMBOVARFIELD child, and creates, links and adds one if none exists.
        ''' Reading it can therefore add a row to the child table. Children after the first are
        ''' ignored, and the created row's IDX is left unset.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_Row() As XDOCST04View.COMBOVARFIELDTable.COMBOVARFIELDRow
          Get
            Dim tab = CType(GetSafeChildTableProperties("COMBOVARFIELD"), XDOCST04View.COMBOVARFIELDTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
            Dim result As XDOCST04View.COMBOVARFIELDTable.COMBOVARFIELDRow
            If rows.Count <> 0 Then
              result = CType(rows.Item(0), XDOCST04View.COMBOVARFIELDTable.COMBOVARFIELDRow)
            Else
              result = CType(tab.NewRow, XDOCST04View.COMBOVARFIELDTable.COMBOVARFIELDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tab.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes the VALUEDB text of the single COMBOVARFIELD child, which
        ''' COMBOVARFIELD_Row creates if needed. The setter writes only when
        ''' CommonFunctions.Compare.String reports a difference, and then sets both VALUEDB and
        ''' VALUE to the new text. Example: VALUEDB "A" set to "B" gives VALUEDB "B" and VALUE "B";
        ''' setting "B" again writes nothing.
        ''' </summary>
        Public Property COMBOVARFIELD As String
          Get
            Return COMBOVARFIELD_Row.VALUEDB
          End Get
          Set(value As String)
            Dim r = COMBOVARFIELD_Row()
            If Not ObroFen.Common.CommonFunctions.Compare.String(r.VALUEDB, value) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
            r = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE column. After a change through COMBOVARFIELD it equals the
        ''' stored text, until something writes VALUE separately. Like the getter above, it creates
        ''' the child row if none exists.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_DESC As String
          Get
            Return COMBOVARFIELD_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table holding the COMBOVARFIELD rows of an XDOCST04 row. REFPKEY holds the owning
    ''' row's PKEY, and XDOCST04Row keeps one such row per owner through COMBOVARFIELD_Row. It has
    ''' no child tables of its own.
    ''' </summary>
    Public Class COMBOVARFIELDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key, filled by InitRow; REFPKEY is the column indexed for the lookup
      ''' from the owning row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Used by Clone; it builds the same columns as the parent constructor but has no parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOVARFIELD")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Takes the owning XDOCST04Table as parent. Unlike XDOCST04Table, it creates no relations,
      ''' because nothing is nested below it.
      ''' </summary>
      Public Sub New(ByVal parentTable As XDOCST04View.XDOCST04Table)
        MyBase.New("COMBOVARFIELD", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone copies the table through InitClone into a parent-less instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOVARFIELDTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in fixed order. XDOCST04View.CreateColumns maps five of them, VALUE
      ''' to VALUEDB, into the view.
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
      ''' Sets the new row's primary key to its RowIdentifier. XDOCST04Row then overwrites it with a
      ''' GUID when it creates the row itself.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a new COMBOVARFIELDRow that is not yet in the table; XDOCST04Row.COMBOVARFIELD_Row
      ''' adds it with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New COMBOVARFIELDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(COMBOVARFIELDRow)
        End Get
      End Property

      ''' <summary>
      ''' SubSubTable marks this table as nested below the XDOCST04 sub-table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.SubSubTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for COMBOVARFIELD. Each property casts _container to COMBOVARFIELDTable to find
      ''' its column.
      ''' </summary>
      Public Class COMBOVARFIELDRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As XDOCST04View.COMBOVARFIELDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Links the row to its owner; COMBOVARFIELD_Row finds it by matching this value against
        ''' the owner's PKEY.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(_container, COMBOVARFIELDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' XDOCST04Row.COMBOVARFIELD writes VALUE together with VALUEDB, and COMBOVARFIELD_DESC
        ''' reads it back.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The text that XDOCST04Row.COMBOVARFIELD reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class XDOCST04RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each row view property casts _container to XDOCST04View to reach its column, so the row
      ''' view must come from XDOCST04View.NewRow. DisplayNameAttribute sets the name that
      ''' component-model consumers such as grids show, which can differ from the property name.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXVALUE")>
      Public Property COMBOBOXVALUE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXVALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXVALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBODATE")>
      Public Property COMBODATE As Date
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBODATEColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(CType(_container, XDOCST04View).COMBODATEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayNameAttribute("COMBOCOMMENT")>
      Public Property COMBOCOMMENT As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOCOMMENTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOCOMMENTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name here is COMBOBOXDEF_DESC, not the property name. The VALUEDB property
      ''' below is shown simply as COMBOBOXDEF.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as COMBOBOXDEF, while the column behind it is COMBOBOXDEF's VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From NULLALLOWED on, the display names give the storage slot (COMBOBOXDEF_VALUE1 and up),
      ''' while the property names give the meaning the view assigns to that slot.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE1")>
      Public Property NULLALLOWED As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).NULLALLOWEDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).NULLALLOWEDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE2")>
      Public Property INSTEADOFNULL As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).INSTEADOFNULLColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).INSTEADOFNULLColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE3")>
      Public Property GALBETO As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).GALBETOColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).GALBETOColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE4")>
      Public Property SQMODE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).SQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).SQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE5")>
      Public Property LKEY As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).LKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).LKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE6")>
      Public Property VFCNTX As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).VFCNTXColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).VFCNTXColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE7")>
      Public Property VFMODE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).VFMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).VFMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The Boolean is converted from and to the VALUE8 text by the column's
      ''' StringBooleanConverter.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE8")>
      Public Property WITHDATE As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).WITHDATEColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).WITHDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE9")>
      Public Property WITHREFERENCE As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).WITHREFERENCEColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).WITHREFERENCEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE10")>
      Public Property PROTECT As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).PROTECTColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).PROTECTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer over VALUE11; what the converter does with text that is not a number decides what
      ''' this getter returns.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE11")>
      Public Property ATRTYPE As Integer
        Get
          Return Me.Get(CType(_container, XDOCST04View).ATRTYPEColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(_container, XDOCST04View).ATRTYPEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE12")>
      Public Property UNITID As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).UNITIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).UNITIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer over VALUE13, converted like ATRTYPE.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE13")>
      Public Property UNITDECIMAL As Integer
        Get
          Return Me.Get(CType(_container, XDOCST04View).UNITDECIMALColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(_container, XDOCST04View).UNITDECIMALColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE14")>
      Public Property UNITMIN As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).UNITMINColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).UNITMINColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE15")>
      Public Property UNITMAX As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).UNITMAXColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).UNITMAXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' USEUNITMIN and USEUNITMAX are Boolean slots (VALUE16 and VALUE17) next to the text slots
      ''' UNITMIN and UNITMAX.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE16")>
      Public Property USEUNITMIN As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).USEUNITMINColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).USEUNITMINColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE17")>
      Public Property USEUNITMAX As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).USEUNITMAXColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).USEUNITMAXColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE18")>
      Public Property CURRENCYID As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).CURRENCYIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).CURRENCYIDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE19")>
      Public Property ISATTRIBUTE As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).ISATTRIBUTEColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).ISATTRIBUTEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE20")>
      Public Property COLORGRADIENT As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).COLORGRADIENTColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).COLORGRADIENTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE21")>
      Public Property UNITIDVALUE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).UNITIDVALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).UNITIDVALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE22")>
      Public Property WITHCOLORSCALE As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).WITHCOLORSCALEColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).WITHCOLORSCALEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ONLYONCE maps the last slot, VALUE23.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOBOXDEF_VALUE23")>
      Public Property ONLYONCE As Boolean
        Get
          Return Me.Get(CType(_container, XDOCST04View).ONLYONCEColumn)
        End Get
        Set(ByVal value As Boolean)
          Me.Set(CType(_container, XDOCST04View).ONLYONCEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As with COMBOBOXDEF, the VALUE column is shown as COMBOVARFIELD_DESC and VALUEDB as
      ''' COMBOVARFIELD. Writes here go through the view column and do not use the
      ''' compare-then-write logic of XDOCST04Row.COMBOVARFIELD.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The view-level counterpart of XDOCST04Row.COMBOVARFIELD. This setter changes only VALUEDB
      ''' and leaves VALUE as it was.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          Return Me.Get(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, XDOCST04View).COMBOVARFIELD_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
