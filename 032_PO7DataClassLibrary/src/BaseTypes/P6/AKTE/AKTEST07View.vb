' Builds a flattened view named "AKTE_AKTEST07" that joins each AKTEST07 row with its COMBOBOXDEF
' and COMBOVARFIELD child rows and exposes their columns side by side as typed properties.
' AKTEST07Table owns the base columns. Its parent-aware constructor creates both child tables and
' links them to itself by relations from PKEY to their REFPKEY. AKTEST07View.CreateColumns fetches
' the three tables from _tables by name and maps each view column onto one source column,
' converting several of the numbered string slots of COMBOBOXDEF to Boolean or Integer. View rows
' are AKTEST07RowView wrappers around AKTEST07Row instances, and every typed accessor reaches its
' data through a column held by its container, so the tables must be built before CreateColumns
' runs.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter

Namespace BaseTypes.P6.AKTE

  Partial Public Class AKTEST07View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Backing fields for the view's columns, assigned only in CreateColumns and Nothing until it
    ''' runs; the read-only properties and every AKTEST07RowView accessor depend on that. The first
    ''' type argument is the type the view exposes, the second the type held by the source column.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Date on both sides, so this column is built without a converter.
    ''' </summary>
    Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
    Protected _COMBOCOMMENTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The COMBOBOXDEF_ fields mirror same-named columns of the COMBOBOXDEF child table, while the
    ''' fields from NULLALLOWED to ONLYONCE give readable names to its numbered VALUE1 to VALUE23
    ''' slots in that order.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
    Protected _GALBETOColumn As ModelColumn(Of String, String)
    Protected _SQMODEColumn As ModelColumn(Of String, String)
    Protected _LKEYColumn As ModelColumn(Of String, String)
    Protected _VFCNTXColumn As ModelColumn(Of String, String)
    Protected _VFMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Boolean over a String store; the conversion is done by the StringBooleanConverter passed to
    ''' the column in CreateColumns.
    ''' </summary>
    Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
    ''' <summary>
    ''' Integer over a String store, converted by a StringInt32Converter; UNITDECIMAL works the same
    ''' way.
    ''' </summary>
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
    ''' The COMBOVARFIELD_ fields read the COMBOVARFIELD child table, of which AKTEST07Row uses only
    ''' the first row per parent.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view directly over an AKTEST07Table with no parent row; AKTEST07Table.CreateView
    ''' chooses it when its parentRow argument is Nothing.
    ''' </summary>
    Public Sub New(mt As AKTEST07Table)
      MyBase.New("AKTE_AKTEST07", mt)

    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parentRow, one for each
    ''' row type that CreateView tests for. All pass the same view name and hand the relation on to
    ''' the base class unchanged.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a plain table row of the parent AKTE table rather than its row view.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST07", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Overload for a parent that is itself a row view of this view type.
    ''' </summary>
    Public Sub New(parentRow As AKTEST07RowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a plain AKTEST07Row parent, matching the last type test in CreateView.
    ''' </summary>
    Public Sub New(parentRow As AKTEST07Table.AKTEST07Row, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fills the view's column list from three tables fetched by name from _tables: AKTEST07 for
    ''' the row's own data, and COMBOBOXDEF and COMBOVARFIELD for the child data. Each CType throws
    ''' InvalidCastException if the entry holds another table type. Each view column is built from a
    ''' view name plus the source column it reads, so the tables' public column fields must already
    ''' be assigned.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim baseTable As AKTEST07Table = CType(_tables.Value("AKTEST07"), AKTEST07Table)
      Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
      Dim varFieldTable As COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)
      ' Columns taken from the base AKTEST07 table keep their own names in the view.
      _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", baseTable.COMBOBOXVALUEColumn)
      Columns.Add(_COMBOBOXVALUEColumn)
      _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", baseTable.COMBODATEColumn)
      Columns.Add(_COMBODATEColumn)
      _COMBOCOMMENTColumn = New ModelColumn(Of String, String)("COMBOCOMMENT", baseTable.COMBOCOMMENTColumn)
      Columns.Add(_COMBOCOMMENTColumn)
      ' COMBOBOXDEF columns get the table name as a prefix, because COMBOVARFIELD has columns with
      ' the same names (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB), and both
      ' sets live in one view.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", boxDefTable.VALUEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", boxDefTable.VALUEFICColumn)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", boxDefTable.VALUEQMODEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", boxDefTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", boxDefTable.VALUEDBColumn)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here the numbered slots VALUE1 to VALUE23 of COMBOBOXDEF get readable view names. The
      ' slot number reappears as the DisplayName of the matching AKTEST07RowView property, which
      ' links the readable name back to its storage column.
      _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", boxDefTable.VALUE1Column)
      Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", boxDefTable.VALUE2Column)
      Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", boxDefTable.VALUE3Column)
      Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", boxDefTable.VALUE4Column)
      Columns.Add(_SQMODEColumn)
      _LKEYColumn = New ModelColumn(Of String, String)("LKEY", boxDefTable.VALUE5Column)
      Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", boxDefTable.VALUE6Column)
      Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", boxDefTable.VALUE7Column)
      Columns.Add(_VFMODEColumn)
      ' StringBooleanConverter lets a Boolean view column read and write a String slot; each
      ' Boolean column below is given its own new converter instance.
      _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", boxDefTable.VALUE8Column, New StringBooleanConverter())
      Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", boxDefTable.VALUE9Column, New StringBooleanConverter())
      Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", boxDefTable.VALUE10Column, New StringBooleanConverter())
      Columns.Add(_PROTECTColumn)
      ' StringInt32Converter does the same for Integer values stored as strings, here and for
      ' UNITDECIMAL below.
      _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", boxDefTable.VALUE11Column, New StringInt32Converter())
      Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", boxDefTable.VALUE12Column)
      Columns.Add(_UNITIDColumn)
      _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", boxDefTable.VALUE13Column, New StringInt32Converter())
      Columns.Add(_UNITDECIMALColumn)
      _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", boxDefTable.VALUE14Column)
      Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", boxDefTable.VALUE15Column)
      Columns.Add(_UNITMAXColumn)
      _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", boxDefTable.VALUE16Column, New StringBooleanConverter())
      Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", boxDefTable.VALUE17Column, New StringBooleanConverter())
      Columns.Add(_USEUNITMAXColumn)
      _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", boxDefTable.VALUE18Column)
      Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", boxDefTable.VALUE19Column, New StringBooleanConverter())
      Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", boxDefTable.VALUE20Column, New StringBooleanConverter())
      Columns.Add(_COLORGRADIENTColumn)
      _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", boxDefTable.VALUE21Column)
      Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", boxDefTable.VALUE22Column, New StringBooleanConverter())
      Columns.Add(_WITHCOLORSCALEColumn)
      _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", boxDefTable.VALUE23Column, New StringBooleanConverter())
      Columns.Add(_ONLYONCEColumn)
      ' COMBOVARFIELD columns use the same prefix scheme, which keeps its VALUE and VALUEDB apart
      ' from those of COMBOBOXDEF.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", varFieldTable.VALUEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", varFieldTable.VALUEFICColumn)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", varFieldTable.VALUEQMODEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", varFieldTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", varFieldTable.VALUEDBColumn)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The read-only accessors expose the column objects built in CreateColumns and return Nothing
    ''' before that call. AKTEST07RowView reads and writes through them, so reassigning a backing
    ''' field changes what every row view property touches.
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
    ''' Accessors for COMBOBOXDEF columns that keep their source name behind the table prefix.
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
    ''' From NULLALLOWED to ONLYONCE the accessors return the columns over COMBOBOXDEF slots VALUE1
    ''' to VALUE23.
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
    ''' The Boolean accessors return columns whose stored values are strings; only the column's
    ''' converter knows how they map to True and False.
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
    ''' Integer accessor over VALUE11; reads and writes go through the column's
    ''' StringInt32Converter.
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
    ''' Accessors for the columns that read the COMBOVARFIELD child table.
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
    ''' Registers load handling for this view twice: the base class handles the given loadable, and
    ''' then the shared ModelView.AddLoadedHandler is called with this view and the COMBOBOXDEF
    ''' table fetched by name from Tables. The CType to ILoadable throws InvalidCastException if
    ''' that table does not implement the interface.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(Tables.Value("COMBOBOXDEF"), ILoadable))
    End Sub

    ''' <summary>
    ''' Wraps each inner row of the base table in an AKTEST07RowView bound to this view, so that the
    ''' flattened view columns can be reached from the row; the cast requires the inner row to be an
    ''' AKTEST07Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST07RowView(Me, CType(innerRow, AKTEST07Table.AKTEST07Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        ' Reports the wrapper type that NewRow produces, not the inner table row type.
        Return GetType(AKTEST07RowView)
      End Get
    End Property

    ''' <summary>
    ''' Master table (TableKind MT) for AKTEST07 data: a string primary key PKEY, the references
    ''' REFPKEY and REFPKEYMAIN, an integer IDX and the three COMBO columns. Rows of its COMBOBOXDEF
    ''' and COMBOVARFIELD child tables point back to it through their REFPKEY.
    ''' </summary>
    Public Class AKTEST07Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields are assigned once in either constructor; AKTEST07Row uses them for typed
      ''' access, and AKTEST07View.CreateColumns uses them as sources for view columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String)
      Public ReadOnly COMBODATEColumn As ModelColumn(Of Date)
      Public ReadOnly COMBOCOMMENTColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor called by Clone. It builds the same columns as the parent-aware
      ''' constructor but creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST07")
        ' PKEY is flagged as the primary key; InitRow fills it with each new row's identifier.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
         .IsPKey = True
       }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE")
        COMBODATEColumn = New ModelColumn(Of Date)("COMBODATE")
        COMBOCOMMENTColumn = New ModelColumn(Of String)("COMBOCOMMENT")
        ' AddColumns must run after every column field is assigned, because it adds the fields as
        ' they stand at that moment; InitClass comes last in both constructors.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used when the table sits under an AKTETable. Besides the columns it creates
      ''' both child tables and the two relations from PKEY to their REFPKEY columns.
      ''' </summary>
      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST07", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
         .IsPKey = True
       }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE")
        COMBODATEColumn = New ModelColumn(Of Date)("COMBODATE")
        COMBOCOMMENTColumn = New ModelColumn(Of String)("COMBOCOMMENT")
        AddColumns()
        ' Order matters: CreateChildTables has to run before CreateRelation, because
        ' Column("COMBOBOXDEF", "REFPKEY") and Column("COMBOVARFIELD", "REFPKEY") look the child
        ' tables up by name.
        CreateChildTables()
        ' The relation to COMBOBOXDEF carries the table's own name, while the one to COMBOVARFIELD
        ' is named AKTEST07_COMBOVARFIELD; code that looks relations up by name has to use these
        ' exact strings.
        CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
        CreateRelation("AKTEST07_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Returns a copy built on the parameterless constructor and passed through InitClone; that
      ''' constructor itself creates neither child tables nor relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST07Table)
      End Function

      ''' <summary>
      ''' Adds the seven column fields to the Columns collection. Both constructors call it, so the
      ''' column layout is the same whichever constructor built the table.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(COMBOBOXVALUEColumn)
        Columns.Add(COMBODATEColumn)
        Columns.Add(COMBOCOMMENTColumn)
      End Sub

      ''' <summary>
      ''' Creates the two child tables with this table as their parent. The new objects are held
      ''' only in locals, so the child constructors must attach them to this table for the later
      ''' name lookups to find them. The method is Overridable, so a subclass can supply other child
      ''' tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim COMBOBOXDEFModelView As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
        Dim COMBOVARFIELDModelView As New COMBOVARFIELDTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the AKTEST07View constructor that matches the runtime type of parentRow. Nothing
      ''' gives a view over this table, and each of the four known row types gets its typed overload
      ''' with the relation passed on. The tests run in order and return on the first match, and any
      ''' other row type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New AKTEST07View(Me)
        If TypeOf parentRow Is AKTEView.AKTERowView Then Return New AKTEST07View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New AKTEST07View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        If TypeOf parentRow Is AKTEST07RowView Then Return New AKTEST07View(CType(parentRow, AKTEST07RowView), parentRelation)
        If TypeOf parentRow Is AKTEST07Table.AKTEST07Row Then Return New AKTEST07View(CType(parentRow, AKTEST07Table.AKTEST07Row), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary-key column, so every new row has a PKEY
      ''' before it is added and before child rows can be linked to it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates an AKTEST07Row bound to this table and runs it through InitRow. Callers add the
      ''' returned row with AddRow, as COMBOBOXDEF_Row does for its child table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST07Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AKTEST07Row)
        End Get
      End Property

      ''' <summary>
      ''' MT marks this as the master table; COMBOVARFIELDTable reports DT.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.MT
        End Get
      End Property

      ''' <summary>
      ''' Typed row of AKTEST07Table. Every property casts _container to AKTEST07Table to get its
      ''' column, so each access throws InvalidCastException if the row belongs to any other table
      ''' type.
      ''' </summary>
      Public Class AKTEST07Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AKTEST07Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the value the child lookups below search for in the REFPKEY index of each child
        ''' table. Changing it hides existing children from those lookups unless their REFPKEY is
        ''' changed to match.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, AKTEST07Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, AKTEST07Table).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, AKTEST07Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, AKTEST07Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](Of String)(CType(_container, AKTEST07Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, AKTEST07Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, AKTEST07Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, AKTEST07Table).IDXColumn, value)
          End Set
        End Property

        Public Property COMBOBOXVALUE As String
          Get
            Return [Get](Of String)(CType(_container, AKTEST07Table).COMBOBOXVALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, AKTEST07Table).COMBOBOXVALUEColumn, value)
          End Set
        End Property

        Public Property COMBODATE As Date
          Get
            Return [Get](Of Date)(CType(_container, AKTEST07Table).COMBODATEColumn)
          End Get
          Set(value As Date)
            [Set](CType(_container, AKTEST07Table).COMBODATEColumn, value)
          End Set
        End Property

        Public Property COMBOCOMMENT As String
          Get
            Return [Get](Of String)(CType(_container, AKTEST07Table).COMBOCOMMENTColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, AKTEST07Table).COMBOCOMMENTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property that returns the COMBOBOXDEF child at position rowIndex among
        ''' the rows whose REFPKEY equals this row's PKEY. When ensureRow is True, missing positions
        ''' are first filled with new rows, so the call can add rows to the child table.
        ''' </summary>
        Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Get
            ' GetSafeChildTableProperties fetches the COMBOBOXDEF child table by name, and the
            ' cast fixes its type; the REFPKEY index then groups that table's rows by parent key.
            Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            ' The With block evaluates the lookup once. The fill loop below re-reads .Count on
            ' every pass and ends only if AddRow makes each new row appear in this same
            ' collection.
            With boxDefTable.IndexContainer.GetIndex(boxDefTable.REFPKEYColumn).Rows(PKEY)
              ' An existing row is returned by position. With ensureRow False, an index at or past
              ' the end falls through to Nothing.
              If .Count > rowIndex Then
                Return CType(.Item(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
              ElseIf ensureRow Then
                Dim row As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                Do
                  ' Fills missing positions up to rowIndex. Example: with 1 existing row and
                  ' rowIndex 3, the loop adds rows with IDX 1, 2 and 3, stops when Count reaches
                  ' 4, and returns the row with IDX 3.
                  row = CType(boxDefTable.NewRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                  ' Each new child gets a fresh GUID in N format, 32 hex digits without hyphens,
                  ' as its PKEY.
                  row.PKEY = System.Guid.NewGuid.ToString("N")
                  row.REFPKEY = PKEY
                  ' IDX takes the count before the row is added, so rows created in one fill are
                  ' numbered consecutively after the existing ones.
                  row.IDX = .Count
                  boxDefTable.AddRow(row)
                Loop Until .Count > rowIndex
                Return row
              End If
            End With
            ' Reached only when rowIndex is not below the count and ensureRow is False.
            Return Nothing
          End Get
        End Property

        ''' <summary>
        ''' Enumerates every COMBOBOXDEF row linked to this row through the same REFPKEY index,
        ''' typed as COMBOBOXDEFRow. Unlike the indexer, it never creates rows.
        ''' </summary>
        Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          Get
            Dim boxDefTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
            Return boxDefTable.IndexContainer.GetIndex(boxDefTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          End Get
        End Property
        ''' <summary>
        ''' Returns the first COMBOVARFIELD child of this row and creates one if none exists, so
        ''' even a read can add a row to the child table. Only the row at position 0 is used,
        ''' however many children exist.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
          Get
            Dim varFieldTable As COMBOVARFIELDTable = CType(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
            With varFieldTable.IndexContainer.GetIndex(varFieldTable.REFPKEYColumn).Rows(PKEY)
              If .Count <> 0 Then
                Return CType(.Item(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
              End If
              ' The created row gets a GUID key in N format and this row's PKEY as REFPKEY; its
              ' IDX is not set here.
              Dim row As COMBOVARFIELDTable.COMBOVARFIELDRow = CType(varFieldTable.NewRow, COMBOVARFIELDTable.COMBOVARFIELDRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              varFieldTable.AddRow(row)
              Return row
            End With
          End Get
        End Property

        ''' <summary>
        ''' String value of the COMBOVARFIELD child, read from its VALUEDB. Getter and setter both
        ''' go through COMBOVARFIELD_Row and so create the child row if it is missing.
        ''' </summary>
        Public Property COMBOVARFIELD As String
          Get
            Return COMBOVARFIELD_Row.VALUEDB
          End Get
          Set(value As String)
            With COMBOVARFIELD_Row
              ' Writes only when CommonFunctions.Compare.String reports a difference, so setting
              ' an equal value leaves the row untouched. A change writes the same string to
              ' VALUEDB and VALUE, keeping the text returned by COMBOVARFIELD_DESC in step with
              ' the stored value.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the child row. The COMBOVARFIELD setter fills it with the same string
        ''' as VALUEDB, so the two differ only when VALUE is written on its own.
        ''' </summary>
        Public ReadOnly Property COMBOVARFIELD_DESC As String
          Get
            Return COMBOVARFIELD_Row.VALUE
          End Get
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Detail table (TableKind DT) holding COMBOVARFIELD rows that belong to AKTEST07Table, linked
    ''' by REFPKEY to the parent's PKEY. Its VALUE and VALUEDB columns back the COMBOVARFIELD and
    ''' COMBOVARFIELD_DESC properties of AKTEST07Row and the COMBOVARFIELD_ columns of the view.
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
      ''' Parameterless constructor called by Clone. It builds the same eight columns as the
      ''' parent-aware constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOVARFIELD")
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
         .IsPKey = True
       }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from AKTEST07Table.CreateChildTables with that table as parent. Unlike the master
      ''' table it creates no child tables or relations of its own.
      ''' </summary>
      Public Sub New(parentTable As AKTEST07Table)
        MyBase.New("COMBOVARFIELD", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {
         .IsPKey = True
       }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor and InitClone, in the same way as the master
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOVARFIELDTable)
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
      ''' Same key rule as the master table: each new row's primary key starts as its RowIdentifier,
      ''' and COMBOVARFIELD_Row then replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New COMBOVARFIELDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Reports the typed row class that NewRow creates.
          Return GetType(COMBOVARFIELDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' DT marks this as a detail table under the MT table AKTEST07.
          Return enumTableKind.DT
        End Get
      End Property

      ''' <summary>
      ''' Typed row of COMBOVARFIELDTable. Each property casts _container to COMBOVARFIELDTable, so
      ''' the row must belong to that table type.
      ''' </summary>
      Public Class COMBOVARFIELDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As COMBOVARFIELDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning AKTEST07 row; the parent's lookups search for it
        ''' through the table's REFPKEY index.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, COMBOVARFIELDTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, COMBOVARFIELDTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE holds the text returned by COMBOVARFIELD_DESC; the COMBOVARFIELD setter writes it
        ''' together with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB holds the value returned by AKTEST07Row.COMBOVARFIELD.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
    End Class

    Partial Public Class AKTEST07RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each property of the row view reads or writes through the matching column of the
      ''' AKTEST07View that contains the row, reached by casting _container, so CreateColumns must
      ''' already have run. DisplayName sets the name that property-descriptor consumers such as
      ''' bound grids show.
      ''' </summary>
      <DisplayName("COMBOBOXVALUE")>
      Public Property COMBOBOXVALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXVALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXVALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Date is exposed unchanged because the view column holds Date on both sides.
      ''' </summary>
      <DisplayName("COMBODATE")>
      Public Property COMBODATE As Date
        Get
          Return [Get](Of Date)(CType(_container, AKTEST07View).COMBODATEColumn)
        End Get
        Set(value As Date)
          [Set](CType(_container, AKTEST07View).COMBODATEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOCOMMENT")>
      Public Property COMBOCOMMENT As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOCOMMENTColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOCOMMENTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The display name differs from the property name here: the VALUE column of COMBOBOXDEF is
      ''' shown as COMBOBOXDEF_DESC, while its VALUEDB column below is shown under the plain name
      ''' COMBOBOXDEF.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB of COMBOBOXDEF is shown under the table name itself.
      ''' </summary>
      <DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' From here on, the display names give the COMBOBOXDEF storage slot, VALUE1 to VALUE23,
      ''' rather than the property name, so a slot can be traced from the screen back to its column.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE1")>
      Public Property NULLALLOWED As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).NULLALLOWEDColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).NULLALLOWEDColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE2")>
      Public Property INSTEADOFNULL As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).INSTEADOFNULLColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).INSTEADOFNULLColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE3")>
      Public Property GALBETO As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).GALBETOColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).GALBETOColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE4")>
      Public Property SQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).SQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).SQMODEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE5")>
      Public Property LKEY As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).LKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).LKEYColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE6")>
      Public Property VFCNTX As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).VFCNTXColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).VFCNTXColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE7")>
      Public Property VFMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).VFMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).VFMODEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Boolean properties are converted to and from their String slot by the column's
      ''' StringBooleanConverter, so the row view only ever sees Boolean values.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE8")>
      Public Property WITHDATE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).WITHDATEColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).WITHDATEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE9")>
      Public Property WITHREFERENCE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).WITHREFERENCEColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).WITHREFERENCEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE10")>
      Public Property PROTECT As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).PROTECTColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).PROTECTColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ATRTYPE is an Integer converted from its String slot VALUE11 by the column's
      ''' StringInt32Converter.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE11")>
      Public Property ATRTYPE As Integer
        Get
          Return [Get](Of Integer)(CType(_container, AKTEST07View).ATRTYPEColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, AKTEST07View).ATRTYPEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE12")>
      Public Property UNITID As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).UNITIDColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).UNITIDColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' UNITDECIMAL also passes through a StringInt32Converter on its way to and from slot
      ''' VALUE13.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_VALUE13")>
      Public Property UNITDECIMAL As Integer
        Get
          Return [Get](Of Integer)(CType(_container, AKTEST07View).UNITDECIMALColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, AKTEST07View).UNITDECIMALColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE14")>
      Public Property UNITMIN As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).UNITMINColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).UNITMINColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE15")>
      Public Property UNITMAX As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).UNITMAXColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).UNITMAXColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE16")>
      Public Property USEUNITMIN As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).USEUNITMINColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).USEUNITMINColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE17")>
      Public Property USEUNITMAX As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).USEUNITMAXColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).USEUNITMAXColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE18")>
      Public Property CURRENCYID As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).CURRENCYIDColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).CURRENCYIDColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE19")>
      Public Property ISATTRIBUTE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).ISATTRIBUTEColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).ISATTRIBUTEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE20")>
      Public Property COLORGRADIENT As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).COLORGRADIENTColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).COLORGRADIENTColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE21")>
      Public Property UNITIDVALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).UNITIDVALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).UNITIDVALUEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE22")>
      Public Property WITHCOLORSCALE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).WITHCOLORSCALEColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).WITHCOLORSCALEColumn, value)
        End Set
      End Property
      <DisplayName("COMBOBOXDEF_VALUE23")>
      Public Property ONLYONCE As Boolean
        Get
          Return [Get](Of Boolean)(CType(_container, AKTEST07View).ONLYONCEColumn)
        End Get
        Set(value As Boolean)
          [Set](CType(_container, AKTEST07View).ONLYONCEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' COMBOVARFIELD columns follow the same display scheme: VALUE is shown as
      ''' COMBOVARFIELD_DESC, and VALUEDB further down as COMBOVARFIELD.
      ''' </summary>
      <DisplayName("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOVARFIELD_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOVARFIELD_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOVARFIELD_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes VALUEDB through the view column. Unlike AKTEST07Row.COMBOVARFIELD, this
      ''' setter does not compare first, and it writes only VALUEDB, not VALUE.
      ''' </summary>
      <DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          Return [Get](Of String)(CType(_container, AKTEST07View).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, AKTEST07View).COMBOVARFIELD_VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class
End Namespace
