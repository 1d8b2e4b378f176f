' Builds a typed view over CUBEST02 records whose columns map onto three stored tables: the
' CUBEST02 table itself, its COMBOVARFIELD child table and its COMBOBOXDEF child table, whose
' generic VALUE1 to VALUE23 strings are exposed under named columns, some as Boolean or Int32.
' CUBEST02Table defines the eight stored columns. When it is built with a CUBE parent table, it
' also creates both child tables and relates its PKEY to their REFPKEY. CUBEST02Row reaches its
' children through an index on REFPKEY and can create missing children on demand. CreateColumns
' binds each view column to one source column, and CUBEST02RowView reads and writes row values
' through those bindings.
Imports System.ComponentModel
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ValueConverter
Imports ObroFen.Data
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Interfaces
Imports PatConstants


Namespace BaseTypes.PI.CUBE
Partial Public Class CUBEST02View
    Inherits ObroFen.Data.Specialized.ModelView

    #Region "Columns"
    ''' <summary>
    ''' View-side column objects, one for each value property of CUBEST02RowView. Each stays Nothing
    ''' until CreateColumns assigns it, and the public ...Column properties below simply hand back
    ''' these fields.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    Protected _COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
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
    ''' From here on the Boolean and Int32 columns pair a typed view value with a String held in
    ''' COMBOBOXDEF. The converter that bridges the two types is supplied per column in
    ''' CreateColumns.
    ''' </summary>
    Protected _WITHDATEColumn As ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As ModelColumn(Of Boolean, String)
    Protected _ATRTYPEColumn As ModelColumn(Of Int32, String)
    Protected _UNITIDColumn As ModelColumn(Of String, String)
    Protected _UNITDECIMALColumn As ModelColumn(Of Int32, String)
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
    ''' Fetches the three source tables by name from _tables and casts each to its typed class. It
    ''' then creates every view column over exactly one source column and registers it in Columns,
    ''' in declaration order: 2 from CUBEST02, 5 from COMBOVARFIELD and 28 from COMBOBOXDEF, 35 in
    ''' all. A name that resolves to Nothing casts to Nothing and throws at the first column access.
    ''' A table of another class makes CType throw.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' ct0 is the CUBEST02 table itself, the only source for the two values the record stores
        ' directly, COMBOBOXVALUE and COMBODATE.
        Dim ct0 As CUBEST02Table = CType(_tables.Value("CUBEST02"), CUBEST02Table)
        ' ct1 is the COMBOVARFIELD child table declared further down in this class. ct2 is the
        ' COMBOBOXDEF child table whose class is nested in COMBOBOXDEFView.
        Dim ct1 As COMBOVARFIELDTable = CType(_tables.Value("COMBOVARFIELD"), COMBOVARFIELDTable)
        Dim ct2 As COMBOBOXDEFView.COMBOBOXDEFTable = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
        ' The first constructor argument is the view column name, and the second is the stored
        ' column it reads and writes. The string type parameters appear on both sides, so no
        ' converter is needed.
        _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", ct0.COMBOBOXVALUEColumn)
        Columns.Add(_COMBOBOXVALUEColumn)
        _COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("COMBODATE", ct0.COMBODATEColumn)
        Columns.Add(_COMBODATEColumn)
        ' COMBOVARFIELD and COMBOBOXDEF both have VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ' and VALUEDB columns. The COMBOVARFIELD_ and COMBOBOXDEF_ prefixes keep the ten view
        ' column names distinct.
        _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", ct1.VALUEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEColumn)
        _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", ct1.VALUEFICColumn)
        Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
        _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", ct1.VALUEQMODEColumn)
        Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
        _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", ct1.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", ct1.VALUEDBColumn)
        Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
        _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", ct2.VALUEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEColumn)
        _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", ct2.VALUEFICColumn)
        Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
        _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", ct2.VALUEQMODEColumn)
        Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
        _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", ct2.VALUEINFOCONDPARAMColumn)
        Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", ct2.VALUEDBColumn)
        Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
        ' COMBOBOXDEF's generic VALUE1 to VALUE23 columns are mapped in order onto named view
        ' columns from here on. The digit after VALUE is the only link between a name and its
        ' storage slot, so renumbering on either side changes what the matching row view property
        ' reads.
        _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", ct2.VALUE1Column)
        Columns.Add(_NULLALLOWEDColumn)
        _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", ct2.VALUE2Column)
        Columns.Add(_INSTEADOFNULLColumn)
        _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", ct2.VALUE3Column)
        Columns.Add(_GALBETOColumn)
        _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", ct2.VALUE4Column)
        Columns.Add(_SQMODEColumn)
        _LKEYColumn = New ModelColumn(Of String, String)("LKEY", ct2.VALUE5Column)
        Columns.Add(_LKEYColumn)
        _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", ct2.VALUE6Column)
        Columns.Add(_VFCNTXColumn)
        _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", ct2.VALUE7Column)
        Columns.Add(_VFMODEColumn)
        ' WITHDATE is Boolean in the view but String in VALUE8, converted by a new
        ' StringBooleanConverter. Every Boolean column in this method passes False as the last
        ' argument; there are nine of them: VALUE8, 9, 10, 16, 17, 19, 20, 22 and 23.
        _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", ct2.VALUE8Column, New StringBooleanConverter(), False)
        Columns.Add(_WITHDATEColumn)
        _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", ct2.VALUE9Column, New StringBooleanConverter(), False)
        Columns.Add(_WITHREFERENCEColumn)
        _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", ct2.VALUE10Column, New StringBooleanConverter(), False)
        Columns.Add(_PROTECTColumn)
        ' ATRTYPE, like UNITDECIMAL from VALUE13 below, is an Int32 over a String slot, converted
        ' by StringInt32Converter with 0 as the last argument. These two are the only Int32
        ' columns.
        _ATRTYPEColumn = New ModelColumn(Of Int32, String)("ATRTYPE", ct2.VALUE11Column, New StringInt32Converter(), 0)
        Columns.Add(_ATRTYPEColumn)
        _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", ct2.VALUE12Column)
        Columns.Add(_UNITIDColumn)
        _UNITDECIMALColumn = New ModelColumn(Of Int32, String)("UNITDECIMAL", ct2.VALUE13Column, New StringInt32Converter(), 0)
        Columns.Add(_UNITDECIMALColumn)
        ' UNITMIN and UNITMAX stay String in the view, while the USEUNITMIN and USEUNITMAX flags
        ' that follow are Boolean. Any numeric reading of the limits is left to their users.
        _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", ct2.VALUE14Column)
        Columns.Add(_UNITMINColumn)
        _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", ct2.VALUE15Column)
        Columns.Add(_UNITMAXColumn)
        _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", ct2.VALUE16Column, New StringBooleanConverter(), False)
        Columns.Add(_USEUNITMINColumn)
        _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", ct2.VALUE17Column, New StringBooleanConverter(), False)
        Columns.Add(_USEUNITMAXColumn)
        ' CURRENCYID from VALUE18 is another plain string slot and has no converter.
        _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", ct2.VALUE18Column)
        Columns.Add(_CURRENCYIDColumn)
        _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", ct2.VALUE19Column, New StringBooleanConverter(), False)
        Columns.Add(_ISATTRIBUTEColumn)
        _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", ct2.VALUE20Column, New StringBooleanConverter(), False)
        Columns.Add(_COLORGRADIENTColumn)
        ' UNITIDVALUE reads VALUE21 and is a separate column from UNITID, which reads VALUE12.
        ' Both stay String.
        _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", ct2.VALUE21Column)
        Columns.Add(_UNITIDVALUEColumn)
        _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", ct2.VALUE22Column, New StringBooleanConverter(), False)
        Columns.Add(_WITHCOLORSCALEColumn)
        ' ONLYONCE takes the last slot, VALUE23. A new COMBOBOXDEF slot would need a field, a
        ' mapping here, an accessor and a row view property.
        _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", ct2.VALUE23Column, New StringBooleanConverter(), False)
        Columns.Add(_ONLYONCEColumn)
    End Sub
    ''' <summary>
    ''' These accessors return the column objects, not row values; row values go through
    ''' CUBEST02RowView. Each returns whatever CreateColumns assigned, or Nothing before that runs.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXVALUEColumn
        End Get
    End Property
    Public ReadOnly Property COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
        Get
            Return _COMBODATEColumn
        End Get
    End Property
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
    ''' The accessors from here on cover the COMBOBOXDEF VALUE1 to VALUE23 slots. Which slot each
    ''' one reads is fixed only in CreateColumns.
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
    Public ReadOnly Property ATRTYPEColumn As ModelColumn(Of Int32, String)
        Get
            Return _ATRTYPEColumn
        End Get
    End Property
    Public ReadOnly Property UNITIDColumn As ModelColumn(Of String, String)
        Get
            Return _UNITIDColumn
        End Get
    End Property
    Public ReadOnly Property UNITDECIMALColumn As ModelColumn(Of Int32, String)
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
    ''' Keeps the base registration for the given loadable and also registers this view with the
    ''' COMBOBOXDEF table taken from Tables. The view is therefore hooked to loads of the table that
    ''' feeds 28 of its 35 columns. No such extra call is made here for COMBOVARFIELD.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
        MyBase.AddLoadedHandler(loadable)
        ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("COMBOBOXDEF"))
    End Sub
    #End Region

    #Region "New"

    ''' <summary>
    ''' Builds a top-level view over a whole CUBEST02 table. The other four constructors scope the
    ''' view to a parent row through a relation. All five pass the same view name, CUBE_CUBEST02.
    ''' </summary>
    Public Sub New(ByVal mt As CUBEST02Table)
        MyBase.New("CUBE_CUBEST02", mt)
    End Sub

    ''' <summary>
    ''' The parent may be a CUBE row view or, in the next overload, a CUBE data row.
    ''' CUBEST02Table.CreateView picks the overload by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEView.CUBERowView, ByVal relation As ModelRelation)
        MyBase.New("CUBE_CUBEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEView.CUBETable.CUBERow, ByVal relation As ModelRelation)
        MyBase.New("CUBE_CUBEST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A CUBEST02 row, as a view or as a data row, can also act as the parent, so a view of this
    ''' kind can be nested under one of its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As CUBEST02RowView, ByVal relation As ModelRelation)
        MyBase.New("CUBE_CUBEST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As CUBEST02Table.CUBEST02Row, ByVal relation As ModelRelation)
        MyBase.New("CUBE_CUBEST02", parentRow, relation)
    End Sub

    #End Region 'New

    #Region "NewRow"
    ''' <summary>
    ''' Wraps each inner data row in a CUBEST02RowView bound to this view, which is where the row
    ''' view's _container comes from. An inner row of another class makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New CUBEST02RowView(Me, CType(innerRow, CUBEST02Table.CUBEST02Row))
    End Function

    ''' <summary>
    ''' Reports CUBEST02RowView, the same class that NewRow builds, so both must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(CUBEST02RowView)
        End Get
    End Property
    #End Region 'NewRow

    #Region "CUBEST02Table"

    ''' <summary>
    ''' Stored table for CUBEST02 records, with PKEY as primary key. The full constructor also
    ''' creates two child tables, COMBOBOXDEF and COMBOVARFIELD, whose REFPKEY holds the PKEY of the
    ''' owning row. The nested CUBEST02Row gives typed access to the record and to those children.
    ''' </summary>
    Public Class CUBEST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        #Region "Columns"

        ''' <summary>
        ''' The column objects are ReadOnly fields, so only the constructors can assign them.
        ''' AddColumns reads these fields, so each constructor creates all eight before calling it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only column here built with a second argument, 0. The child-row indexer below
        ''' writes IDX on the COMBOBOXDEF rows it creates.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly COMBOBOXVALUEColumn As ModelColumn(Of String)
        Public ReadOnly COMBODATEColumn As ModelColumn(Of DateTime)

        #End Region

        #Region "New"
        ''' <summary>
        ''' This parameterless form is the one Clone uses. It builds and registers the eight columns
        ''' but creates no child tables and no relations.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CUBEST02")
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE")
            COMBODATEColumn = New ModelColumn(Of DateTime)("COMBODATE")

            AddColumns()
            ' In both constructors InitClass runs last, after every column is registered.
            InitClass()

        End Sub

        ''' <summary>
        ''' Full form attached to a CUBE parent table, and the order of steps matters. Columns come
        ''' first so that Columns.Column("PKEY") finds PKEY. The child tables come next so that
        ''' Column("COMBOBOXDEF", ...) and Column("COMBOVARFIELD", ...) can find them. InitClass
        ''' runs at the end.
        ''' </summary>
        Public Sub New(ByVal parentTable As CUBEView.CUBETable)
            MyBase.New("CUBEST02", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            COMBOBOXVALUEColumn = New ModelColumn(Of String)("COMBOBOXVALUE")
            COMBODATEColumn = New ModelColumn(Of DateTime)("COMBODATE")

            AddColumns()

            ' Must run before the two CreateRelation calls, because both look up a child table by
            ' name.
            CreateChildTables()

            ' Both relations join this table's PKEY to the child's REFPKEY, each with the flag
            ' True. The relation for COMBOBOXDEF has the table's own name, but the one for
            ' COMBOVARFIELD is named CUBEST02_COMBOVARFIELD, so code that fetches a relation by
            ' name must use these exact strings.
            CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
            CreateRelation("CUBEST02_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)

            InitClass()

        End Sub

        ''' <summary>
        ''' Passes InitClone a table built by the parameterless constructor. That table has no child
        ''' tables or relations of its own, so anything further in the copy comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CUBEST02Table())
        End Function

        ''' <summary>
        ''' Both constructors call this once after creating the fields. The order of the Add calls
        ''' is the order of the table's columns.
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

        ''' <summary>
        ''' A subclass can override this, but the constructor still creates relations to tables
        ''' named COMBOBOXDEF and COMBOVARFIELD right afterwards, so an override must still provide
        ''' both.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim chtab1 As COMBOBOXDEFView.COMBOBOXDEFTable
            ' The locals are not used again. Each child constructor receives Me, and the later
            ' lookups by name rely on those constructors having attached the new tables to this
            ' one.
            chtab1 = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)

            Dim chtab2 As COMBOVARFIELDTable
            chtab2 = New COMBOVARFIELDTable(Me)

        End Sub
        #End Region

        #Region "CreateView"

        ''' <summary>
        ''' Chooses a CUBEST02View constructor from the runtime type of parentRow. Nothing gives a
        ''' view over the whole table, and each of the four known parent row types gives a view
        ''' related through parentRelation. Example: a CUBEST02RowView parent fails the first two
        ''' type tests, matches the third and yields a view nested under that row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then Return New CUBEST02View(Me)
            If TypeOf parentRow Is CUBEView.CUBERowView Then Return New CUBEST02View(DirectCast(parentRow, CUBEView.CUBERowView), parentRelation)
            If TypeOf parentRow Is CUBEView.CUBETable.CUBERow Then Return New CUBEST02View(DirectCast(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
            If TypeOf parentRow Is CUBEST02View.CUBEST02RowView Then Return New CUBEST02View(DirectCast(parentRow, CUBEST02View.CUBEST02RowView), parentRelation)
            If TypeOf parentRow Is CUBEST02View.CUBEST02Table.CUBEST02Row Then Return New CUBEST02View(DirectCast(parentRow, CUBEST02View.CUBEST02Table.CUBEST02Row), parentRelation)

            ' Any other parent row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)

        End Function

        #End Region

        #Region "NewRow"
        ''' <summary>
        ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before anyone
        ''' adds it. Callers that need another key overwrite PKEY afterwards, as the child helpers
        ''' in CUBEST02Row do for the rows they create.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

        ''' <summary>
        ''' Creates and keys the row but does not add it to the table; callers add it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New CUBEST02Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CUBEST02Row)
            End Get
        End Property

        #End Region 'NewRow

        #Region "TableKind"
        ''' <summary>
        ''' Reports ChildTable, whereas COMBOVARFIELDTable below reports VarFieldTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ChildTable
            End Get
        End Property
        #End Region 'TableKind

        #Region "CUBEST02Row"

        ''' <summary>
        ''' Typed data row of CUBEST02Table. Each property casts _container to CUBEST02Table to
        ''' reach its column field, so the row must belong to that class or a subclass of it.
        ''' </summary>
        Public Class CUBEST02Row
            Inherits ObroFen.Data.ModelRow


            Public Sub New(ByVal table As CUBEST02Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Children store this value in their REFPKEY, and both child lookups below search the
            ''' index by it. Changing PKEY after children exist therefore stops those lookups from
            ''' finding them.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX reads through a column built with 0 as its second argument. For COMBOBOXDEF
            ''' children created by the indexer below, IDX records the position at which each was
            ''' appended.
            ''' </summary>
            Public Property IDX As Int32
                Get
                    Return [Get](CType(_container, CUBEST02Table).IDXColumn)
                End Get
                Set(value As Int32)
                    [Set](CType(_container, CUBEST02Table).IDXColumn, value)
                End Set
            End Property

            Public Property COMBOBOXVALUE As String
                Get
                    Return [Get](CType(_container, CUBEST02Table).COMBOBOXVALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, CUBEST02Table).COMBOBOXVALUEColumn, value)
                End Set
            End Property

            Public Property COMBODATE As DateTime
                Get
                    Return [Get](CType(_container, CUBEST02Table).COMBODATEColumn)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, CUBEST02Table).COMBODATEColumn, value)
                End Set
            End Property

            #Region "COMBOBOXDEFRow"

            ''' <summary>
            ''' Default indexed property, so row(i) and row(i, True) both reach it. It fetches this
            ''' row's COMBOBOXDEF children and returns the one at position rowIndex. With ensureRow
            ''' True it first appends rows until that position exists. Example: with one child and
            ''' rowIndex 3, it adds rows with IDX 1, 2 and 3 and returns the last one, whose IDX
            ''' equals rowIndex.
            ''' </summary>
            Default Public ReadOnly Property COMBOBOXDEF_Row(rowIndex As Int32, Optional ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                Get
                    Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable
                    ' Resolves the child table by the name CreateChildTables gave it and casts it
                    ' to the COMBOBOXDEF table class.
                    childTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
                    Dim childRows As ModelRowCollection
                    ' The index on REFPKEY gives the children whose REFPKEY equals this row's
                    ' PKEY. The existing-row case picks by position in this collection, not by
                    ' IDX.
                    childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                    'Fall1: geforderte Zeile bereits in Childrowcollection
                    If childRows.Count > rowIndex Then Return CType(childRows(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)

                    'Fall2: Zeile neu anlegen und ab Zeile nummerieren
                    Dim Row As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    ' When ensureRow is False and there are too few children, the result is
                    ' Nothing, so callers that do not pass True must test for it.
                    If ensureRow Then
                        ' Each pass appends one child. The loop ends only because childRows, taken
                        ' from the index, grows as AddRow adds rows, until its count exceeds
                        ' rowIndex.
                        Do
                            Row = CType(childTable.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                            ' A GUID in "N" format, 32 hex digits without hyphens, replaces the
                            ' key that NewRow gave the row. REFPKEY then ties the row to this
                            ' parent.
                            Row.PKEY = Guid.NewGuid.ToString("N")
                            Row.REFPKEY = PKEY
                            ' IDX takes the count before the add. New rows therefore continue the
                            ' sequence 0, 1, 2 and so on only if the existing children were
                            ' numbered the same way.
                            Row.IDX = childRows.Count
                            childTable.AddRow(Row)
                        Loop Until childRows.Count > rowIndex
                        ' The last row created is the one at position rowIndex, because the loop
                        ' stops as soon as that position exists.
                        Return (Row)
                    Else
                        'Fall3: Aufruf einer nichtexistenten Zeile mit ensureRow=False
                        Return Nothing
                    End If

                End Get
            End Property

            ''' <summary>
            ''' Lists the existing COMBOBOXDEF children through the same REFPKEY index, typed as
            ''' COMBOBOXDEF rows. Unlike the indexer, it never creates rows.
            ''' </summary>
            Public ReadOnly Property COMBOBOXDEF_Rows As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                Get

                    Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable
                    childTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)

                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)

                End Get

            End Property

            #End Region

            #Region "COMBOVARFIELDRow"

            ''' <summary>
            ''' Returns this row's first COMBOVARFIELD child. When there is none, it creates one
            ''' with a fresh GUID key and REFPKEY set to this row's PKEY, and adds it, so even
            ''' reading this property can add a row. IDX is not set on the new row.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_Row() As CUBEST02View.COMBOVARFIELDTable.COMBOVARFIELDRow
                Get

                    Dim childTable As CUBEST02View.COMBOVARFIELDTable
                    childTable = CType(GetSafeChildTableProperties("COMBOVARFIELD"), CUBEST02View.COMBOVARFIELDTable)
                    Dim childRows As ModelRowCollection
                    childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                    ' The Integer count converts to Boolean, so any count above zero returns the
                    ' first child. Children beyond the first are never reached through this
                    ' property.
                    If childRows.Count Then Return CType(childRows(0), CUBEST02View.COMBOVARFIELDTable.COMBOVARFIELDRow)

                    Dim newRow As CUBEST02View.COMBOVARFIELDTable.COMBOVARFIELDRow
                    newRow = CType(childTable.NewRow, CUBEST02View.COMBOVARFIELDTable.COMBOVARFIELDRow)
                    newRow.PKEY = Guid.NewGuid.ToString("N")
                    newRow.REFPKEY = PKEY
                    childTable.AddRow(newRow)

                    Return newRow

                End Get
            End Property

            ''' <summary>
            ''' Stores its value in the child's VALUEDB. Both the getter and the setter go through
            ''' COMBOVARFIELD_Row, so either one can create the child row.
            ''' </summary>
            Public Property COMBOVARFIELD() As String
                Get
                    Return Me.COMBOVARFIELD_Row.VALUEDB
                End Get
                Set(Value As String)
                    With Me.COMBOVARFIELD_Row
                        ' Writes only when Compare.String reports the two values as different, and
                        ' then copies the same value into VALUE, which COMBOVARFIELD_DESC returns.
                        ' Example: with VALUEDB "A", setting "B" makes both VALUEDB and VALUE "B".
                        ' Setting "B" again writes nothing and leaves VALUE as it is.
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                        End If
                    End With
                End Set

            End Property

            ''' <summary>
            ''' Reading this property also goes through COMBOVARFIELD_Row, so it too may create the
            ''' child row.
            ''' </summary>
            Public ReadOnly Property COMBOVARFIELD_DESC As String
                Get
                    Return Me.COMBOVARFIELD_Row.VALUE
                End Get

            End Property

            #End Region

        End Class

        #End Region

    End Class

    #End Region

    #Region "COMBOVARFIELDTable"

    ''' <summary>
    ''' Stored child table for the value records of a CUBEST02 row, linked to it through REFPKEY. It
    ''' has eight columns and no child tables of its own, and it reports itself as VarFieldTable.
    ''' </summary>
    Public Class COMBOVARFIELDTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Parameterless form used by Clone. The column fields are declared further down; a
        ''' constructor may assign ReadOnly fields wherever in the class they are declared.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOVARFIELD")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' CUBEST02Table.CreateChildTables calls this form, passing itself as the parent. The
        ''' parent's relation CUBEST02_COMBOVARFIELD then joins on the REFPKEY column created here.
        ''' </summary>
        Public Sub New(ByVal parentTable As CUBEST02Table)
            MyBase.New("COMBOVARFIELD", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Gives InitClone a table built by the parameterless constructor, which has columns but no
        ''' parent table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOVARFIELDTable())
        End Function


        #Region "Columns"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Int32)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Both constructors call this after creating all eight column fields. The order of the Add
        ''' calls fixes the column order.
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

        #End Region

        #Region "NewRow"
        ''' <summary>
        ''' Seeds PKEY with the RowIdentifier. CUBEST02Row.COMBOVARFIELD_Row then overwrites it with
        ''' a GUID for the child rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result

        End Function

        ''' <summary>
        ''' Creates and keys a row without adding it; the caller adds it with AddRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New COMBOVARFIELDTable.COMBOVARFIELDRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOVARFIELDTable.COMBOVARFIELDRow)
            End Get
        End Property

        #End Region 'NewRow

        #Region "TableKind"
        ''' <summary>
        ''' Reports VarFieldTable, which sets this table apart from the ChildTable kind reported by
        ''' CUBEST02Table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.VarFieldTable
            End Get
        End Property
        #End Region 'TableKind

        #Region "Rowklasse"

        ''' <summary>
        ''' Typed data row of COMBOVARFIELDTable. Each property casts _container to that class to
        ''' reach its column field.
        ''' </summary>
        Public Class COMBOVARFIELDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As COMBOVARFIELDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX() As Int32
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).IDXColumn)
                End Get
                Set(Value As Int32)
                    [Set](CType(_container, COMBOVARFIELDTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's COMBOVARFIELD setter keeps VALUEDB and VALUE equal. Writing either
            ''' one here does not touch the other.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, COMBOVARFIELDTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

        #End Region 'Rowklasse

    End Class

    #End Region

    #Region "CUBEST02RowView"

    Partial Public Class CUBEST02RowView
        Inherits ModelRowView

        ''' <summary>
        ''' Row wrapper built by CUBEST02View.NewRow. Each property reads or writes through a view
        ''' column created in CreateColumns, reached by casting _container to CUBEST02View.
        ''' DisplayName from System.ComponentModel gives the label that binding-aware UI shows,
        ''' which is not always the property name.
        ''' </summary>
        <DisplayName("COMBOBOXVALUE")>
        Public Property COMBOBOXVALUE As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXVALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXVALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBODATE")>
        Public Property COMBODATE As DateTime
            Get
                Return [Get](CType(_container, CUBEST02View).COMBODATEColumn)
            End Get
            Set(value As DateTime)
                [Set](CType(_container, CUBEST02View).COMBODATEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label COMBOVARFIELD_DESC matches the data row property that returns VALUE, while the
        ''' property name follows the view column name.
        ''' </summary>
        <DisplayName("COMBOVARFIELD_DESC")>
        Public Property COMBOVARFIELD_VALUE As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEFIC")>
        Public Property COMBOVARFIELD_VALUEFIC As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEQMODE")>
        Public Property COMBOVARFIELD_VALUEQMODE As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
        Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The label COMBOVARFIELD matches the data row property backed by VALUEDB. This property
        ''' writes only through its own view column and does not itself copy the value into VALUE,
        ''' as the data row's setter does.
        ''' </summary>
        <DisplayName("COMBOVARFIELD")>
        Public Property COMBOVARFIELD_VALUEDB As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOVARFIELD_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' As with COMBOVARFIELD, the COMBOBOXDEF VALUE column is labelled with a _DESC suffix, and
        ''' its VALUEDB column below gets the bare table name.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_DESC")>
        Public Property COMBOBOXDEF_VALUE As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("COMBOBOXDEF_VALUEFIC")>
        Public Property COMBOBOXDEF_VALUEFIC As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUEQMODE")>
        Public Property COMBOBOXDEF_VALUEQMODE As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
        Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled COMBOBOXDEF and backed by the COMBOBOXDEF VALUEDB column, which mirrors the
        ''' labelling of COMBOVARFIELD_VALUEDB.
        ''' </summary>
        <DisplayName("COMBOBOXDEF")>
        Public Property COMBOBOXDEF_VALUEDB As String
            Get
                Return [Get](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).COMBOBOXDEF_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here on each label names the COMBOBOXDEF slot, VALUE1 to VALUE23, that
        ''' CreateColumns maps behind the property. A label and its mapping must therefore change
        ''' together.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE1")>
        Public Property NULLALLOWED As String
            Get
                Return [Get](CType(_container, CUBEST02View).NULLALLOWEDColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).NULLALLOWEDColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE2")>
        Public Property INSTEADOFNULL As String
            Get
                Return [Get](CType(_container, CUBEST02View).INSTEADOFNULLColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).INSTEADOFNULLColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE3")>
        Public Property GALBETO As String
            Get
                Return [Get](CType(_container, CUBEST02View).GALBETOColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).GALBETOColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE4")>
        Public Property SQMODE As String
            Get
                Return [Get](CType(_container, CUBEST02View).SQMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).SQMODEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE5")>
        Public Property LKEY As String
            Get
                Return [Get](CType(_container, CUBEST02View).LKEYColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).LKEYColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE6")>
        Public Property VFCNTX As String
            Get
                Return [Get](CType(_container, CUBEST02View).VFCNTXColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).VFCNTXColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE7")>
        Public Property VFMODE As String
            Get
                Return [Get](CType(_container, CUBEST02View).VFMODEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).VFMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the first Boolean property. Boolean properties read and write a String slot
        ''' through the StringBooleanConverter given to their column in CreateColumns.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE8")>
        Public Property WITHDATE As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).WITHDATEColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).WITHDATEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE9")>
        Public Property WITHREFERENCE As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).WITHREFERENCEColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).WITHREFERENCEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE10")>
        Public Property PROTECT As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).PROTECTColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).PROTECTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ATRTYPE is an Int32 over slot VALUE11, converted by StringInt32Converter with 0 passed
        ''' to its column.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE11")>
        Public Property ATRTYPE As Int32
            Get
                Return [Get](CType(_container, CUBEST02View).ATRTYPEColumn)
            End Get
            Set(value As Int32)
                [Set](CType(_container, CUBEST02View).ATRTYPEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE12")>
        Public Property UNITID As String
            Get
                Return [Get](CType(_container, CUBEST02View).UNITIDColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).UNITIDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' UNITDECIMAL is the other Int32 property, over slot VALUE13 with the same kind of
        ''' converter.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE13")>
        Public Property UNITDECIMAL As Int32
            Get
                Return [Get](CType(_container, CUBEST02View).UNITDECIMALColumn)
            End Get
            Set(value As Int32)
                [Set](CType(_container, CUBEST02View).UNITDECIMALColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' UNITMIN and UNITMAX stay String, even though the Boolean USEUNITMIN and USEUNITMAX flags
        ''' that follow are converted.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE14")>
        Public Property UNITMIN As String
            Get
                Return [Get](CType(_container, CUBEST02View).UNITMINColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).UNITMINColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE15")>
        Public Property UNITMAX As String
            Get
                Return [Get](CType(_container, CUBEST02View).UNITMAXColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).UNITMAXColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE16")>
        Public Property USEUNITMIN As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).USEUNITMINColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).USEUNITMINColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE17")>
        Public Property USEUNITMAX As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).USEUNITMAXColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).USEUNITMAXColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' CURRENCYID is a plain String over VALUE18 and has no converter.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE18")>
        Public Property CURRENCYID As String
            Get
                Return [Get](CType(_container, CUBEST02View).CURRENCYIDColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).CURRENCYIDColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE19")>
        Public Property ISATTRIBUTE As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).ISATTRIBUTEColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).ISATTRIBUTEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE20")>
        Public Property COLORGRADIENT As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).COLORGRADIENTColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).COLORGRADIENTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' UNITIDVALUE is String over VALUE21 and is separate from UNITID, which uses VALUE12.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE21")>
        Public Property UNITIDVALUE As String
            Get
                Return [Get](CType(_container, CUBEST02View).UNITIDVALUEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, CUBEST02View).UNITIDVALUEColumn, value)
            End Set
        End Property

        <DisplayName("COMBOBOXDEF_VALUE22")>
        Public Property WITHCOLORSCALE As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).WITHCOLORSCALEColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).WITHCOLORSCALEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ONLYONCE uses VALUE23, the last COMBOBOXDEF slot that CreateColumns maps.
        ''' </summary>
        <DisplayName("COMBOBOXDEF_VALUE23")>
        Public Property ONLYONCE As Boolean
            Get
                Return [Get](CType(_container, CUBEST02View).ONLYONCEColumn)
            End Get
            Set(value As Boolean)
                [Set](CType(_container, CUBEST02View).ONLYONCEColumn, value)
            End Set
        End Property

    End Class

    #End Region

End Class
End Namespace
