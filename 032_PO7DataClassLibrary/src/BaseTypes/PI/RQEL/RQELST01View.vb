Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.ValueConverter
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.RQEL
''' <summary>
''' View over RQELST01 rows that joins each row's own columns with columns of its COMBOBOXDEF
''' definition and its COMBOVARFIELD child row.
''' </summary>
Public Class RQELST01View
  Inherits ObroFen.Data.Specialized.ModelView

#Region " Column-Fields "
  ''' <summary>
  ''' Each view column field is assigned once in CreateColumns and read back through the read-only
  ''' Column-Properties and the RQELST01RowView accessors. Until CreateColumns has run, every one of
  ''' them is Nothing, so a row-view property used before then would hand Nothing to Get or Set.
  ''' </summary>
  Protected _COMBOBOXVALUEColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' COMBODATE is the only view column typed Date on both sides, matching its Date source column,
  ''' so CreateColumns passes no converter for it.
  ''' </summary>
  Protected _COMBODATEColumn As ModelColumn(Of Date, Date)
  ''' <summary>
  ''' These five fields come from the named VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
  ''' VALUEDB columns of COMBOBOXDEF. The COMBOVARFIELD_ fields below read the same five column
  ''' names from the other child table, which is why each group carries its table prefix.
  ''' </summary>
  Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' From here to _ONLYONCEColumn each field maps one positional VALUEn column of COMBOBOXDEF, in
  ''' declaration order VALUE1 to VALUE23.
  ''' </summary>
  Protected _NULLALLOWEDColumn As ModelColumn(Of String, String)
  Protected _INSTEADOFNULLColumn As ModelColumn(Of String, String)
  Protected _GALBETOColumn As ModelColumn(Of String, String)
  Protected _SQMODEColumn As ModelColumn(Of String, String)
  Protected _LKEYColumn As ModelColumn(Of String, String)
  Protected _VFCNTXColumn As ModelColumn(Of String, String)
  Protected _VFMODEColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' The Boolean and Integer fields keep String as second type argument because their source
  ''' columns hold text. The converter passed in CreateColumns bridges the two types.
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
  ''' Columns of the COMBOVARFIELD child row. Their source is COMBOVARFIELDTable, declared further
  ''' down in this file, not a table nested in another view.
  ''' </summary>
  Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region " Contructor "
  ''' <summary>
  ''' Every constructor uses the same view name "RQEL_RQELST01"; the overloads differ only in the
  ''' parent they are bound to.
  ''' </summary>
  Public Sub New(ByVal mt As RQELST01Table)
    ' Unbound view over the whole RQELST01 table. RQELST01Table.CreateView picks this overload
    ' when no parent row is given.
    MyBase.New("RQEL_RQELST01", mt)
  End Sub

  ''' <summary>
  ''' CreateView uses this overload for a parent of type RQELView.RQELRowView and passes on the
  ''' relation it received.
  ''' </summary>
  Public Sub New(ByVal parentRow As RQELView.RQELRowView, ByVal relation As ModelRelation)
    MyBase.New("RQEL_RQELST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the overload above, but for the plain RQELRow of the RQEL table rather than its row
  ''' view.
  ''' </summary>
  Public Sub New(ByVal parentRow As RQELView.RQELTable.RQELRow, ByVal relation As ModelRelation)
    MyBase.New("RQEL_RQELST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Lets an RQELST01 row view act as parent, so a view of this type can be nested under a row of
  ''' another view of the same type.
  ''' </summary>
  Public Sub New(ByVal parentRow As RQELST01RowView, ByVal relation As ModelRelation)
    MyBase.New("RQEL_RQELST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Counterpart for a plain RQELST01Row as parent. The relation decides which rows of the view
  ''' belong to that parent.
  ''' </summary>
  Public Sub New(ByVal parentRow As RQELST01Table.RQELST01Row, ByVal relation As ModelRelation)
    MyBase.New("RQEL_RQELST01", parentRow, relation)
  End Sub
#End Region

#Region " ModelView "

  ''' <summary>
  ''' Builds the whole column list of the view in three groups: the two own columns of RQELST01, the
  ''' COMBOBOXDEF columns and the COMBOVARFIELD columns. Each ModelColumn pairs a view name with the
  ''' source column of one typed table, and the field that keeps it is what the row-view properties
  ''' read later.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' Each table is fetched by name and cast to its typed class, so the name and the class must
    ' correspond for the column setup below to work.
    Dim RQELST01Table As RQELST01Table = DirectCast(Me.Tables("RQELST01"), RQELST01Table)
    ' COMBOBOXDEFTable is nested in COMBOBOXDEFView. It is the same type that
    ' RQELST01Table.CreateChildTables constructs, so the cast matches the child created there.
    Dim COMBOBOXDEFTable As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(Me.Tables("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
    ' RQELST01 and COMBOVARFIELD are the names the table constructors in this file pass to
    ' MyBase.New. COMBOBOXDEF is also the child name that the RQELST01Table relations look up.
    Dim COMBOVARFIELDTable As COMBOVARFIELDTable = DirectCast(Me.Tables("COMBOVARFIELD"), COMBOVARFIELDTable)

    '    'RQELST01 - Table
    _COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("COMBOBOXVALUE", RQELST01Table.COMBOBOXVALUEColumn)
    ' The own columns keep their source names as view names, since no other table in this view
    ' supplies COMBOBOXVALUE or COMBODATE.
    Me.Columns.Add(_COMBOBOXVALUEColumn)
    _COMBODATEColumn = New ModelColumn(Of Date, Date)("COMBODATE", RQELST01Table.COMBODATEColumn)
    Me.Columns.Add(_COMBODATEColumn)

    '    'COMBOBOXDEF - Table
    _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", COMBOBOXDEFTable.VALUEColumn)
    ' VALUE of the definition table appears in the view as COMBOBOXDEF_VALUE. Without the prefix
    ' it would share the name VALUE with the COMBOVARFIELD column added at the end.
    Me.Columns.Add(_COMBOBOXDEF_VALUEColumn)
    _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", COMBOBOXDEFTable.VALUEFICColumn)
    Me.Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
    _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", COMBOBOXDEFTable.VALUEQMODEColumn)
    Me.Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
    _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", COMBOBOXDEFTable.VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
    _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", COMBOBOXDEFTable.VALUEDBColumn)
    ' VALUEDB of the definition is the column that RQELST01RowView shows under the display name
    ' COMBOBOXDEF.
    Me.Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
    ' From here the definition settings live in the generic columns VALUE1 to VALUE23 of
    ' COMBOBOXDEF, mapped by position. The DisplayName of each row-view property
    ' (COMBOBOXDEF_VALUEn) names the same column, so both must be changed together.
    _NULLALLOWEDColumn = New ModelColumn(Of String, String)("NULLALLOWED", COMBOBOXDEFTable.VALUE1Column)
    ' NULLALLOWED stays a String column with no converter, while WITHDATE and the later flags are
    ' converted to Boolean.
    Me.Columns.Add(_NULLALLOWEDColumn)
    _INSTEADOFNULLColumn = New ModelColumn(Of String, String)("INSTEADOFNULL", COMBOBOXDEFTable.VALUE2Column)
    Me.Columns.Add(_INSTEADOFNULLColumn)
    _GALBETOColumn = New ModelColumn(Of String, String)("GALBETO", COMBOBOXDEFTable.VALUE3Column)
    Me.Columns.Add(_GALBETOColumn)
    _SQMODEColumn = New ModelColumn(Of String, String)("SQMODE", COMBOBOXDEFTable.VALUE4Column)
    Me.Columns.Add(_SQMODEColumn)
    _LKEYColumn = New ModelColumn(Of String, String)("LKEY", COMBOBOXDEFTable.VALUE5Column)
    Me.Columns.Add(_LKEYColumn)
    _VFCNTXColumn = New ModelColumn(Of String, String)("VFCNTX", COMBOBOXDEFTable.VALUE6Column)
    Me.Columns.Add(_VFCNTXColumn)
    _VFMODEColumn = New ModelColumn(Of String, String)("VFMODE", COMBOBOXDEFTable.VALUE7Column)
    Me.Columns.Add(_VFMODEColumn)
    ' Flags and numbers are stored as strings in the definition table and converted with
    ' StringBooleanConverter or StringInt32Converter. The Boolean and Integer types of these view
    ' columns depend on that converter.
    _WITHDATEColumn = New ModelColumn(Of Boolean, String)("WITHDATE", COMBOBOXDEFTable.VALUE8Column, New StringBooleanConverter)
    ' Example of the mapping: the view column WITHDATE reads VALUE8 of the definition row, and the
    ' row view shows it under the display name COMBOBOXDEF_VALUE8, so the number in that name is
    ' the VALUE position.
    Me.Columns.Add(_WITHDATEColumn)
    _WITHREFERENCEColumn = New ModelColumn(Of Boolean, String)("WITHREFERENCE", COMBOBOXDEFTable.VALUE9Column, New StringBooleanConverter)
    Me.Columns.Add(_WITHREFERENCEColumn)
    _PROTECTColumn = New ModelColumn(Of Boolean, String)("PROTECT", COMBOBOXDEFTable.VALUE10Column, New StringBooleanConverter)
    Me.Columns.Add(_PROTECTColumn)
    ' ATRTYPE reads VALUE11 through StringInt32Converter, which gives an Integer where the
    ' definition stores text.
    _ATRTYPEColumn = New ModelColumn(Of Integer, String)("ATRTYPE", COMBOBOXDEFTable.VALUE11Column, New StringInt32Converter)
    Me.Columns.Add(_ATRTYPEColumn)
    _UNITIDColumn = New ModelColumn(Of String, String)("UNITID", COMBOBOXDEFTable.VALUE12Column)
    Me.Columns.Add(_UNITIDColumn)
    ' UNITDECIMAL, in VALUE13, is the second Integer column. UNITMIN and UNITMAX next to it keep
    ' their text unconverted.
    _UNITDECIMALColumn = New ModelColumn(Of Integer, String)("UNITDECIMAL", COMBOBOXDEFTable.VALUE13Column, New StringInt32Converter)
    Me.Columns.Add(_UNITDECIMALColumn)
    _UNITMINColumn = New ModelColumn(Of String, String)("UNITMIN", COMBOBOXDEFTable.VALUE14Column)
    Me.Columns.Add(_UNITMINColumn)
    _UNITMAXColumn = New ModelColumn(Of String, String)("UNITMAX", COMBOBOXDEFTable.VALUE15Column)
    Me.Columns.Add(_UNITMAXColumn)
    ' USEUNITMIN and USEUNITMAX, in VALUE16 and VALUE17, are Boolean flags next to the text
    ' columns UNITMIN and UNITMAX in VALUE14 and VALUE15.
    _USEUNITMINColumn = New ModelColumn(Of Boolean, String)("USEUNITMIN", COMBOBOXDEFTable.VALUE16Column, New StringBooleanConverter)
    Me.Columns.Add(_USEUNITMINColumn)
    _USEUNITMAXColumn = New ModelColumn(Of Boolean, String)("USEUNITMAX", COMBOBOXDEFTable.VALUE17Column, New StringBooleanConverter)
    Me.Columns.Add(_USEUNITMAXColumn)
    ' CURRENCYID, like UNITID and UNITIDVALUE, is passed through as text with no converter.
    _CURRENCYIDColumn = New ModelColumn(Of String, String)("CURRENCYID", COMBOBOXDEFTable.VALUE18Column)
    Me.Columns.Add(_CURRENCYIDColumn)
    _ISATTRIBUTEColumn = New ModelColumn(Of Boolean, String)("ISATTRIBUTE", COMBOBOXDEFTable.VALUE19Column, New StringBooleanConverter)
    Me.Columns.Add(_ISATTRIBUTEColumn)
    _COLORGRADIENTColumn = New ModelColumn(Of Boolean, String)("COLORGRADIENT", COMBOBOXDEFTable.VALUE20Column, New StringBooleanConverter)
    Me.Columns.Add(_COLORGRADIENTColumn)
    _UNITIDVALUEColumn = New ModelColumn(Of String, String)("UNITIDVALUE", COMBOBOXDEFTable.VALUE21Column)
    Me.Columns.Add(_UNITIDVALUEColumn)
    _WITHCOLORSCALEColumn = New ModelColumn(Of Boolean, String)("WITHCOLORSCALE", COMBOBOXDEFTable.VALUE22Column, New StringBooleanConverter)
    Me.Columns.Add(_WITHCOLORSCALEColumn)
    ' VALUE23 is the highest definition position mapped in this view, and ONLYONCE closes the
    ' block of 23 positional columns.
    _ONLYONCEColumn = New ModelColumn(Of Boolean, String)("ONLYONCE", COMBOBOXDEFTable.VALUE23Column, New StringBooleanConverter)
    Me.Columns.Add(_ONLYONCEColumn)

    '    'COMBOVARFIELD - childTable
    _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", COMBOVARFIELDTable.VALUEColumn)
    ' The five COMBOVARFIELD_ view columns mirror the five COMBOBOXDEF_ ones and draw the same
    ' column names from COMBOVARFIELDTable.
    Me.Columns.Add(_COMBOVARFIELD_VALUEColumn)
    _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", COMBOVARFIELDTable.VALUEFICColumn)
    Me.Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
    _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", COMBOVARFIELDTable.VALUEQMODEColumn)
    Me.Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
    _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", COMBOVARFIELDTable.VALUEINFOCONDPARAMColumn)
    Me.Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
    _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", COMBOVARFIELDTable.VALUEDBColumn)
    Me.Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

  End Sub

#Region " Column-Properties "
  ''' <summary>
  ''' Each Column-Property returns its field as CreateColumns assigned it. None of them builds a
  ''' column, so all return Nothing if CreateColumns has not run.
  ''' </summary>
  Public ReadOnly Property COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXVALUEColumn
    End Get
  End Property

  ''' <summary>
  ''' The only Column-Property whose value type is Date on both sides.
  ''' </summary>
  Public ReadOnly Property COMBODATEColumn() As ModelColumn(Of Date, Date)
    Get
      Return _COMBODATEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOBOXDEF_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' NULLALLOWEDColumn is backed by VALUE1 of COMBOBOXDEF, not by a source column of that name.
  ''' </summary>
  Public ReadOnly Property NULLALLOWEDColumn() As ModelColumn(Of String, String)
    Get
      Return _NULLALLOWEDColumn
    End Get
  End Property

  Public ReadOnly Property INSTEADOFNULLColumn() As ModelColumn(Of String, String)
    Get
      Return _INSTEADOFNULLColumn
    End Get
  End Property

  Public ReadOnly Property GALBETOColumn() As ModelColumn(Of String, String)
    Get
      Return _GALBETOColumn
    End Get
  End Property

  Public ReadOnly Property SQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _SQMODEColumn
    End Get
  End Property

  Public ReadOnly Property LKEYColumn() As ModelColumn(Of String, String)
    Get
      Return _LKEYColumn
    End Get
  End Property

  Public ReadOnly Property VFCNTXColumn() As ModelColumn(Of String, String)
    Get
      Return _VFCNTXColumn
    End Get
  End Property

  Public ReadOnly Property VFMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _VFMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Boolean column over VALUE8, built with StringBooleanConverter.
  ''' </summary>
  Public ReadOnly Property WITHDATEColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _WITHDATEColumn
    End Get
  End Property

  Public ReadOnly Property WITHREFERENCEColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _WITHREFERENCEColumn
    End Get
  End Property

  Public ReadOnly Property PROTECTColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _PROTECTColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer column over VALUE11, built with StringInt32Converter.
  ''' </summary>
  Public ReadOnly Property ATRTYPEColumn() As ModelColumn(Of Integer, String)
    Get
      Return _ATRTYPEColumn
    End Get
  End Property

  Public ReadOnly Property UNITIDColumn() As ModelColumn(Of String, String)
    Get
      Return _UNITIDColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer column over VALUE13, also built with StringInt32Converter.
  ''' </summary>
  Public ReadOnly Property UNITDECIMALColumn() As ModelColumn(Of Integer, String)
    Get
      Return _UNITDECIMALColumn
    End Get
  End Property

  Public ReadOnly Property UNITMINColumn() As ModelColumn(Of String, String)
    Get
      Return _UNITMINColumn
    End Get
  End Property

  Public ReadOnly Property UNITMAXColumn() As ModelColumn(Of String, String)
    Get
      Return _UNITMAXColumn
    End Get
  End Property

  Public ReadOnly Property USEUNITMINColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _USEUNITMINColumn
    End Get
  End Property

  Public ReadOnly Property USEUNITMAXColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _USEUNITMAXColumn
    End Get
  End Property

  Public ReadOnly Property CURRENCYIDColumn() As ModelColumn(Of String, String)
    Get
      Return _CURRENCYIDColumn
    End Get
  End Property

  Public ReadOnly Property ISATTRIBUTEColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _ISATTRIBUTEColumn
    End Get
  End Property

  Public ReadOnly Property COLORGRADIENTColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _COLORGRADIENTColumn
    End Get
  End Property

  Public ReadOnly Property UNITIDVALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _UNITIDVALUEColumn
    End Get
  End Property

  Public ReadOnly Property WITHCOLORSCALEColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _WITHCOLORSCALEColumn
    End Get
  End Property

  ''' <summary>
  ''' Backed by VALUE23, the last positional definition column mapped here.
  ''' </summary>
  Public ReadOnly Property ONLYONCEColumn() As ModelColumn(Of Boolean, String)
    Get
      Return _ONLYONCEColumn
    End Get
  End Property

  ''' <summary>
  ''' First of the five COMBOVARFIELD columns, backed by VALUE of the child table.
  ''' COMBOVARFIELD_VALUEDBColumn below is backed by VALUEDB.
  ''' </summary>
  Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOVARFIELD_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOVARFIELD_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOVARFIELD_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _COMBOVARFIELD_VALUEDBColumn
    End Get
  End Property
#End Region

  ''' <summary>
  ''' Besides the base registration, the view also registers for loading of the COMBOBOXDEF table,
  ''' since most of its columns come from there.
  ''' </summary>
  Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
    ' The base registration runs first, with the loadable passed in.
    MyBase.AddLoadedHandler(loadable)
    ' Calls the shared ObroFen.Data.ModelView.AddLoadedHandler with this view and the COMBOBOXDEF
    ' table. The loadable argument is not used for this second registration.
    ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables("COMBOBOXDEF"))
  End Sub


  ''' <summary>
  ''' Wraps each inner row of the RQELST01 table in an RQELST01RowView bound to this view. That
  ''' binding is what the row-view properties rely on when they cast _container to RQELST01View.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    ' innerRow must be an RQELST01Row; any other row type fails the DirectCast with an
    ' InvalidCastException.
    Return New RQELST01RowView(Me, DirectCast(innerRow, RQELST01Table.RQELST01Row))
  End Function

  ''' <summary>
  ''' Must name the same type that NewRow creates, RQELST01RowView.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(RQELST01RowView)
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Table of RQELST01 rows under an RQEL table, owning the COMBOVARFIELD and COMBOBOXDEF child
  ''' tables.
  ''' </summary>
  Public Class RQELST01Table
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " Contructor "
    ''' <summary>
    ''' The parent must be an RQELView.RQELTable. RQELST01View.CreateColumns later fetches this
    ''' table by the name RQELST01 passed on below.
    ''' </summary>
    Public Sub New(ByVal parentTable As RQELView.RQELTable)
      MyBase.New("RQELST01", parentTable)
      ' AddColumns must run first, since PKEY is looked up in Me.Columns for the relations.
      Me.AddColumns()
      ' Hier nur Childs erzeugen, welche auch in dieser location erzeugt werden sollen
      Me.CreateChildTables()
      ' Relations are created after CreateChildTables because Me.Column("COMBOVARFIELD", ...) and
      ' Me.Column("COMBOBOXDEF", ...) look up those child tables by name. Both relations link this
      ' table's PKEY to the child's REFPKEY.
      Me.CreateRelation("RQELST01_COMBOVARFIELD", Me.Columns.Column("PKEY"), Me.Column("COMBOVARFIELD", "REFPKEY"), True)
      ' The relation to COMBOBOXDEF carries the plain child name, while the one to COMBOVARFIELD
      ' is named RQELST01_COMBOVARFIELD. Both use the same PKEY column of this table as parent
      ' side.
      Me.CreateRelation("COMBOBOXDEF", Me.Columns.Column("PKEY"), Me.Column("COMBOBOXDEF", "REFPKEY"), True)
      ' InitClass runs last, after columns, children and relations exist.
      MyBase.InitClass()
    End Sub

#End Region

#Region " ModelTable "

#Region " stKey-Spalten "
    ''' <summary>
    ''' PKEY is the only column of this table with IsPKey set. InitRow writes RowIdentifier into
    ''' Me.PrimaryKeyColumn, and both relations use PKEY as their parent side.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

#End Region

#Region "Maintenance-STIDBERSpalten "
    ''' <summary>
    ''' Two maintenance columns that this file only declares, adds and exposes through row
    ''' properties. No other logic in this file uses them.
    ''' </summary>
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
#End Region

#Region " unique spalten "
    ' --- Reference to Main Query
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    '  ---  für normale Maske
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)

    ' --- Laufindex einer Reihe ---
    Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
#End Region

    ''' <summary>
    ''' COMBOBOXVALUE is one of the two own columns that RQELST01View exposes directly.
    ''' </summary>
    Public ReadOnly COMBOBOXVALUEColumn As New ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
    ''' <summary>
    ''' Date is a value type, so the empty value is Date.MinValue rather than Nothing.
    ''' </summary>
    Public ReadOnly COMBODATEColumn As New ModelColumn(Of Date)("COMBODATE", Date.MinValue)

#End Region

#Region " Contructor "
    ''' <summary>Konstruktor ohne Parent</summary>
    Protected Sub New()
      ' This constructor adds no child tables and no relations. Clone builds its copy through it
      ' and InitClone.
      MyBase.New("RQELST01")
      ' Same order as the parent constructor: columns are added before InitClass.
      Me.AddColumns()
      MyBase.InitClass()

    End Sub

    ''' <summary>
    ''' Adds every column field of this table to Me.Columns, PKEY first. A field declared but not
    ''' added here is missing from Me.Columns, so a name lookup such as Me.Columns.Column("PKEY")
    ''' would not find it.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.USERDATZUIDBERColumn)
      Me.Columns.Add(Me.USERDATAENIDBERColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.REFPKEYMAINColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.COMBOBOXVALUEColumn)
      Me.Columns.Add(Me.COMBODATEColumn)
    End Sub
#End Region

#Region " Clone "
    ''' <summary>
    ''' Builds a fresh parentless table, hands it to InitClone and returns what InitClone returns.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return Me.InitClone(New RQELST01Table)
    End Function
#End Region

#Region " CreateChildTables "
    ''' <summary>
    ''' Each child is built with this table as parent. The relations in the constructor expect both
    ''' COMBOVARFIELD and COMBOBOXDEF to exist after this call, so an override must keep creating
    ''' them.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' Each child constructor receives Me. The child tables are later found by their names
      ' COMBOVARFIELD and COMBOBOXDEF, through Me.Column and GetSafeChildTableProperties, rather
      ' than through these locals.
      Dim table As COMBOVARFIELDTable = New COMBOVARFIELDTable(Me)
      Dim table1 As COMBOBOXDEFView.COMBOBOXDEFTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
    End Sub
#End Region

#Region " createView "
    ''' <summary>
    ''' Chooses the RQELST01View constructor by the runtime type of parentRow. Each branch casts to
    ''' the type it has just tested, so none of these casts can throw.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' A missing parent row gives a view over the whole table. The type checks pick the matching
      ' view constructor, and any other parent type falls back to the base implementation.
      If parentRow Is Nothing Then
        Return New RQELST01View(Me)
      ElseIf TypeOf (parentRow) Is RQELView.RQELRowView Then
        ' Row views are tested before plain rows, and the RQEL types before the RQELST01 types.
        Return New RQELST01View(DirectCast(parentRow, RQELView.RQELRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is RQELView.RQELTable.RQELRow Then
        Return New RQELST01View(DirectCast(parentRow, RQELView.RQELTable.RQELRow), parentRelation)
      ElseIf TypeOf (parentRow) Is RQELST01RowView Then
        Return New RQELST01View(DirectCast(parentRow, RQELST01RowView), parentRelation)
      ElseIf TypeOf (parentRow) Is RQELST01Table.RQELST01Row Then
        Return New RQELST01View(DirectCast(parentRow, RQELST01Table.RQELST01Row), parentRelation)
      Else
        ' Any other non-null parent type is left to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function
#End Region

#Region " InitRow/NewRow "
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Every new row gets its RowIdentifier as primary key, so it has a key before it is added to
      ' the table.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Returns an initialised row but does not add it. In this file, rows from NewRow are added by
    ''' a separate AddRow call.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New RQELST01Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(RQELST01Row)
      End Get
    End Property
#End Region

#Region " TableKind "
    ''' <summary>
    ''' This table reports n_tab, while COMBOVARFIELDTable reports child_tab.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.n_tab
      End Get
    End Property
#End Region

#Region " ModelRow "
    ''' <summary>
    ''' Typed accessors over one RQELST01 row. Each property casts _container to RQELST01Table, so
    ''' the row must belong to that table, as the constructor's parameter type requires.
    ''' </summary>
    Public Class RQELST01Row
      Inherits ObroFen.Data.ModelRow

#Region " Contructor "
      Public Sub New(ByVal table As RQELST01Table)
        MyBase.New(table)
      End Sub
#End Region

#Region " stKey-Properties "
      ''' <summary>
      ''' PKEY is what child rows store in REFPKEY. COMBOVARFIELD_Row and COMBOBOXDEF_Row look
      ''' children up by the current PKEY, so after a change of PKEY the existing children are no
      ''' longer found, and the next COMBOVARFIELD read creates a fresh child.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).PKEYColumn, value)
        End Set
      End Property
