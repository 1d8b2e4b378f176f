' Defines a view and its backing tables for STPJST03 records, together with two child tables keyed
' by REFPKEY: COMBOBOXDEF, whose class is nested in COMBOBOXDEFView, and COMBOVARFIELD, declared
' here. The STPJST03Table constructor adds its own columns, builds the child tables and links each
' child's REFPKEY to the parent's PKEY. The table row reaches its child rows through a REFPKEY
' index and can create missing ones. CreateColumns in STPJST03View flattens the columns of all
' three tables into one column list. STPJST03RowView then exposes each view column as a typed,
' display-named property.
Imports System.ComponentModel
Imports ObroFen

Namespace BaseTypes.PI.STPJ
  Partial Public Class STPJST03View
      Inherits Data.Specialized.ModelView


#Region "Einbindung der Attribut-Elemente in die View"

#Region "Declare Columns"

    ''' <summary>
    ''' The view's column fields stay Nothing until CreateColumns assigns them, so neither the
    ''' public column properties nor the row view accessors can be used before that call. These
    ''' first two read the STPJST03Table columns of the same name.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Both type arguments are DateTime, so no converter is passed. The source table column starts
    ''' at DateTime.MinValue.
    ''' </summary>
    Protected _COMBODATEColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)

    'Columns von COMBOBOXDEF
    Protected _COMBOBOXDEF_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These fields, with the VALUE field above them, read the columns of COMBOBOXDEF that share
    ''' their suffix. The same five suffixes appear again for COMBOVARFIELD further down.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' From NULLALLOWED to ONLYONCE, each field reads one of COMBOBOXDEF's numbered columns, VALUE1
    ''' through VALUE23, in declaration order. The second type argument is String throughout,
    ''' because every source column holds text.
    ''' </summary>
    Protected _NULLALLOWEDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _GALBETOColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _SQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _LKEYColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _VFCNTXColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _VFMODEColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Boolean fields such as this one read a text column, so CreateColumns gives each of them a
    ''' StringBooleanConverter.
    ''' </summary>
    Protected _WITHDATEColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As Data.Generic.ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As Data.Generic.ModelColumn(Of Boolean, String)
    ''' <summary>
    ''' ATRTYPE and UNITDECIMAL are the only Integer fields. They get a StringInt32Converter in
    ''' CreateColumns.
    ''' </summary>
    Protected _ATRTYPEColumn As Data.Generic.ModelColumn(Of Integer, String)
    Protected _UNITIDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _UNITDECIMALColumn As Data.Generic.ModelColumn(Of Integer, String)
    ''' <summary>
    ''' UNITMIN and UNITMAX stay String at the view level. Any numeric reading of them happens
    ''' outside this view.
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

    'Columns von COMBOVARFIELD
    Protected _COMBOVARFIELD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' This group reads the COMBOVARFIELD child table. STPJST03Row also reaches that table
    ''' directly, through COMBOVARFIELD_Row.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
#End Region

#End Region


