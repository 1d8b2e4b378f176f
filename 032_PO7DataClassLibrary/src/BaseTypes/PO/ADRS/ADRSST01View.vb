' Defines a composite model view over the ADRSST01 table and its two child tables, COMBOBOXDEF and
' COMBOVARFIELD, and presents their columns side by side as typed row-view properties.
' ADRSST01Table holds the base rows. When it is built under an ADRS parent table, it creates both
' child tables and links each one through a relation from its PKEY to the child's REFPKEY.
' ADRSST01View.CreateColumns maps view columns onto columns of all three tables, and value
' converters turn COMBOBOXDEF's string VALUE1 to VALUE23 columns into named String, Boolean or
' Integer columns. ADRSST01Row reaches its child rows through an index lookup on REFPKEY equal to
' its own PKEY and creates them on demand; ADRSST01RowView reads and writes through the view's
' columns.
Imports System.ComponentModel
Imports ObroFen

Imports Pat = PatConstants
Imports Gen = System.Collections.Generic
Imports Col = ObroFen.Data.Collections
Imports Intf = ObroFen.Interfaces
Imports Dat = ObroFen.Data
Imports Gen2 = ObroFen.Data.Generic
Imports Specializeds = ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS

  ''' <summary>
  ''' A view named ADRS_ADRSST01 whose rows are ADRSST01RowView objects wrapping ADRSST01Row rows,
  ''' so that one row view carries values from the base row and from both child tables.
  ''' </summary>
  Public Class ADRSST01View
    Inherits Specializeds.ModelView

    ''' <summary>
    ''' View columns built by CreateColumns; each stays Nothing until that method assigns it, and
    ''' the read-only properties below return these fields as they are. Where the two type arguments
    ''' differ, CreateColumns supplies a converter between them.
    ''' </summary>
    Protected _COMBOBOXVALUEColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBODATEColumn As Gen2.ModelColumn(Of DateTime, DateTime)
    Protected _COMBOCOMMENTColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As Gen2.ModelColumn(Of String, String)
    Protected _NULLALLOWEDColumn As Gen2.ModelColumn(Of String, String)
    Protected _INSTEADOFNULLColumn As Gen2.ModelColumn(Of String, String)
    Protected _GALBETOColumn As Gen2.ModelColumn(Of String, String)
    Protected _SQMODEColumn As Gen2.ModelColumn(Of String, String)
    Protected _LKEYColumn As Gen2.ModelColumn(Of String, String)
    Protected _VFCNTXColumn As Gen2.ModelColumn(Of String, String)
    Protected _VFMODEColumn As Gen2.ModelColumn(Of String, String)
    ''' <summary>
    ''' These Boolean and Integer view columns sit over COMBOBOXDEF string columns, and
    ''' CreateColumns gives each one a converter.
    ''' </summary>
    Protected _WITHDATEColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _WITHREFERENCEColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _PROTECTColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _ATRTYPEColumn As Gen2.ModelColumn(Of Integer, String)
    Protected _UNITIDColumn As Gen2.ModelColumn(Of String, String)
    Protected _UNITDECIMALColumn As Gen2.ModelColumn(Of Integer, String)
    Protected _UNITMINColumn As Gen2.ModelColumn(Of String, String)
    Protected _UNITMAXColumn As Gen2.ModelColumn(Of String, String)
    Protected _USEUNITMINColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _USEUNITMAXColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _CURRENCYIDColumn As Gen2.ModelColumn(Of String, String)
    Protected _ISATTRIBUTEColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _COLORGRADIENTColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _UNITIDVALUEColumn As Gen2.ModelColumn(Of String, String)
    Protected _WITHCOLORSCALEColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _ONLYONCEColumn As Gen2.ModelColumn(Of Boolean, String)
    Protected _COMBOVARFIELD_VALUEColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As Gen2.ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As Gen2.ModelColumn(Of String, String)

  #Region " CONSTRUCTORS "
    
    ''' <summary>
    ''' Root view over the whole given table, used by CreateView when there is no parent row; every
    ''' overload passes the same view name, ADRS_ADRSST01.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST01Table)
      MyBase.New("ADRS_ADRSST01", mt)
    End Sub
    
    ''' <summary>
    ''' The overloads that take a parent row and a relation are chosen by CreateView from the parent
    ''' row's runtime type, so a new parent row type needs both a constructor here and a branch
    ''' there.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Dat.ModelRelation)
      MyBase.New("ADRS_ADRSST01", parentRow, relation)
    End Sub
    
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Dat.ModelRelation)
      MyBase.New("ADRS_ADRSST01", parentRow, relation)
    End Sub
    
    ''' <summary>
    ''' A parent that is one of this view's own row types is accepted too, matching CreateView's
    ''' third and fourth branches.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST01RowView, ByVal relation As Dat.ModelRelation)
      MyBase.New("ADRS_ADRSST01", parentRow, relation)
    End Sub
    
    Public Sub New(ByVal parentRow As ADRSST01Table.ADRSST01Row, ByVal relation As Dat.ModelRelation)
      MyBase.New("ADRS_ADRSST01", parentRow, relation)
    End Sub
    
  #End Region ' CONSTRUCTORS

  #Region " METHODS "

    ''' <summary>
    ''' Builds every view column by pairing a view name with a source column from one of three
    ''' tables fetched from _tables by key. ADRSST01 and COMBOVARFIELD are the names those tables
    ''' pass to their base constructor, so renaming a table means changing the key here as well.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt_ADRSST01 As ADRSST01Table = _tables.Value("ADRSST01")
      Dim mt_COMBOBOXDEF As COMBOBOXDEFView.COMBOBOXDEFTable = _tables.Value("COMBOBOXDEF")
      Dim mt_COMBOVARFIELD As COMBOVARFIELDTable = _tables.Value("COMBOVARFIELD")
  
      ' Base columns of ADRSST01 keep their own names; these view names are what the
      ' ADRSST01RowView properties read through.
      _COMBOBOXVALUEColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXVALUE", mt_ADRSST01.COMBOBOXVALUEColumn)
      Columns.Add(_COMBOBOXVALUEColumn)
      ' COMBODATE is DateTime on both sides, so no converter is passed.
      _COMBODATEColumn = New Gen2.ModelColumn(Of DateTime, DateTime)("COMBODATE", mt_ADRSST01.COMBODATEColumn)
      Columns.Add(_COMBODATEColumn)
      _COMBOCOMMENTColumn = New Gen2.ModelColumn(Of String, String)("COMBOCOMMENT", mt_ADRSST01.COMBOCOMMENTColumn)
      Columns.Add(_COMBOCOMMENTColumn)
      ' COMBOBOXDEF columns get a COMBOBOXDEF_ prefix so they don't clash with the COMBOVARFIELD
      ' columns of the same names (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB) that
      ' are added at the end.
      _COMBOBOXDEF_VALUEColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt_COMBOBOXDEF.VALUEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt_COMBOBOXDEF.VALUEFICColumn)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt_COMBOBOXDEF.VALUEQMODEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt_COMBOBOXDEF.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New Gen2.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt_COMBOBOXDEF.VALUEDBColumn)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here, the numbered VALUE1 to VALUE23 columns of COMBOBOXDEF are exposed in order
      ' under their own view names; each number matches the COMBOBOXDEF_VALUEn display name of the
      ' row view property that reads it. For example, VALUE4Column becomes SQMODE, shown as
      ' COMBOBOXDEF_VALUE4.
      _NULLALLOWEDColumn = New Gen2.ModelColumn(Of String, String)("NULLALLOWED", mt_COMBOBOXDEF.VALUE1Column)
      Columns.Add(_NULLALLOWEDColumn)
      _INSTEADOFNULLColumn = New Gen2.ModelColumn(Of String, String)("INSTEADOFNULL", mt_COMBOBOXDEF.VALUE2Column)
      Columns.Add(_INSTEADOFNULLColumn)
      _GALBETOColumn = New Gen2.ModelColumn(Of String, String)("GALBETO", mt_COMBOBOXDEF.VALUE3Column)
      Columns.Add(_GALBETOColumn)
      _SQMODEColumn = New Gen2.ModelColumn(Of String, String)("SQMODE", mt_COMBOBOXDEF.VALUE4Column)
      Columns.Add(_SQMODEColumn)
      _LKEYColumn = New Gen2.ModelColumn(Of String, String)("LKEY", mt_COMBOBOXDEF.VALUE5Column)
      Columns.Add(_LKEYColumn)
      _VFCNTXColumn = New Gen2.ModelColumn(Of String, String)("VFCNTX", mt_COMBOBOXDEF.VALUE6Column)
      Columns.Add(_VFCNTXColumn)
      _VFMODEColumn = New Gen2.ModelColumn(Of String, String)("VFMODE", mt_COMBOBOXDEF.VALUE7Column)
      Columns.Add(_VFMODEColumn)
      ' StringBooleanConverter lets the string held in VALUE8 be read and written as a Boolean;
      ' every Boolean view column below uses the same converter.
      _WITHDATEColumn = New Gen2.ModelColumn(Of Boolean, String)("WITHDATE", mt_COMBOBOXDEF.VALUE8Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_WITHDATEColumn)
      _WITHREFERENCEColumn = New Gen2.ModelColumn(Of Boolean, String)("WITHREFERENCE", mt_COMBOBOXDEF.VALUE9Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_WITHREFERENCEColumn)
      _PROTECTColumn = New Gen2.ModelColumn(Of Boolean, String)("PROTECT", mt_COMBOBOXDEF.VALUE10Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_PROTECTColumn)
      ' StringInt32Converter does the same for Integer; ATRTYPE over VALUE11 and UNITDECIMAL over
      ' VALUE13 are the two columns that use it.
      _ATRTYPEColumn = New Gen2.ModelColumn(Of Integer, String)("ATRTYPE", mt_COMBOBOXDEF.VALUE11Column, New ValueConverter.StringInt32Converter)
      Columns.Add(_ATRTYPEColumn)
      _UNITIDColumn = New Gen2.ModelColumn(Of String, String)("UNITID", mt_COMBOBOXDEF.VALUE12Column)
      Columns.Add(_UNITIDColumn)
      _UNITDECIMALColumn = New Gen2.ModelColumn(Of Integer, String)("UNITDECIMAL", mt_COMBOBOXDEF.VALUE13Column, New ValueConverter.StringInt32Converter)
      Columns.Add(_UNITDECIMALColumn)
      ' UNITMIN and UNITMAX stay String with no converter, unlike UNITDECIMAL just above.
      _UNITMINColumn = New Gen2.ModelColumn(Of String, String)("UNITMIN", mt_COMBOBOXDEF.VALUE14Column)
      Columns.Add(_UNITMINColumn)
      _UNITMAXColumn = New Gen2.ModelColumn(Of String, String)("UNITMAX", mt_COMBOBOXDEF.VALUE15Column)
      Columns.Add(_UNITMAXColumn)
      _USEUNITMINColumn = New Gen2.ModelColumn(Of Boolean, String)("USEUNITMIN", mt_COMBOBOXDEF.VALUE16Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_USEUNITMINColumn)
      _USEUNITMAXColumn = New Gen2.ModelColumn(Of Boolean, String)("USEUNITMAX", mt_COMBOBOXDEF.VALUE17Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_USEUNITMAXColumn)
      _CURRENCYIDColumn = New Gen2.ModelColumn(Of String, String)("CURRENCYID", mt_COMBOBOXDEF.VALUE18Column)
      Columns.Add(_CURRENCYIDColumn)
      _ISATTRIBUTEColumn = New Gen2.ModelColumn(Of Boolean, String)("ISATTRIBUTE", mt_COMBOBOXDEF.VALUE19Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_ISATTRIBUTEColumn)
      _COLORGRADIENTColumn = New Gen2.ModelColumn(Of Boolean, String)("COLORGRADIENT", mt_COMBOBOXDEF.VALUE20Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_COLORGRADIENTColumn)
      _UNITIDVALUEColumn = New Gen2.ModelColumn(Of String, String)("UNITIDVALUE", mt_COMBOBOXDEF.VALUE21Column)
      Columns.Add(_UNITIDVALUEColumn)
      _WITHCOLORSCALEColumn = New Gen2.ModelColumn(Of Boolean, String)("WITHCOLORSCALE", mt_COMBOBOXDEF.VALUE22Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_WITHCOLORSCALEColumn)
      _ONLYONCEColumn = New Gen2.ModelColumn(Of Boolean, String)("ONLYONCE", mt_COMBOBOXDEF.VALUE23Column, New ValueConverter.StringBooleanConverter)
      Columns.Add(_ONLYONCEColumn)
      ' COMBOVARFIELD columns follow the same prefix scheme; COMBOVARFIELD_VALUEDB reads the same
      ' stored value that ADRSST01Row.COMBOVARFIELD writes.
      _COMBOVARFIELD_VALUEColumn = New Gen2.ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", mt_COMBOVARFIELD.VALUEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New Gen2.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", mt_COMBOVARFIELD.VALUEFICColumn)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New Gen2.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", mt_COMBOVARFIELD.VALUEQMODEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New Gen2.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", mt_COMBOVARFIELD.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New Gen2.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", mt_COMBOVARFIELD.VALUEDBColumn)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

    End Sub
    
    
    ''' <summary>
    ''' Keeps the base registration for the given loadable and also hooks this view to the
    ''' COMBOBOXDEF table, whose columns the view exposes.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As Intf.ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ' The CType to ILoadable throws at run time if the table under the COMBOBOXDEF key does not
      ' implement that interface.
      Dat.ModelView.AddLoadedHandler(Me, CType(Tables.Value("COMBOBOXDEF"), Intf.ILoadable))
    End Sub
 
    ''' <summary>
    ''' Wraps each inner table row in an ADRSST01RowView; the cast throws InvalidCastException when
    ''' the inner row is not an ADRSST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Dat.ModelRowBase) As Dat.ModelRowBase
      Return New ADRSST01RowView(Me, CType(innerRow, ADRSST01Table.ADRSST01Row))
    End Function

    ''' <summary>
    ''' Agrees with the type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADRSST01RowView)
      End Get
    End Property


  #End Region ' METHODS

  #Region " PROPERTIES "

    ''' <summary>
    ''' Public read-only access to the view columns; each one returns Nothing until CreateColumns
    ''' has assigned its backing field.
    ''' </summary>
    Public ReadOnly Property COMBOBOXVALUEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXVALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBODATEColumn As Gen2.ModelColumn(Of DateTime, DateTime)
      Get
        Return _COMBODATEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOCOMMENTColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOCOMMENTColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' NULLALLOWED through ONLYONCE expose COMBOBOXDEF's VALUE1 to VALUE23, in that order.
    ''' </summary>
    Public ReadOnly Property NULLALLOWEDColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _NULLALLOWEDColumn
      End Get
    End Property
    Public ReadOnly Property INSTEADOFNULLColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _INSTEADOFNULLColumn
      End Get
    End Property
    Public ReadOnly Property GALBETOColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _GALBETOColumn
      End Get
    End Property
    Public ReadOnly Property SQMODEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _SQMODEColumn
      End Get
    End Property
    Public ReadOnly Property LKEYColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _LKEYColumn
      End Get
    End Property
    Public ReadOnly Property VFCNTXColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _VFCNTXColumn
      End Get
    End Property
    Public ReadOnly Property VFMODEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _VFMODEColumn
      End Get
    End Property
    Public ReadOnly Property WITHDATEColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _WITHDATEColumn
      End Get
    End Property
    Public ReadOnly Property WITHREFERENCEColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _WITHREFERENCEColumn
      End Get
    End Property
    Public ReadOnly Property PROTECTColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _PROTECTColumn
      End Get
    End Property
    Public ReadOnly Property ATRTYPEColumn As Gen2.ModelColumn(Of Integer, String)
      Get
        Return _ATRTYPEColumn
      End Get
    End Property
    Public ReadOnly Property UNITIDColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _UNITIDColumn
      End Get
    End Property
    Public ReadOnly Property UNITDECIMALColumn As Gen2.ModelColumn(Of Integer, String)
      Get
        Return _UNITDECIMALColumn
      End Get
    End Property
    Public ReadOnly Property UNITMINColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _UNITMINColumn
      End Get
    End Property
    Public ReadOnly Property UNITMAXColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _UNITMAXColumn
      End Get
    End Property
    Public ReadOnly Property USEUNITMINColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMINColumn
      End Get
    End Property
    Public ReadOnly Property USEUNITMAXColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _USEUNITMAXColumn
      End Get
    End Property
    Public ReadOnly Property CURRENCYIDColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _CURRENCYIDColumn
      End Get
    End Property
    Public ReadOnly Property ISATTRIBUTEColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _ISATTRIBUTEColumn
      End Get
    End Property
    Public ReadOnly Property COLORGRADIENTColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _COLORGRADIENTColumn
      End Get
    End Property
    Public ReadOnly Property UNITIDVALUEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _UNITIDVALUEColumn
      End Get
    End Property
    Public ReadOnly Property WITHCOLORSCALEColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _WITHCOLORSCALEColumn
      End Get
    End Property
    Public ReadOnly Property ONLYONCEColumn As Gen2.ModelColumn(Of Boolean, String)
      Get
        Return _ONLYONCEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As Gen2.ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property


  #End Region ' PROPERTIES

  #Region " COMBOVARFIELD TABLE-DESC "

  ''' <summary>
  ''' ADRSST01Table
  ''' </summary>
  Public Class ADRSST01Table
    Inherits Specializeds.ModelTable

    ''' <summary>
    ''' Columns of the ADRSST01 table, which every row reads through the typed ADRSST01Row
    ''' properties. PKEY is flagged as primary key and InitRow fills it; the second constructor
    ''' argument is Nothing for the string columns, 0 for IDX and DateTime.MinValue for COMBODATE.
    ''' </summary>
    Public ReadOnly PKEYColumn As New Gen2.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New Gen2.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As New Gen2.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
    Public ReadOnly REFPKEYColumn As New Gen2.ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As New Gen2.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    Public ReadOnly IDXColumn As New Gen2.ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly COMBOBOXVALUEColumn As New Gen2.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
    Public ReadOnly COMBODATEColumn As New Gen2.ModelColumn(Of DateTime)("COMBODATE", DateTime.MinValue)
    Public ReadOnly COMBOCOMMENTColumn As New Gen2.ModelColumn(Of String)("COMBOCOMMENT", Nothing)

  #Region " CONSTRUCTORS "

    ''' <summary>
    ''' Parameterless constructor used by Clone; it adds the columns but builds no child tables or
    ''' relations, so the bare table has no COMBOBOXDEF or COMBOVARFIELD attached.
    ''' </summary>
    Protected Sub New()
      MyBase.New("ADRSST01")
      AddColumns
      InitClass()
    End Sub    
    
    ''' <summary>
    ''' Builds the table under its ADRS parent in a fixed order: columns, then child tables, then
    ''' the two relations from PKEY to each child's REFPKEY, then InitClass. The relations name
    ''' columns of the child tables, so the child tables are created before CreateRelation runs.
    ''' </summary>
    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New("ADRSST01", parentTable)
      AddColumns
      CreateChildTables()
      ' The relation names are COMBOBOXDEF and ADRSST01_COMBOVARFIELD; any lookup of a relation by
      ' name needs these exact strings.
      CreateRelation("COMBOBOXDEF", Columns.Column("PKEY"), Column("COMBOBOXDEF", "REFPKEY"), True)
      CreateRelation("ADRSST01_COMBOVARFIELD", Columns.Column("PKEY"), Column("COMBOVARFIELD", "REFPKEY"), True)
      InitClass()
    End Sub

  #End Region ' CONSTRUCTORS

  #Region "METHODS"

    ''' <summary>
    ''' The clone starts from a parameterless instance, which is passed to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As Dat.ModelTable
      Return InitClone(New ADRSST01Table())
    End Function

    
  #Region " INITIALIZES"
  
    ''' <summary>
    ''' The order of the Columns.Add calls gives the order of the table's columns; both constructors
    ''' call this before anything else that uses Columns.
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
    ''' Each child table receives this table as its parent through its constructor. The method is
    ''' Overridable, but the constructor's CreateRelation calls still expect child tables named
    ''' COMBOBOXDEF and COMBOVARFIELD to exist afterwards.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim COMBOBOXDEF As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
      Dim COMBOVARFIELD As New COMBOVARFIELDTable(Me)
    End Sub
    
    ''' <summary>
    ''' Picks the view constructor from the runtime type of parentRow. No row gives a root view over
    ''' this table, each of the four known row types gets its own overload together with the
    ''' relation, and any other type goes to the base CreateView. The checks run in order, so a row
    ''' type derived from an earlier one is caught by the earlier branch.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As Dat.ModelRelation, ByVal parentRow As Dat.ModelRowBase) As Dat.ModelView
      If parentRow Is Nothing Then
        Return New ADRSST01View(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New ADRSST01View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New ADRSST01View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01RowView Then
        Return New ADRSST01View(CType(parentRow, ADRSST01View.ADRSST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSST01View.ADRSST01Table.ADRSST01Row Then
        Return New ADRSST01View(CType(parentRow, ADRSST01View.ADRSST01Table.ADRSST01Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function
    
    ''' <summary>
    ''' Every row made by NewRow gets its primary key set to its RowIdentifier here; the child
    ''' accessors in ADRSST01Row set the key of the rows they create to a GUID instead.
    ''' </summary>
    Protected Overrides Function InitRow(result As Dat.ModelRow) As Dat.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Creates the typed row and passes it through InitRow, so the key is already set when the row
    ''' is returned; callers such as the child accessors add it with AddRow afterwards.
    ''' </summary>
    Public Overrides Function NewRow() As Dat.ModelRowBase
     Return InitRow(New ADRSST01Row(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ADRSST01Row)
      End Get
    End Property
    
    ''' <summary>
    ''' Marks this table as a header table; COMBOVARFIELDTable reports DetailTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As Pat.enumTableKind
      Get
        Return Pat.enumTableKind.HeaderTable
      End Get
    End Property
     
  #End Region ' INITIALIZES   
    #End Region 'METHODS

    ''' <summary>
    ''' Typed row of ADRSST01Table. Every property casts _container to ADRSST01Table, so the row has
    ''' to belong to a table of that type; the child accessors below use PKEY as the key for the
    ''' child tables' REFPKEY index.
    ''' </summary>
    Public Class ADRSST01Row
      Inherits Dat.ModelRow

      Public Sub New(ByVal table As ADRSST01Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' This key is the value child rows hold in REFPKEY; changing it after children exist means
      ''' the REFPKEY lookups below no longer find them.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return [Get](CType(_container, ADRSST01Table).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).PKEYColumn, value)
        End Set
      End Property
      Public Property USERDATZUIDBER As String
        Get
          Return [Get](CType(_container, ADRSST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property
      Public Property USERDATAENIDBER As String
        Get
          Return [Get](CType(_container, ADRSST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, ADRSST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).REFPKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEYMAIN As String
        Get
          Return [Get](CType(_container, ADRSST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, ADRSST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, ADRSST01Table).IDXColumn, value)
        End Set
      End Property
      Public Property COMBOBOXVALUE As String
        Get
          Return [Get](CType(_container, ADRSST01Table).COMBOBOXVALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).COMBOBOXVALUEColumn, value)
        End Set
      End Property
      Public Property COMBODATE As DateTime
        Get
          Return [Get](CType(_container, ADRSST01Table).COMBODATEColumn)
        End Get
        Set(value As DateTime)
          [Set](CType(_container, ADRSST01Table).COMBODATEColumn, value)
        End Set
      End Property
      Public Property COMBOCOMMENT As String
        Get
          Return [Get](CType(_container, ADRSST01Table).COMBOCOMMENTColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, ADRSST01Table).COMBOCOMMENTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Default indexed property that returns the COMBOBOXDEF child at position rowIndex among the
      ''' rows whose REFPKEY equals PKEY. If there are too few rows and ensureRow is True, it
      ''' appends children until the count exceeds rowIndex and returns the last one created.
      ''' Example: with one existing child and rowIndex 2, rows with IDX 1 and IDX 2 are added and
      ''' the IDX 2 row is returned. With ensureRow False, it returns Nothing.
      ''' </summary>
      Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
        Get
          Dim result As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          ' GetIndex over REFPKEY yields the children keyed by this row's PKEY. The loop condition
          ' reads rows again, so the loop ends only because this collection grows as AddRow adds
          ' matching rows.
          Dim rows As Col.ModelRowCollection = childTable.IndexContainer.GetIndex(New Dat.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          ' rowIndex is a position in the lookup result, not a match on the IDX column.
          If rows.Count > rowIndex Then
            result = CType(rows(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          ElseIf ensureRow Then
            Do
              result = CType(childTable.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
              ' Format N gives the GUID as 32 hex digits without hyphens.
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              ' IDX takes the count before the add, so new rows are numbered 0, 1, 2 and so on
              ' after any children that already exist.
              result.IDX = rows.Count
              childTable.AddRow(result)
            Loop While rows.Count <= rowIndex
          Else
            result = Nothing
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' All COMBOBOXDEF children of this row, typed by AsEnumerable and read from the same REFPKEY
      ''' index; unlike COMBOBOXDEF_Row, this property never creates rows.
      ''' </summary>
      Public ReadOnly Property COMBOBOXDEF_Rows As Gen.IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        Get
          Dim childTable As COMBOBOXDEFView.COMBOBOXDEFTable = CType(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          Return childTable.IndexContainer.GetIndex(New Dat.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)()
        End Get
      End Property

      ''' <summary>
      ''' Single COMBOVARFIELD child of this row: the first row whose REFPKEY equals PKEY or, when
      ''' none exists, a new one that is created and added on the spot. Reading this property can
      ''' therefore add a row to the child table; IDX is not set on the created row.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_Row As COMBOVARFIELDTable.COMBOVARFIELDRow
        Get
          Dim result As COMBOVARFIELDTable.COMBOVARFIELDRow
          Dim childTable As COMBOVARFIELDTable = CType(GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
          Dim rows As Col.ModelRowCollection = childTable.IndexContainer.GetIndex(New Dat.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          ' Only the first matching child is used; this accessor ignores any further rows with the
          ' same REFPKEY.
          If rows.Count <> 0 Then
            result = CType(rows(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
          Else
            result = CType(childTable.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
            result.PKEY = Guid.NewGuid().ToString("N")
            result.REFPKEY = PKEY
            childTable.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Keeps the variable field value in the child row. The getter returns VALUEDB; the setter
      ''' writes the new string to both VALUEDB and VALUE, but only when it differs from the current
      ''' VALUEDB, so an unchanged assignment leaves the row alone. Both the getter and the setter
      ''' go through COMBOVARFIELD_Row and so create the child row if it is missing.
      ''' </summary>
      Public Property COMBOVARFIELD As String
        Get
          Return COMBOVARFIELD_Row.VALUEDB
        End Get
        Set(value As String)
          With COMBOVARFIELD_Row
            ' Compare.String decides equality, so how it treats Nothing against an empty string
            ' decides whether such an assignment counts as a change.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which equals COMBOVARFIELD after any change made through that setter;
      ''' reading it also creates the child row if none exists.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_DESC As String
        Get
          Return COMBOVARFIELD_Row.VALUE
        End Get
      End Property

    End Class ' ADRSST01Row

  End Class ' Public Class ADRSST01Table

  ''' <summary>
  ''' COMBOVARFIELDTable
  ''' </summary>
  Public Class COMBOVARFIELDTable
    Inherits Specializeds.ModelTable

    ''' <summary>
    ''' Columns of the COMBOVARFIELD child table; REFPKEY holds the PKEY of the owning ADRSST01 row
    ''' and is the column the parent's index lookups use.
    ''' </summary>
    Public ReadOnly PKEYColumn As New Gen2.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New Gen2.ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New Gen2.ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New Gen2.ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New Gen2.ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New Gen2.ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New Gen2.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New Gen2.ModelColumn(Of String)("VALUEDB", Nothing)

  #Region " CONSTRUCTORS "
  
    ''' <summary>
    ''' Parameterless constructor used by Clone; the table created this way has no parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("COMBOVARFIELD")
      AddColumns
      InitClass()
    End Sub    
    
    ''' <summary>
    ''' Attaches the table to its ADRSST01Table parent; CreateChildTables calls it before the parent
    ''' creates the ADRSST01_COMBOVARFIELD relation.
    ''' </summary>
    Public Sub New(ByVal parentTable As ADRSST01View.ADRSST01Table)
      MyBase.New("COMBOVARFIELD", parentTable)
      AddColumns
      InitClass()
    End Sub  
  #End Region 'CONSTRUCTORS

  #Region "METHODS"

  #Region " INITIALIZES"
    ''' <summary>
    ''' Same cloning pattern as ADRSST01Table, starting from the parameterless constructor.
    ''' </summary>
    Public Overrides Function Clone() As Dat.ModelTable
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
    ''' Sets each new row's primary key to its RowIdentifier; ADRSST01Row.COMBOVARFIELD_Row then
    ''' overwrites it with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(result As Dat.ModelRow) As Dat.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As Dat.ModelRowBase
     Return InitRow(New COMBOVARFIELDRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOVARFIELDRow)
      End Get
    End Property

    ''' <summary>
    ''' Detail kind, as the child of the header table ADRSST01Table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As Pat.enumTableKind
      Get
        Return Pat.enumTableKind.DetailTable
      End Get
    End Property
    
  #End Region ' INITIALIZES

  #End Region ' METHODS

    ''' <summary>
    ''' Typed row of COMBOVARFIELDTable; every property casts _container to that table type.
    ''' </summary>
    Public Class COMBOVARFIELDRow
      Inherits Dat.ModelRow

      Public Sub New(ByVal table As COMBOVARFIELDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, COMBOVARFIELDTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is the field that ADRSST01Row.COMBOVARFIELD compares and writes, and that setter
      ''' also copies the same value into VALUE.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, COMBOVARFIELDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class ' COMBOVARFIELDRow

  End Class ' Public Class COMBOVARFIELDTable


  #End Region ' COMBOVARFIELD TABLE-DESC

  #Region "STRONG TYPED ROW_Views FOR ADRSST01"

  Partial Public Class ADRSST01RowView
    Inherits Dat.ModelRowView

    ''' <summary>
    ''' Each property reads and writes through the matching ADRSST01View column by casting
    ''' _container to ADRSST01View, so the row view has to belong to such a view. DisplayName is the
    ''' name that property-descriptor binding shows, and for several properties it differs from the
    ''' property name.
    ''' </summary>
    <DisplayName("COMBOBOXVALUE")>
    Public Property COMBOBOXVALUE As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXVALUEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXVALUEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBODATE")>
    Public Property COMBODATE As DateTime
      Get
        Return [Get](CType(_container, ADRSST01View).COMBODATEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBODATEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOCOMMENT")>
    Public Property COMBOCOMMENT As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOCOMMENTColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOCOMMENTColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOBOXDEF_DESC rather than under its property name; COMBOBOXDEF_VALUEDB further
    ''' down carries the display name COMBOBOXDEF.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_DESC")>
    Public Property COMBOBOXDEF_VALUE As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUEFIC")>
    Public Property COMBOBOXDEF_VALUEFIC As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEFICColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEFICColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUEQMODE")>
    Public Property COMBOBOXDEF_VALUEQMODE As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEQMODEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEQMODEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
    Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF")>
    Public Property COMBOBOXDEF_VALUEDB As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEDBColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOBOXDEF_VALUEDBColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' From here, each property carries the display name of its numbered COMBOBOXDEF source column,
    ''' COMBOBOXDEF_VALUE1 to COMBOBOXDEF_VALUE23, rather than its own name.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_VALUE1")>
    Public Property NULLALLOWED As String
      Get
        Return [Get](CType(_container, ADRSST01View).NULLALLOWEDColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).NULLALLOWEDColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE2")>
    Public Property INSTEADOFNULL As String
      Get
        Return [Get](CType(_container, ADRSST01View).INSTEADOFNULLColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).INSTEADOFNULLColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE3")>
    Public Property GALBETO As String
      Get
        Return [Get](CType(_container, ADRSST01View).GALBETOColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).GALBETOColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE4")>
    Public Property SQMODE As String
      Get
        Return [Get](CType(_container, ADRSST01View).SQMODEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).SQMODEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE5")>
    Public Property LKEY As String
      Get
        Return [Get](CType(_container, ADRSST01View).LKEYColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).LKEYColumn, Value)
      End Set
    End Property


    <DisplayName("COMBOBOXDEF_VALUE6")>
    Public Property VFCNTX As String
      Get
        Return [Get](CType(_container, ADRSST01View).VFCNTXColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).VFCNTXColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE7")>
    Public Property VFMODE As String
      Get
        Return [Get](CType(_container, ADRSST01View).VFMODEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).VFMODEColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' A Boolean here through the view column's StringBooleanConverter, while the stored
    ''' COMBOBOXDEF value stays a string.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_VALUE8")>
    Public Property WITHDATE As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).WITHDATEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).WITHDATEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE9")>
    Public Property WITHREFERENCE As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).WITHREFERENCEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).WITHREFERENCEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE10")>
    Public Property PROTECT As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).PROTECTColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).PROTECTColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' An Integer here through StringInt32Converter over VALUE11.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_VALUE11")>
    Public Property ATRTYPE As Integer
       Get
        Return [Get](CType(_container, ADRSST01View).ATRTYPEColumn)
      End Get
      Set (value As Integer)
        [Set](CType(_container, ADRSST01View).ATRTYPEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE12")>
    Public Property UNITID As String
      Get
        Return [Get](CType(_container, ADRSST01View).UNITIDColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).UNITIDColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' An Integer here through StringInt32Converter over VALUE13.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_VALUE13")>
    Public Property UNITDECIMAL As Integer
      Get
        Return [Get](CType(_container, ADRSST01View).UNITDECIMALColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).UNITDECIMALColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE14")>
    Public Property UNITMIN As String
      Get
        Return [Get](CType(_container, ADRSST01View).UNITMINColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).UNITMINColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE15")>
    Public Property UNITMAX As String
      Get
        Return [Get](CType(_container, ADRSST01View).UNITMAXColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).UNITMAXColumn, Value)
      End Set
    End Property


    <DisplayName("COMBOBOXDEF_VALUE16")>
    Public Property USEUNITMIN As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).USEUNITMINColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).USEUNITMINColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE17")>
    Public Property USEUNITMAX As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).USEUNITMAXColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).USEUNITMAXColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE18")>
    Public Property CURRENCYID As String
      Get
        Return [Get](CType(_container, ADRSST01View).CURRENCYIDColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).CURRENCYIDColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE19")>
    Public Property ISATTRIBUTE As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).ISATTRIBUTEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).ISATTRIBUTEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE20")>
    Public Property COLORGRADIENT As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).COLORGRADIENTColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COLORGRADIENTColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE21")>
    Public Property UNITIDVALUE As String
      Get
        Return [Get](CType(_container, ADRSST01View).UNITIDVALUEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).UNITIDVALUEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE22")>
    Public Property WITHCOLORSCALE As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).WITHCOLORSCALEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).WITHCOLORSCALEColumn, Value)
      End Set
    End Property
    <DisplayName("COMBOBOXDEF_VALUE23")>
    Public Property ONLYONCE As Boolean
      Get
        Return [Get](CType(_container, ADRSST01View).ONLYONCEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).ONLYONCEColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOVARFIELD_DESC; it reads COMBOVARFIELD.VALUE, the same value that
    ''' ADRSST01Row.COMBOVARFIELD_DESC returns.
    ''' </summary>
    <DisplayName("COMBOVARFIELD_DESC")>
    Public Property COMBOVARFIELD_VALUE As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEFIC")>
    Public Property COMBOVARFIELD_VALUEFIC As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEFICColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEFICColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEQMODE")>
    Public Property COMBOVARFIELD_VALUEQMODE As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEQMODEColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEQMODEColumn, Value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
    Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOVARFIELD; this is the VALUEDB column that ADRSST01Row.COMBOVARFIELD writes.
    ''' </summary>
    <DisplayName("COMBOVARFIELD")>
    Public Property COMBOVARFIELD_VALUEDB As String
      Get
        Return [Get](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEDBColumn)
      End Get
      Set
        [Set](CType(_container, ADRSST01View).COMBOVARFIELD_VALUEDBColumn, Value)
      End Set
    End Property

  End Class ' ADRSST01RowView

  
  #End Region ' STRONG TYPED ROW_Views for ADRSST01

  End Class ' ADRSST01View

End Namespace