#End Region

#Region " STIDBER-Properties "
      Public Property USERDATZUIDBER() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).USERDATZUIDBERColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property
      Public Property USERDATAENIDBER() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).USERDATAENIDBERColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property
#End Region


#Region " unique properties "

      ' --- Reference to Main Query
      Public Property REFPKEY() As String
        Get
          ' REFPKEY of this row is its own link to a parent row. It is unrelated to the REFPKEY of
          ' its children, which holds this row's PKEY.
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).REFPKEYColumn, value)
        End Set
      End Property

      ' --- Reference to Main Mask
      Public Property REFPKEYMAIN() As String
        Get
          ' Plain accessor over REFPKEYMAIN. No logic in this file reads it.
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).REFPKEYMAINColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      ' --- Laufindex einer Reihe ---
      Public Property IDX() As Int32
        Get
          ' IDX of this row. The declared default of the column is 0.
          Return Me.Get(Of Int32)(DirectCast(_container, RQELST01Table).IDXColumn)
        End Get
        Set(ByVal value As Int32)
          Me.Set(Of Int32)(DirectCast(_container, RQELST01Table).IDXColumn, value)
        End Set
      End Property
#End Region

      Public Property COMBOBOXVALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, RQELST01Table).COMBOBOXVALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, RQELST01Table).COMBOBOXVALUEColumn, value)
        End Set
      End Property

      Public Property COMBODATE() As Date
        Get
          ' Reads the Date column, whose declared empty value is Date.MinValue.
          Return Me.Get(Of Date)(DirectCast(_container, RQELST01Table).COMBODATEColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, RQELST01Table).COMBODATEColumn, value)
        End Set
      End Property