#Region "Constructors"

    ''' <summary>
    ''' Builds the view over a table alone, with no parent row. STPJST03Table.CreateView uses this
    ''' constructor when parentRow is Nothing. Every constructor passes the same view name to the
    ''' base class.
    ''' </summary>
    Public Sub New(ByVal mt As STPJST03Table)
      MyBase.New("STPJ_STPJST03", mt)
    End Sub

    ''' <summary>
    ''' The other four constructors differ only in the type of parent row they accept. CreateView
    ''' picks one of them by testing the runtime type of the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("STPJ_STPJST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As Data.ModelRelation)
      MyBase.New("STPJ_STPJST03", parentRow, relation)
    End Sub


    ''' <summary>
    ''' A parent may also be an STPJST03 row, whether in view or table form. The relation argument
    ''' then describes how the two STPJST03 rows are linked.
    ''' </summary>
    Public Sub New(ByVal parentRow As STPJST03View.STPJST03RowView, ByVal relation As Data.ModelRelation)
      MyBase.New("STPJ_STPJST03", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STPJST03View.STPJST03Table.STPJST03Row, ByVal relation As Data.ModelRelation)
      MyBase.New("STPJ_STPJST03", parentRow, relation)
    End Sub

#End Region


#Region "Overridable Function CreateColumns()"

    ''' <summary>
    ''' Builds the flat column set from three tables registered under the names "STPJST03",
    ''' "COMBOBOXDEF" and "COMBOVARFIELD". DirectCast throws InvalidCastException if an entry is of
    ''' another type. The order of the Columns.Add calls fixes the view's column order, so new
    ''' columns should be appended to keep existing positions.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
#Region "Variables"

      'Attribut-Tabelle Variable
      Dim ct As STPJST03Table = DirectCast(_tables.Value("STPJST03"), STPJST03Table)
      ' COMBOBOXDEFTable is nested in COMBOBOXDEFView, while COMBOVARFIELDTable is nested in this
      ' class. That is why the two type names are qualified differently.
      Dim cbox As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
      Dim cbvf As COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)

#End Region

#Region "ColumnDeclaration"

      'Attribut-Elemente in die Columns der View laden
      _COMBOBOXVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXVALUE", ct.COMBOBOXVALUEColumn, Nothing, Nothing)
      ' Each view column takes a name, a source table column, a converter and a fourth argument of
      ' the view type. For same-typed string columns the last two are Nothing.
      Columns.Add(_COMBOBOXVALUEColumn)

      ' The source is ct.COMBODATEColumn, declared in STPJST03Table with DateTime.MinValue as its
      ' initial value.
      _COMBODATEColumn = New Data.Generic.ModelColumn(Of DateTime, DateTime)("COMBODATE", ct.COMBODATEColumn, Nothing, Nothing)
      Columns.Add(_COMBODATEColumn)


      ' The view column name prefixes the child table name, so COMBOBOXDEF's VALUE and
      ' COMBOVARFIELD's VALUE can both exist without clashing.
      _COMBOBOXDEF_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", cbox.VALUEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", cbox.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", cbox.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", cbox.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", cbox.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

      ' The numbered source columns map one to one, in order: VALUE1 to NULLALLOWED, VALUE2 to
      ' INSTEADOFNULL, and so on up to VALUE23 to ONLYONCE. Inserting a column in the middle would
      ' shift every later name onto the wrong source.
      _NULLALLOWEDColumn = New Data.Generic.ModelColumn(Of String, String)("NULLALLOWED", cbox.VALUE1Column, Nothing, Nothing)
      Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New Data.Generic.ModelColumn(Of String, String)("INSTEADOFNULL", cbox.VALUE2Column, Nothing, Nothing)
      Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New Data.Generic.ModelColumn(Of String, String)("GALBETO", cbox.VALUE3Column, Nothing, Nothing)
      Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("SQMODE", cbox.VALUE4Column, Nothing, Nothing)
      Columns.Add(_SQMODEColumn)
      _LKEYColumn = New Data.Generic.ModelColumn(Of String, String)("LKEY", cbox.VALUE5Column, Nothing, Nothing)
      Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New Data.Generic.ModelColumn(Of String, String)("VFCNTX", cbox.VALUE6Column, Nothing, Nothing)
      Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VFMODE", cbox.VALUE7Column, Nothing, Nothing)
      Columns.Add(_VFMODEColumn)
      ' The Boolean view type is paired with the String source type, and the
      ' StringBooleanConverter translates between the stored text and the Boolean that WITHDATE
      ' reads and writes. False is passed as the fourth argument, matching the view type.
      _WITHDATEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHDATE", cbox.VALUE8Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHREFERENCE", cbox.VALUE9Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("PROTECT", cbox.VALUE10Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_PROTECTColumn)
      ' ATRTYPE is read as an Integer through StringInt32Converter, with 0 as the fourth argument.
      ' UNITDECIMAL below uses the same pattern on VALUE13.
      _ATRTYPEColumn = New Data.Generic.ModelColumn(Of Integer, String)("ATRTYPE", cbox.VALUE11Column, New ValueConverter.StringInt32Converter(), 0)
      Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New Data.Generic.ModelColumn(Of String, String)("UNITID", cbox.VALUE12Column, Nothing, Nothing)
      Columns.Add(_UNITIDColumn)
      ' The decimal-count column is typed Integer here, while the UNITMIN and UNITMAX bounds that
      ' follow stay plain strings.
      _UNITDECIMALColumn = New Data.Generic.ModelColumn(Of Integer, String)("UNITDECIMAL", cbox.VALUE13Column, New ValueConverter.StringInt32Converter(), 0)
      Columns.Add(_UNITDECIMALColumn)
      ' Without a converter, UNITMIN passes VALUE14 through unchanged. The Boolean USEUNITMIN
      ' column reads a separate source, VALUE16.
      _UNITMINColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMIN", cbox.VALUE14Column, Nothing, Nothing)
      Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMAX", cbox.VALUE15Column, Nothing, Nothing)
      Columns.Add(_UNITMAXColumn)
      ' USEUNITMIN and USEUNITMAX read VALUE16 and VALUE17. UNITMIN and UNITMAX read VALUE14 and
      ' VALUE15, so each bound and its flag come from different source columns.
      _USEUNITMINColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMIN", cbox.VALUE16Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMAX", cbox.VALUE17Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_USEUNITMAXColumn)
      _CURRENCYIDColumn = New Data.Generic.ModelColumn(Of String, String)("CURRENCYID", cbox.VALUE18Column, Nothing, Nothing)
      Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ISATTRIBUTE", cbox.VALUE19Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("COLORGRADIENT", cbox.VALUE20Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_COLORGRADIENTColumn)
      ' UNITIDVALUE reads VALUE21. It is separate from UNITID, which reads VALUE12, so the two can
      ' hold different text.
      _UNITIDVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("UNITIDVALUE", cbox.VALUE21Column, Nothing, Nothing)
      Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHCOLORSCALE", cbox.VALUE22Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_WITHCOLORSCALEColumn)
      ' ONLYONCE maps the last numbered column, VALUE23. A new numbered COMBOBOXDEF column would
      ' be added after this point.
      _ONLYONCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ONLYONCE", cbox.VALUE23Column, New ValueConverter.StringBooleanConverter(), False)
      Columns.Add(_ONLYONCEColumn)

      'COMBOVARFIELD
      _COMBOVARFIELD_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", cbvf.VALUEColumn, Nothing, Nothing)
      ' The COMBOVARFIELD columns mirror the five COMBOBOXDEF_ columns, but read from cbvf.
      ' STPJST03Row's COMBOVARFIELD setter writes the VALUEDB and VALUE columns behind them
      ' together.
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", cbvf.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", cbvf.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", cbvf.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", cbvf.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
#End Region

    End Sub

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' These read-only properties return the fields that CreateColumns assigned. STPJST03RowView
    ''' uses them as keys for its Get and Set calls, so a property returning Nothing breaks every
    ''' row accessor that relies on it.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXVALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBODATEColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)
      Get
        Return _COMBODATEColumn
      End Get
    End Property

    'Attribut-Elemente Public Properties von COMBOBOXDEF
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        ' The COMBOBOXDEF_ properties are used by STPJST03RowView under different display names.
        ' For example, this one is shown as "COMBOBOXDEF_DESC" and COMBOBOXDEF_VALUEDB as
        ' "COMBOBOXDEF".
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The following properties expose the columns that give names to COMBOBOXDEF's numbered VALUE1
    ''' to VALUE23 columns.
    ''' </summary>
    Public ReadOnly Property NULLALLOWEDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _NULLALLOWEDColumn
      End Get
    End Property

    Public ReadOnly Property INSTEADOFNULLColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _INSTEADOFNULLColumn
      End Get
    End Property

    Public ReadOnly Property GALBETOColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _GALBETOColumn
      End Get
    End Property

    Public ReadOnly Property SQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _SQMODEColumn
      End Get
    End Property

    Public ReadOnly Property LKEYColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LKEYColumn
      End Get
    End Property

    Public ReadOnly Property VFCNTXColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VFCNTXColumn
      End Get
    End Property

    Public ReadOnly Property VFMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _VFMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' From here the exposed types follow the converters chosen in CreateColumns: Boolean for the
    ''' StringBooleanConverter columns and Integer for ATRTYPE and UNITDECIMAL.
    ''' </summary>
    Public ReadOnly Property WITHDATEColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _WITHDATEColumn
      End Get
    End Property

    Public ReadOnly Property WITHREFERENCEColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _WITHREFERENCEColumn
      End Get
    End Property

    Public ReadOnly Property PROTECTColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _PROTECTColumn
      End Get
    End Property

    Public ReadOnly Property ATRTYPEColumn As Data.Generic.ModelColumn(Of Integer, String)
      Get
        Return _ATRTYPEColumn
      End Get
    End Property

    Public ReadOnly Property UNITIDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _UNITIDColumn
      End Get
    End Property

    Public ReadOnly Property UNITDECIMALColumn As Data.Generic.ModelColumn(Of Integer, String)
      Get
        Return _UNITDECIMALColumn
      End Get
    End Property

    Public ReadOnly Property UNITMINColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _UNITMINColumn
      End Get
    End Property

    Public ReadOnly Property UNITMAXColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _UNITMAXColumn
      End Get
    End Property

    Public ReadOnly Property USEUNITMINColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMINColumn
      End Get
    End Property

    Public ReadOnly Property USEUNITMAXColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMAXColumn
      End Get
    End Property

    Public ReadOnly Property CURRENCYIDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CURRENCYIDColumn
      End Get
    End Property

    Public ReadOnly Property ISATTRIBUTEColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _ISATTRIBUTEColumn
      End Get
    End Property

    Public ReadOnly Property COLORGRADIENTColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _COLORGRADIENTColumn
      End Get
    End Property

    Public ReadOnly Property UNITIDVALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _UNITIDVALUEColumn
      End Get
    End Property

    Public ReadOnly Property WITHCOLORSCALEColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _WITHCOLORSCALEColumn
      End Get
    End Property

    Public ReadOnly Property ONLYONCEColumn As Data.Generic.ModelColumn(Of Boolean, String)
      Get
        Return _ONLYONCEColumn
      End Get
    End Property

    'Attribut-Elemente Public Properties von COMBOVARFIELD
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        ' The COMBOVARFIELD_ properties are used by STPJST03RowView. The VALUE and VALUEDB columns
        ' appear there under the display names "COMBOVARFIELD_DESC" and "COMBOVARFIELD".
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property
#End Region


#Region "Overridable Function AddLoadedHandler(ByVal loadable As Interfaces.ILoadable)"

    ''' <summary>
    ''' Keeps the base class's handling of the loadable object, then registers this view with the
    ''' COMBOBOXDEF table through the shared ModelView helper. The base call comes first, so the
    ''' base registration is in place before the child table is added.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As Global.ObroFen.Interfaces.ILoadable)
      MyBase.AddLoadedHandler(loadable)

      'Ladefolge festlegen
      Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOBOXDEF"))

    End Sub

#End Region


#Region "Overridable Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase"

    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' Wraps a table row in the typed row view that callers see. DirectCast throws
      ' InvalidCastException if innerRow is not an STPJST03Row.
      Return New STPJST03RowView(Me, DirectCast(innerRow, STPJST03Table.STPJST03Row))
    End Function

#End Region


#Region "Overridable Property RowType As Type"

    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Matches NewRow, which builds STPJST03RowView instances, so the type reported for rows
        ' agrees with the type actually created.
        Return GetType(STPJST03RowView)
      End Get
    End Property

#End Region


  End Class

  Partial Public Class STPJST03View

#Region "Model Table "

    ''' <summary>
    ''' The storage table for STPJST03 records. Its rows refer to a parent through REFPKEY, and its
    ''' own PKEY is what child rows in COMBOBOXDEF and COMBOVARFIELD store in their REFPKEY.
    ''' </summary>
    Public Class STPJST03Table
      Inherits Data.Specialized.ModelTable

#Region "Model Columns"
      ''' <summary>
      ''' Field initializers run before the constructor body, so these column objects already exist
      ''' when AddColumns adds them. PKEY is the column flagged as the primary key.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      ''' <summary>
      ''' REFPKEY and REFPKEYMAIN are plain string columns. No relation is created on them in this
      ''' class.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX starts at 0 for a new row. The child tables use their own IDX column to order several
      ''' rows under one parent.
      ''' </summary>
      Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly COMBOBOXVALUEColumn As New Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
      Public ReadOnly COMBODATEColumn As New Data.Generic.ModelColumn(Of DateTime)("COMBODATE", DateTime.MinValue)
#End Region

#Region "Constructor"


#Region "Public Method Clone() As Data.ModelTable"

      ''' <summary>
      ''' Clones through the protected parameterless constructor. That constructor adds columns and
      ''' calls InitClass but creates no child tables or relations, so anything more must come from
      ''' InitClone.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Return MyBase.InitClone(New STPJST03Table())
      End Function

#End Region

#Region "Protected Sub New()"

      ''' <summary>
      ''' Used only by Clone in this class. It sets up the columns and class state without a parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("STPJST03")
        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Constructor"

      ''' <summary>
      ''' The order is needed: columns must exist before child tables and relations refer to PKEY,
      ''' and InitClass runs last, once the table is fully built.
      ''' </summary>
      Public Sub New(parentTable As STPJView.STPJTable)
        MyBase.New("STPJST03", parentTable)
        AddColumns()
        CreateChildTables()
        'Data-Relations
        Me.CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Me.Column("COMBOBOXDEF", "REFPKEY"), True)
        ' Same link for COMBOVARFIELD under the relation name "STPJST03_COMBOVARFIELD". The row
        ' accessors further down query the same REFPKEY column through an index.
        Me.CreateRelation("STPJST03_COMBOVARFIELD", Columns.Column("PKEY"), Me.Column("COMBOVARFIELD", "REFPKEY"), True)
        InitClass()
      End Sub

#End Region

#Region "Add Columns"

      ''' <summary>
      ''' The Add order sets the column order of the table. The view's CreateColumns reaches these
      ''' columns through their fields, not by position.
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
      End Sub

#End Region

#Region "Create Child Tables"

      ''' <summary>
      ''' Constructs both child tables with this table as parent. The local variables are not used
      ''' afterwards; the constructors themselves take this table as parent.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim compTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim compTableST03 = New STPJST03View.COMBOVARFIELDTable(Me)
      End Sub

#End Region

#End Region

#Region "Overridable Property TableKind"

      ''' <summary>
      ''' Picks a view constructor from the runtime type of parentRow, testing row view and table
      ''' row forms for STPJ first and then for STPJST03. For example, an STPJView.STPJRowView
      ''' parent gives a view built on that row and parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New STPJST03View(Me)
        Else
          If (TypeOf parentRow Is STPJView.STPJRowView) Then
            Return New STPJST03View(DirectCast(parentRow, STPJView.STPJRowView), parentRelation)
          Else
            If (TypeOf parentRow Is STPJView.STPJTable.STPJRow) Then
              Return New STPJST03View(DirectCast(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
            Else
              If (TypeOf parentRow Is STPJST03View.STPJST03RowView) Then
                Return New STPJST03View(DirectCast(parentRow, STPJST03View.STPJST03RowView), parentRelation)
              Else
                If (TypeOf parentRow Is STPJST03View.STPJST03Table.STPJST03Row) Then
                  Return New STPJST03View(DirectCast(parentRow, STPJST03View.STPJST03Table.STPJST03Row), parentRelation)
                End If
              End If
            End If
          End If
        End If
        ' Reached only when parentRow has none of the four tested types. The base class then
        ' decides how to build the view.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

#End Region

#Region "Overridable Sub InitRow(ByVal result As ModelRow)"

      ''' <summary>
      ''' Fills the primary key with the row's RowIdentifier before the row is returned. This way a
      ''' new row has a key even before any caller sets PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

        'set the primary key to the row identifier
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

#End Region

#Region "Overridable Property RowType As Type"

      ''' <summary>
      ''' Creates the typed row and runs InitRow on it. Code that builds STPJST03Row directly,
      ''' without this method, skips the key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New STPJST03Row(Me))
      End Function

#End Region


#Region "Public Overridable Property RowType As Type"

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(STPJST03Row)
        End Get
      End Property

#End Region

#Region "Overridable Property TableKind As enumTableKind"

      ''' <summary>
      ''' Reports this table as a child table. COMBOVARFIELDTable reports Attribute, so the two
      ''' kinds are told apart by this property.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Child
        End Get
      End Property

#End Region

#Region "Model Row"

      ''' <summary>
      ''' Typed row over STPJST03Table. Each property casts _container to the table type and reads
      ''' or writes through that table's column fields.
      ''' </summary>
      Public Class STPJST03Row
        Inherits Data.ModelRow

        Public Sub New(ByVal table As STPJST03Table)
          MyBase.New(table)
        End Sub

#Region "Properties"
        ''' <summary>
        ''' PKEY is also the lookup key that the child-row accessors below pass to the REFPKEY
        ''' index.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is stored as an Integer, so an unset row reads 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](DirectCast(_container, STPJST03Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, STPJST03Table).IDXColumn, value)
          End Set
        End Property
        Public Property COMBOBOXVALUE() As String
          Get
            Return [Get](DirectCast(_container, STPJST03Table).COMBOBOXVALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03Table).COMBOBOXVALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reads DateTime.MinValue until a date is stored.
        ''' </summary>
        Public Property COMBODATE() As DateTime
          Get
            Return [Get](DirectCast(_container, STPJST03Table).COMBODATEColumn)
          End Get
          Set(value As DateTime)
            [Set](DirectCast(_container, STPJST03Table).COMBODATEColumn, value)
          End Set
        End Property
#End Region

#Region "Public Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFTable.COMBOBOXDEFRow"

        ''' <summary>
        ''' COMBOBOXDEF-Row(var index, var ensurerow=false)
        ''' </summary>
        ''' <param name="rowIndex">index</param>
        ''' <param name="ensureRow">true wenn die Row nicht existiert anzulegen</param>
        Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Get
            'Tabellenklasse ermitteln
            Dim ctable As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")

            ' Gets, from the child table's REFPKEY index, the rows whose REFPKEY equals this row's
            ' PKEY. Any ordering that rowIndex depends on comes from that index.
            Dim crows = ctable.IndexContainer.GetIndex(ctable.REFPKEYColumn).Rows(PKEY)

            ' rowIndex is zero-based. With two child rows, index 1 returns the second row and
            ' index 2 falls through.
            If crows.Count > rowIndex Then
              Return DirectCast(crows(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
            Else
              ' Without ensureRow, a missing index returns Nothing instead of creating rows.
              If ensureRow Then
                Dim crow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                ' Appends rows until the index list holds more than rowIndex entries. For example,
                ' with one existing row and rowIndex 2, rows with IDX 1 and IDX 2 are added, and
                ' the second is returned. The loop ends only if crows reflects rows added through
                ' AddRow.
                Do
                  crow = DirectCast(ctable.NewRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                  ' Overwrites the RowIdentifier key set by InitRow with a new GUID in "N" format,
                  ' which is 32 hex digits without hyphens.
                  crow.PKEY = System.Guid.NewGuid.ToString("N")
                  crow.REFPKEY = PKEY
                  ' IDX is taken from the count before the row is added, so new rows get
                  ' consecutive positions after the existing ones.
                  crow.IDX = crows.Count
                  ctable.AddRow(crow)
                Loop Until crows.Count > rowIndex
                ' Returns the last row created, which fills position rowIndex when the list had
                ' fewer rows.
                Return crow
              Else
                ' Reached only when the row is missing and ensureRow is False.
                Return Nothing
              End If
            End If
          End Get
        End Property

#End Region

#Region "Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFTable.COMBOBOXDEFRow)"

        ''' <summary>
        ''' Alle Kind-Rows aufzählen
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          Get
            Dim ctable As COMBOBOXDEFView.COMBOBOXDEFTable = GetSafeChildTableProperties("COMBOBOXDEF")
            ' Returns the same indexed child rows typed as COMBOBOXDEFRow. Unlike the indexed
            ' property, this never creates a row.
            Return ctable.IndexContainer.GetIndex(ctable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
          End Get
        End Property

#End Region


#Region "Public Property COMBOVARFIELD_Row As COMBOVARFIELDRow"

        ''' <summary>
        ''' Returns the first COMBOVARFIELD child row and creates one when none exists. Any read
        ''' through this property, including COMBOVARFIELD_DESC, can therefore add a row to the
        ''' child table.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
          Get
            'Tabellenklasse ermitteln
            Dim ctable As COMBOVARFIELDTable = GetSafeChildTableProperties("COMBOVARFIELD")

            Dim crows = ctable.IndexContainer.GetIndex(ctable.REFPKEYColumn).Rows(PKEY)

            ' Count is an Integer used as a condition, so any nonzero count is True and takes the
            ' existing first row.
            If crows.Count Then
              Return DirectCast(crows(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
            Else
              ' The created row gets a GUID key and this row's PKEY as REFPKEY. Its IDX is not
              ' set, so it keeps the column's 0.
              Dim crow As COMBOVARFIELDTable.COMBOVARFIELDRow = DirectCast(ctable.NewRow, COMBOVARFIELDTable.COMBOVARFIELDRow)
              crow.PKEY = System.Guid.NewGuid.ToString("N")
              crow.REFPKEY = PKEY
              ctable.AddRow(crow)
              Return crow
            End If
          End Get
        End Property

#End Region

#Region "Public Property COMBOVARFIELD As String"

        ''' <summary>
        ''' Works on the single COMBOVARFIELD row from COMBOVARFIELD_Row. Reading it returns
        ''' VALUEDB, so a row just created by that accessor returns Nothing.
        ''' </summary>
        Public Property COMBOVARFIELD As String
          Get
            Return COMBOVARFIELD_Row.VALUEDB
          End Get
          Set(value As String)
            Dim crow As COMBOVARFIELDTable.COMBOVARFIELDRow = COMBOVARFIELD_Row
            ' Writes only when Compare.String reports that the stored and new values differ.
            ' Setting the same value again changes neither column.
            If Not Common.CommonFunctions.Compare.String(crow.VALUEDB, value) Then
              crow.VALUEDB = value
              ' VALUE is set to the same text as VALUEDB, so COMBOVARFIELD_DESC afterwards returns
              ' what was just stored in COMBOVARFIELD.
              crow.VALUE = value
            End If
          End Set
        End Property

#End Region


#Region "Public Property COMBOVARFIELD_DESC As String"

        Public ReadOnly Property COMBOVARFIELD_DESC As String
          Get
            ' Like the COMBOVARFIELD getter, this goes through COMBOVARFIELD_Row and so may create
            ' the child row before reading VALUE.
            Return COMBOVARFIELD_Row.VALUE
          End Get
        End Property

#End Region


      End Class

#End Region


    End Class


#End Region

#Region "Model Table "

    ''' <summary>
    ''' The storage table for COMBOVARFIELD rows. Each row points to its STPJST03 parent through
    ''' REFPKEY, using the relation that STPJST03Table creates.
    ''' </summary>
    Public Class COMBOVARFIELDTable
      Inherits Data.Specialized.ModelTable


#Region "Columns"
      'Attribut-Elemente Columns von COMBOVARFIELD
      Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' The REFPKEY index built on this column is what STPJST03Row.COMBOVARFIELD_Row queries.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' VALUEDB and VALUE are written together by STPJST03Row.COMBOVARFIELD, and the view exposes
      ''' both.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region


#Region "Constructor"

      ''' <summary>
      ''' Parameterless form used by Clone. It sets up only columns and class state.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOVARFIELD")
        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Contructor with parent parameter"

      ''' <summary>
      ''' The parent is passed to the base constructor. The REFPKEY relation to the parent is
      ''' created by STPJST03Table, not here.
      ''' </summary>
      Public Sub New(parentTable As STPJST03Table)
        MyBase.New("COMBOVARFIELD", parentTable)
        AddColumns()
        InitClass()

      End Sub

#End Region

#Region "Public Method Clone() As Data.ModelTable"

      Public Overrides Function Clone() As Data.ModelTable
        ' Clones through the protected constructor, like STPJST03Table.Clone.
        Return MyBase.InitClone(New COMBOVARFIELDTable())
      End Function

#End Region

#Region "Protected Sub AddColumns()"

      ''' <summary>
      ''' Adds the columns in declaration order, with PKEY first as the flagged primary key.
      ''' </summary>
      Protected Sub AddColumns()

        'Attribut-Elemente Column-Hinzufügen von COMBOVARFIELD
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

#End Region

#Region "Overridable Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase"

      ''' <summary>
      ''' Same key rule as STPJST03Table: the primary key starts as RowIdentifier. STPJST03Row
      ''' replaces it with a GUID when it creates a row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow

        'set the primary key to the row identifier
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Rows must be created through this method for InitRow to run. STPJST03Row.COMBOVARFIELD_Row
      ''' relies on it via ctable.NewRow.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New COMBOVARFIELDRow(Me))
      End Function

#End Region

#Region "Public Overridable Property RowType As Type"

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOVARFIELDRow)
        End Get
      End Property

#End Region

#Region "Overridable Property TableKind As enumTableKind"

      'Table.empty Attribute
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Reported as an Attribute table, unlike STPJST03Table, which reports Child.
          Return PatConstants.enumTableKind.Attribute
        End Get
      End Property

#End Region

#Region "Model Row"

      ''' <summary>
      ''' Typed row over COMBOVARFIELDTable. Each property casts _container to that table type to
      ''' reach its column fields.
      ''' </summary>
      Public Class COMBOVARFIELDRow
        Inherits Data.ModelRow

        Public Sub New(ByVal table As COMBOVARFIELDTable)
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
        ''' VALUE is the text shown as the description through STPJST03Row.COMBOVARFIELD_DESC and
        ''' the view column shown as "COMBOVARFIELD_DESC".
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
        ''' VALUEDB is the field compared and written first by the STPJST03Row.COMBOVARFIELD setter.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

#End Region

    End Class


#End Region

#Region "Model View Row"

    Partial Public Class STPJST03RowView
        Inherits Data.ModelRowView

#Region "ST03"

        ''' <summary>
        ''' In this row view, _container is the STPJST03View, so the accessors go through the view's
        ''' column properties, including their converters. DisplayName sets the label shown for each
        ''' property.
        ''' </summary>
        <DisplayName("COMBOBOXVALUE")>
        Public Property COMBOBOXVALUE As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXVALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXVALUEColumn, value)
          End Set
        End Property
        <DisplayName("COMBODATE")>
        Public Property COMBODATE As DateTime
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBODATEColumn)
          End Get
          Set(value As DateTime)
            [Set](DirectCast(_container, STPJST03View).COMBODATEColumn, value)
          End Set
        End Property

        'Attribut-Elemente Public Properties von COMBOBOXDEF
        <DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As String
          Get
            ' Shown as "COMBOBOXDEF_DESC", not under its property name.
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEColumn, value)
          End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEFICColumn, value)
          End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEQMODEColumn, value)
          End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        <DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As String
          Get
            ' The VALUEDB property is shown under the bare table name "COMBOBOXDEF".
            Return [Get](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOBOXDEF_VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Display names keep the numbered COMBOBOXDEF column names, so the label shows the source
        ''' column VALUE1 rather than NULLALLOWED.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE1")>
        Public Property NULLALLOWED As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).NULLALLOWEDColumn)
          End Get
          Set
            ' A Set block without a parameter list uses Visual Basic's implicit Value parameter,
            ' typed like the property.
            [Set](DirectCast(_container, STPJST03View).NULLALLOWEDColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE2")>
        Public Property INSTEADOFNULL As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).INSTEADOFNULLColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).INSTEADOFNULLColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE3")>
        Public Property GALBETO As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).GALBETOColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).GALBETOColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE4")>
        Public Property SQMODE As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).SQMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).SQMODEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE5")>
        Public Property LKEY As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).LKEYColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).LKEYColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE6")>
        Public Property VFCNTX As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).VFCNTXColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).VFCNTXColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE7")>
        Public Property VFMODE As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).VFMODEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).VFMODEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE8")>
        Public Property WITHDATE As Boolean
          Get
            ' Returns the Boolean that WITHDATEColumn's StringBooleanConverter produces from the
            ' text in VALUE8.
            Return [Get](DirectCast(_container, STPJST03View).WITHDATEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).WITHDATEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE9")>
        Public Property WITHREFERENCE As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).WITHREFERENCEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).WITHREFERENCEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE10")>
        Public Property PROTECT As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).PROTECTColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).PROTECTColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE11")>
        Public Property ATRTYPE As Integer
          Get
            ' Returns the Integer that the StringInt32Converter produces from the text in VALUE11.
            Return [Get](DirectCast(_container, STPJST03View).ATRTYPEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).ATRTYPEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE12")>
        Public Property UNITID As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).UNITIDColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).UNITIDColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE13")>
        Public Property UNITDECIMAL As Integer
          Get
            ' Same Integer conversion as ATRTYPE, applied to VALUE13.
            Return [Get](DirectCast(_container, STPJST03View).UNITDECIMALColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).UNITDECIMALColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE14")>
        Public Property UNITMIN As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).UNITMINColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).UNITMINColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE15")>
        Public Property UNITMAX As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).UNITMAXColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).UNITMAXColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE16")>
        Public Property USEUNITMIN As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).USEUNITMINColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).USEUNITMINColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE17")>
        Public Property USEUNITMAX As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).USEUNITMAXColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).USEUNITMAXColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE18")>
        Public Property CURRENCYID As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).CURRENCYIDColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).CURRENCYIDColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE19")>
        Public Property ISATTRIBUTE As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).ISATTRIBUTEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).ISATTRIBUTEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE20")>
        Public Property COLORGRADIENT As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).COLORGRADIENTColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).COLORGRADIENTColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE21")>
        Public Property UNITIDVALUE As String
          Get
            ' Displayed as COMBOBOXDEF_VALUE21, which is the source that CreateColumns maps to
            ' UNITIDVALUE.
            Return [Get](DirectCast(_container, STPJST03View).UNITIDVALUEColumn)
          End Get
          Set
            [Set](DirectCast(_container, STPJST03View).UNITIDVALUEColumn, Value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE22")>
        Public Property WITHCOLORSCALE As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).WITHCOLORSCALEColumn)
          End Get
          Set(value As Boolean)
            ' This setter and ONLYONCE's name the parameter explicitly. It behaves the same as the
            ' implicit form used above.
            [Set](DirectCast(_container, STPJST03View).WITHCOLORSCALEColumn, value)
          End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE23")>
        Public Property ONLYONCE As Boolean
          Get
            Return [Get](DirectCast(_container, STPJST03View).ONLYONCEColumn)
          End Get
          Set(value As Boolean)
            [Set](DirectCast(_container, STPJST03View).ONLYONCEColumn, value)
          End Set
        End Property

        'Attribut-Elemente Public Properties von COMBOVARFIELD
        <DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As String
          Get
            ' Displayed as "COMBOVARFIELD_DESC", the same label STPJST03Row uses for the VALUE
            ' column.
            Return [Get](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEColumn, value)
          End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEFICColumn, value)
          End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEQMODEColumn, value)
          End Set
        End Property
        <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        <DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As String
          Get
            ' Displayed under the bare name "COMBOVARFIELD". It reads the VALUEDB column that
            ' STPJST03Row.COMBOVARFIELD also returns.
            Return [Get](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, STPJST03View).COMBOVARFIELD_VALUEDBColumn, value)
          End Set
        End Property


#End Region

      End Class

    End Class
#End Region

End Namespace