#Region " child-table: COMBOVARFIELD "
      ''' <summary>
      ''' Looks the child up through an index on REFPKEY keyed by this row's PKEY. COMBOVARFIELD and
      ''' COMBOVARFIELD_DESC both go through this property.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_Row() As COMBOVARFIELDTable.COMBOVARFIELDRow
        Get
          ' The child table is found by the name COMBOVARFIELD, the name COMBOVARFIELDTable passes
          ' to MyBase.New.
          Dim mt As COMBOVARFIELDTable = DirectCast(Me.GetSafeChildTableProperties("COMBOVARFIELD"), COMBOVARFIELDTable)
          ' ---
          Dim index As ModelRowIndex = mt.IndexContainer.GetIndex(mt.REFPKEYColumn)
          ' Example: with PKEY "A", result holds every COMBOVARFIELD row whose REFPKEY is "A", in
          ' the order the index returns them.
          Dim result As ModelRowCollection = index.Rows(Me.PKEY)
          ' Reading this property has a side effect. When no child row refers to this PKEY, a new
          ' row is created and added, so even a getter call adds a row.
          If result.Count = 0 Then
            ' NewRow already runs InitRow, so for the moment the row has its RowIdentifier as key.
            Dim row As COMBOVARFIELDTable.COMBOVARFIELDRow = DirectCast(mt.NewRow(), COMBOVARFIELDTable.COMBOVARFIELDRow)
            ' The GUID in "N" form (32 hex digits, no hyphens) replaces the RowIdentifier key that
            ' InitRow set in NewRow.
            row.PKEY = Guid.NewGuid.ToString("N")
            ' REFPKEY must equal this row's PKEY. Otherwise the index lookup above would not find
            ' the row next time, and another row would be created on every read.
            row.REFPKEY = Me.PKEY
            mt.AddRow(row)
            ' The returned row has VALUE and VALUEDB still unset by this code.
            Return row
          Else
            ' If several rows share this REFPKEY, only the first one in the index is used.
            Return DirectCast(result.Item(0), COMBOVARFIELDTable.COMBOVARFIELDRow)
          End If
        End Get
      End Property
      ''' <summary>
      ''' Getter and setter both go through COMBOVARFIELD_Row, so either one creates the child row
      ''' when it is missing.
      ''' </summary>
      Public Property COMBOVARFIELD() As String
        Get
          ' COMBOVARFIELD exposes VALUEDB, whereas COMBOVARFIELD_DESC below exposes VALUE of the
          ' same child row.
          Return Me.COMBOVARFIELD_Row.VALUEDB
        End Get
        Set (value As String)
          ' The With block evaluates COMBOVARFIELD_Row once, so the comparison and both writes use
          ' the same child row.
          With Me.COMBOVARFIELD_Row
            ' The write is skipped when the stored VALUEDB already matches the new value by
            ' Compare.String.
            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value ) Then
              ' VALUE and VALUEDB get the same text, so COMBOVARFIELD_DESC returns the value just
              ' set until VALUE is changed elsewhere.
              .VALUEDB = value
              .VALUE    = value
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Read-only. VALUE changes through this class only via the COMBOVARFIELD setter, or by
      ''' writing the child row directly.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_DESC() As String
        Get
          ' Like the getter of COMBOVARFIELD, reading this adds the child row when none exists.
          Return Me.COMBOVARFIELD_Row.VALUE
        End Get
      End Property
#End Region

#Region " child-table: COMBOBOXDEF "
      ''' <summary>
      ''' Default indexer over the COMBOBOXDEF child rows of this row. Reading it with ensureRow =
      ''' True can add rows to the child table.
      ''' </summary>
      Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
        Get
          ' Same name-based lookup as COMBOVARFIELD_Row, here for the COMBOBOXDEF child table.
          Dim mt As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(Me.GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          ' ---
          Dim index As ModelRowIndex = mt.IndexContainer.GetIndex(mt.REFPKEYColumn)
          ' Unlike COMBOVARFIELD, several definition rows may exist for one PKEY, and they are
          ' addressed by their position in this list.
          Dim result As ModelRowCollection = index.Rows(Me.PKEY)

          ' newrow is assigned only inside the loop. Since Do ... Loop While runs its body at
          ' least once, it holds a row whenever the ensureRow branch returns it.
          Dim newrow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
          ' Rows are matched to this row by REFPKEY through the index. rowIndex is a zero-based
          ' position in that match list, so 0 is the first definition row.
          If result.Count > rowIndex Then
            ' The order of the match list decides which row each rowIndex gives. This code does
            ' not sort by IDX.
            Return DirectCast(result.Item(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          ElseIf ensureRow Then
            ' With ensureRow, rows are appended until the list holds rowIndex + 1 entries, and the
            ' last appended row is returned. The loop ends only because result.Count is read again
            ' after each AddRow. It therefore relies on the collection from index.Rows reflecting
            ' rows added to mt. Example: with 1 existing row and rowIndex 3, rows with IDX 1, 2
            ' and 3 are added and the IDX 3 row is returned.
            Do
              newrow = DirectCast(mt.NewRow(), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
              ' Same key scheme as COMBOVARFIELD_Row: a GUID in N form as PKEY, and this row's
              ' PKEY as REFPKEY, which puts the new row into result.
              newrow.PKEY = Guid.NewGuid.ToString("N")
              newrow.REFPKEY = Me.PKEY
              ' IDX is the count before this row is added. If the earlier rows are numbered 0 to
              ' n-1, each new row's IDX equals its position among the rows for this PKEY.
              newrow.IDX = result.Count
              mt.AddRow(newrow)
            Loop While result.Count <= rowIndex
            ' Only the row at position rowIndex is returned. Rows added before it in the same loop
            ' stay in the table.
            Return newrow
          Else
            ' Without ensureRow a missing position gives Nothing, not an exception, so callers
            ' must check the result.
            Return Nothing
          End If
        End Get
      End Property
      ''' <summary>
      ''' Returns the matching definition rows without creating any, so the result can be empty.
      ''' </summary>
      Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        Get
          ' Same lookup as the indexer, but it never adds rows, so it leaves the child table
          ' unchanged.
          Dim mt As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(Me.GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          ' ---
          Dim index As ModelRowIndex = mt.IndexContainer.GetIndex(mt.REFPKEYColumn)
          Dim result As ModelRowCollection = index.Rows(Me.PKEY)
          ' AsEnumerable(Of COMBOBOXDEFRow) returns the matches typed, in the order the index
          ' returns them.
          Return result.AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        End Get
      End Property
#End Region

    End Class
#End Region

  End Class

#Region " COMBOVARFIELD "
  ''' <summary>
  ''' Child table holding the variable field of an RQELST01 row, linked by REFPKEY to the parent
  ''' PKEY.
  ''' </summary>
  Public Class COMBOVARFIELDTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region " stKey-Spalten "
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
#End Region
#Region " unique spalten "
    ' --- Reference to Main Query
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' COMBOVARFIELD_Row does not set IDX on the rows it creates.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)
#End Region

    ''' <summary>
    ''' VALUE and VALUEDB are written together by the COMBOVARFIELD setter of RQELST01Row. In this
    ''' file, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are reached only through their row
    ''' properties and the view columns.
    ''' </summary>
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#Region " Contructor "
    ''' <summary>Konstruktor ohne Parent</summary>
    Protected Sub New()
      ' In this file only Clone uses this parentless constructor.
      MyBase.New("COMBOVARFIELD")
      Me.AddColumns()
      MyBase.InitClass()
    End Sub

    ''' <summary>
    ''' Only columns are added here. The relation to the parent's PKEY is created by the
    ''' RQELST01Table constructor.
    ''' </summary>
    Public Sub New(ByVal parentTable As RQELST01Table)
      ' COMBOVARFIELD is the name that the RQELST01Table relation, COMBOVARFIELD_Row and
      ' RQELST01View.CreateColumns use to find this table.
      MyBase.New("COMBOVARFIELD", parentTable)
      Me.AddColumns()
      MyBase.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Builds on the parentless constructor, like RQELST01Table.Clone.
      Return Me.InitClone(New COMBOVARFIELDTable)
    End Function

    ''' <summary>
    ''' REFPKEY must be added here. The RQELST01Table constructor reads it through
    ''' Me.Column("COMBOVARFIELD", "REFPKEY"), and COMBOVARFIELD_Row indexes by it.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Same rule as in the parent table. COMBOVARFIELD_Row replaces this key with a GUID right
      ' after NewRow.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Returns a row that is not yet in the table. COMBOVARFIELD_Row sets its keys and then adds
      ' it with AddRow.
      Return Me.InitRow(New COMBOVARFIELDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOVARFIELDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' Child kind, compared with n_tab for RQELST01Table.
        Return PatConstants.enumTableKind.child_tab
      End Get
    End Property

#End Region

#Region " ModelRow "
    ''' <summary>
    ''' Typed accessors over one COMBOVARFIELD row. Each property casts _container to
    ''' COMBOVARFIELDTable.
    ''' </summary>
    Public Class COMBOVARFIELDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As COMBOVARFIELDTable)
        MyBase.New(table)
      End Sub
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).PKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning RQELST01 row, and the REFPKEY index in
      ''' COMBOVARFIELD_Row matches on it.
      ''' </summary>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX() As Int32
        Get
          Return Me.Get(Of Int32)(DirectCast(_container, COMBOVARFIELDTable).IDXColumn)
        End Get
        Set(ByVal value As Int32)
          Me.Set(Of Int32)(DirectCast(_container, COMBOVARFIELDTable).IDXColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE is read by COMBOVARFIELD_DESC. The parent's COMBOVARFIELD setter writes it together
      ''' with VALUEDB.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The parent setter compares VALUEDB with the new value by Compare.String before writing
      ''' anything.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, COMBOVARFIELDTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
#End Region
  End Class
#End Region

#Region " ModelRowView "
  Partial Public Class RQELST01RowView
    Inherits ObroFen.Data.ModelRowView

#Region " Columns "

    ''' <summary>
    ''' Each property reads and writes through the column of the owning RQELST01View, so _container
    ''' must be that view type.
    ''' </summary>
    <DisplayName("COMBOBOXVALUE")>
    Public Property COMBOBOXVALUE() As String
      Get
        ' Get and Set take the view column, not the table column, so values pass through whatever
        ' converter that view column holds.
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXVALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXVALUEColumn, value)
      End Set
    End Property

    <DisplayName("COMBODATE")>
    Public Property COMBODATE() As Date
      Get
        ' COMBODATE is one of the two properties backed directly by an RQELST01 column rather than
        ' by a child table.
        Return Me.Get(DirectCast(_container, RQELST01View).COMBODATEColumn)
      End Get
      Set (value As Date)
        Me.Set(DirectCast(_container, RQELST01View).COMBODATEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The display name differs from the property name: COMBOBOXDEF_VALUE shows as
    ''' COMBOBOXDEF_DESC, and COMBOBOXDEF_VALUEDB below shows as COMBOBOXDEF.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_DESC")>
    Public Property COMBOBOXDEF_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUEFIC")>
    Public Property COMBOBOXDEF_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUEQMODE")>
    Public Property COMBOBOXDEF_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEQMODEColumn, value)
      End Set
    End Property


    <DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")>
    Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF")>
    Public Property COMBOBOXDEF_VALUEDB() As String
      Get
        ' The property COMBOBOXDEF_VALUEDB is shown under the display name COMBOBOXDEF.
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOBOXDEF_VALUEDBColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' From here on, each property name is the view column name, and the display name gives the
    ''' COMBOBOXDEF position. NULLALLOWED is VALUE1.
    ''' </summary>
    <DisplayName("COMBOBOXDEF_VALUE1")>
    Public Property NULLALLOWED() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).NULLALLOWEDColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).NULLALLOWEDColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE2")>
    Public Property INSTEADOFNULL() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).INSTEADOFNULLColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).INSTEADOFNULLColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE3")>
    Public Property GALBETO() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).GALBETOColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).GALBETOColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE4")>
    Public Property SQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).SQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).SQMODEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE5")>
    Public Property LKEY() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).LKEYColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).LKEYColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE6")>
    Public Property VFCNTX() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).VFCNTXColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).VFCNTXColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE7")>
    Public Property VFMODE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).VFMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).VFMODEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE8")>
    Public Property WITHDATE() As Boolean
      Get
        ' WITHDATE returns a Boolean made from the VALUE8 text by the view column's
        ' StringBooleanConverter, and Set goes back through the same column.
        Return Me.Get(DirectCast(_container, RQELST01View).WITHDATEColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).WITHDATEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE9")>
    Public Property WITHREFERENCE() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).WITHREFERENCEColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).WITHREFERENCEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE10")>
    Public Property PROTECT() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).PROTECTColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).PROTECTColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE11")>
    Public Property ATRTYPE() As Int32
      Get
        ' ATRTYPE is declared Int32 here and Integer in the view column. Both are System.Int32.
        Return Me.Get(DirectCast(_container, RQELST01View).ATRTYPEColumn)
      End Get
      Set(ByVal value As Int32)
        Me.Set(DirectCast(_container, RQELST01View).ATRTYPEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE12")>
    Public Property UNITID() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).UNITIDColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).UNITIDColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE13")>
    Public Property UNITDECIMAL() As Int32
      Get
        ' UNITDECIMAL is likewise an Int32 over the VALUE13 text, converted by
        ' StringInt32Converter.
        Return Me.Get(DirectCast(_container, RQELST01View).UNITDECIMALColumn)
      End Get
      Set(ByVal value As Int32)
        Me.Set(DirectCast(_container, RQELST01View).UNITDECIMALColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE14")>
    Public Property UNITMIN() As String
      Get
        ' UNITMIN is returned as the stored text, with no conversion.
        Return Me.Get(DirectCast(_container, RQELST01View).UNITMINColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).UNITMINColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE15")>
    Public Property UNITMAX() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).UNITMAXColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).UNITMAXColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE16")>
    Public Property USEUNITMIN() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).USEUNITMINColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).USEUNITMINColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE17")>
    Public Property USEUNITMAX() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).USEUNITMAXColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).USEUNITMAXColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE18")>
    Public Property CURRENCYID() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).CURRENCYIDColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).CURRENCYIDColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE19")>
    Public Property ISATTRIBUTE() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).ISATTRIBUTEColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).ISATTRIBUTEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE20")>
    Public Property COLORGRADIENT() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COLORGRADIENTColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).COLORGRADIENTColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE21")>
    Public Property UNITIDVALUE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).UNITIDVALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).UNITIDVALUEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE22")>
    Public Property WITHCOLORSCALE() As Boolean
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).WITHCOLORSCALEColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).WITHCOLORSCALEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOBOXDEF_VALUE23")>
    Public Property ONLYONCE() As Boolean
      Get
        ' ONLYONCE is a Boolean over VALUE23, the last positional column.
        Return Me.Get(DirectCast(_container, RQELST01View).ONLYONCEColumn)
      End Get
      Set(ByVal value As Boolean)
        Me.Set(DirectCast(_container, RQELST01View).ONLYONCEColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' As with COMBOBOXDEF, the VALUE column is shown as _DESC and the VALUEDB column under the
    ''' plain table name.
    ''' </summary>
    <DisplayName("COMBOVARFIELD_DESC")>
    Public Property COMBOVARFIELD_VALUE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEFIC")>
    Public Property COMBOVARFIELD_VALUEFIC() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEQMODE")>
    Public Property COMBOVARFIELD_VALUEQMODE() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
    Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <DisplayName("COMBOVARFIELD")>
    Public Property COMBOVARFIELD_VALUEDB() As String
      Get
        ' Reads the same VALUEDB column that RQELST01Row.COMBOVARFIELD reads, but through the view
        ' column rather than through COMBOVARFIELD_Row.
        Return Me.Get(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(DirectCast(_container, RQELST01View).COMBOVARFIELD_VALUEDBColumn, value)
      End Set
    End Property

#End Region


  End Class
#End Region

End Class
End Namespace
