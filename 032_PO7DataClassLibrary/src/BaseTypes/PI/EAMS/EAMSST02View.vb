' Builds a combined view of one EAMSST02 record and its COMBOBOXDEF and COMBOVARFIELD child
' records, so that a single row view exposes columns from all three tables. EAMSST02Table holds
' the master rows. When it is built with an EAMS parent table, it also creates both child tables
' and links each child's REFPKEY to the master PKEY. EAMSST02View.CreateColumns maps every view
' column onto a column of one of those three tables. Along the way it renames the numbered
' COMBOBOXDEF slots VALUE1 to VALUE23 and converts some of them from stored strings to Boolean or
' Integer. EAMSST02RowView reads and writes through those view columns, while EAMSST02Row gives
' direct access to child rows and can create missing ones.
Imports ObroFen


Namespace BaseTypes.PI.EAMS
Partial Public Class EAMSST02View
    Inherits ObroFen.Data.Specialized.ModelView
  ''' <summary>
  ''' These two view columns read the EAMSST02 table's own COMBOBOXVALUE and COMBODATE columns
  ''' without any converter, so each has the same value and storage type.
  ''' </summary>
  Protected _COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
  ''' <summary>
  ''' The next five fields map the COMBOBOXDEF columns VALUE, VALUEFIC, VALUEQMODE,
  ''' VALUEINFOCONDPARAM and VALUEDB one to one as strings. Like every column field here, they are
  ''' assigned only in CreateColumns, so they hold Nothing until that override has run.
  ''' </summary>
  Protected _COMBOBOXDEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOBOXDEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' From here to _ONLYONCEColumn, each field is backed by one numbered COMBOBOXDEF slot in
  ''' declaration order: NULLALLOWED reads VALUE1, INSTEADOFNULL reads VALUE2, and so on up to
  ''' ONLYONCE, which reads VALUE23.
  ''' </summary>
  Protected _NULLALLOWEDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _INSTEADOFNULLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GALBETOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _SQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _LKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _VFCNTXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _VFMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' A field typed (Of Boolean, String) exposes a Boolean while the COMBOBOXDEF slot underneath
  ''' stores a string; CreateColumns supplies the converter between the two. There are nine such
  ''' Boolean fields and two Integer ones, ATRTYPE and UNITDECIMAL.
  ''' </summary>
  Protected _WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
  Protected _WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
  Protected _PROTECTColumn As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
  Protected _ATRTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
  Protected _UNITIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _UNITDECIMALColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
  ''' <summary>
  ''' UNITMIN and UNITMAX stay string-typed even though their flags USEUNITMIN and USEUNITMAX are
  ''' converted to Boolean, so the limits reach callers as stored text.
  ''' </summary>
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
  ''' The last five fields follow the five COMBOBOXDEF_ fields above but read the COMBOVARFIELD
  ''' child table, whose source columns carry the same VALUE names.
  ''' </summary>
  Protected _COMBOVARFIELD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _COMBOVARFIELD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view directly over an EAMSST02 table with no parent row; EAMSST02Table.CreateView
  ''' uses this overload when it gets no parent row. Every constructor passes the same view name,
  ''' EAMS_EAMSST02.
  ''' </summary>
  Public Sub New(ByVal mt As EAMSST02Table)
    MyBase.New("EAMS_EAMSST02", mt)
  End Sub

  ''' <summary>
  ''' Builds the view beneath an EAMS row view through the given relation. The overloads that follow
  ''' do the same for the other parent row types that CreateView recognises.
  ''' </summary>
  Public Sub New(ByVal parentRow As EAMSView.EAMSRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("EAMS_EAMSST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as above, but the parent is a raw EAMSTable row rather than its row view.
  ''' </summary>
  Public Sub New(ByVal parentRow As EAMSView.EAMSTable.EAMSRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("EAMS_EAMSST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Takes an EAMSST02 row view as the parent, so a view of this kind can sit under a row of its
  ''' own kind through the supplied relation.
  ''' </summary>
  Public Sub New(ByVal parentRow As EAMSST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("EAMS_EAMSST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as above for a raw EAMSST02Row parent.
  ''' </summary>
  Public Sub New(ByVal parentRow As EAMSST02Table.EAMSST02Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("EAMS_EAMSST02", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Creates every view column and adds each one to Columns right after building it, so Columns
  ''' receives them in the order of the statements below. Moving statements changes that order.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' The three source tables are fetched by name from _tables. DirectCast throws
    ' InvalidCastException if an entry holds a table of another type. The EAMSST02 and
    ' COMBOVARFIELD tables in this file pass exactly these names to their base constructors.
    Dim t1 As EAMSST02Table = DirectCast(_tables.Value("EAMSST02"), EAMSST02Table)
    Dim t2 As COMBOBOXDEFView.COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
    Dim t3 As EAMSST02View.COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), EAMSST02View.COMBOVARFIELDTable)

    ' The arguments are the view column name, the source table column, an optional converter, and
    ' a fourth value that is Nothing in every call here. Columns whose value and storage types
    ' match need no converter.
    _COMBOBOXVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXVALUE", t1.COMBOBOXVALUEColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXVALUEColumn)
    _COMBODATEColumn = New Data.Generic.ModelColumn(Of DateTime, DateTime)("COMBODATE", t1.COMBODATEColumn, Nothing, Nothing)
    Columns.Add(_COMBODATEColumn)
    ' These five keep their source names with a COMBOBOXDEF_ prefix, which keeps them apart from
    ' the COMBOVARFIELD_ columns built at the end from source columns with the same names.
    _COMBOBOXDEF_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", t2.VALUEColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXDEF_VALUEColumn)
    _COMBOBOXDEF_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", t2.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
    _COMBOBOXDEF_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", t2.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
    _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
    _COMBOBOXDEF_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", t2.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
    ' From VALUE1 on, the numbered COMBOBOXDEF slots get descriptive view names. The slot number
    ' is the only link between a name and its stored data, so exchanging two source columns here
    ' would exchange their contents in every row view.
    _NULLALLOWEDColumn = New Data.Generic.ModelColumn(Of String, String)("NULLALLOWED", t2.VALUE1Column, Nothing, Nothing)
    Columns.Add(_NULLALLOWEDColumn)
    _INSTEADOFNULLColumn = New Data.Generic.ModelColumn(Of String, String)("INSTEADOFNULL", t2.VALUE2Column, Nothing, Nothing)
    Columns.Add(_INSTEADOFNULLColumn)
    _GALBETOColumn = New Data.Generic.ModelColumn(Of String, String)("GALBETO", t2.VALUE3Column, Nothing, Nothing)
    Columns.Add(_GALBETOColumn)
    _SQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("SQMODE", t2.VALUE4Column, Nothing, Nothing)
    Columns.Add(_SQMODEColumn)
    _LKEYColumn = New Data.Generic.ModelColumn(Of String, String)("LKEY", t2.VALUE5Column, Nothing, Nothing)
    Columns.Add(_LKEYColumn)
    _VFCNTXColumn = New Data.Generic.ModelColumn(Of String, String)("VFCNTX", t2.VALUE6Column, Nothing, Nothing)
    Columns.Add(_VFCNTXColumn)
    _VFMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VFMODE", t2.VALUE7Column, Nothing, Nothing)
    Columns.Add(_VFMODEColumn)
    ' StringBooleanConverter converts between the string stored in VALUE8 and the Boolean that
    ' WITHDATE exposes. Each Boolean column below is built the same way with its own converter
    ' instance.
    _WITHDATEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHDATE", t2.VALUE8Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_WITHDATEColumn)
    _WITHREFERENCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHREFERENCE", t2.VALUE9Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_WITHREFERENCEColumn)
    _PROTECTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("PROTECT", t2.VALUE10Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_PROTECTColumn)
    ' ATRTYPE uses StringInt32Converter instead, giving an Integer over the string slot VALUE11.
    ' UNITDECIMAL over VALUE13 is the only other column built this way.
    _ATRTYPEColumn = New Data.Generic.ModelColumn(Of Integer, String)("ATRTYPE", t2.VALUE11Column, New ValueConverter.StringInt32Converter, Nothing)
    Columns.Add(_ATRTYPEColumn)
    ' UNITID, like UNITMIN, UNITMAX, CURRENCYID and UNITIDVALUE, passes the stored string through
    ' with no converter.
    _UNITIDColumn = New Data.Generic.ModelColumn(Of String, String)("UNITID", t2.VALUE12Column, Nothing, Nothing)
    Columns.Add(_UNITIDColumn)
    _UNITDECIMALColumn = New Data.Generic.ModelColumn(Of Integer, String)("UNITDECIMAL", t2.VALUE13Column, New ValueConverter.StringInt32Converter, Nothing)
    Columns.Add(_UNITDECIMALColumn)
    _UNITMINColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMIN", t2.VALUE14Column, Nothing, Nothing)
    Columns.Add(_UNITMINColumn)
    _UNITMAXColumn = New Data.Generic.ModelColumn(Of String, String)("UNITMAX", t2.VALUE15Column, Nothing, Nothing)
    Columns.Add(_UNITMAXColumn)
    _USEUNITMINColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMIN", t2.VALUE16Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_USEUNITMINColumn)
    _USEUNITMAXColumn = New Data.Generic.ModelColumn(Of Boolean, String)("USEUNITMAX", t2.VALUE17Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_USEUNITMAXColumn)
    _CURRENCYIDColumn = New Data.Generic.ModelColumn(Of String, String)("CURRENCYID", t2.VALUE18Column, Nothing, Nothing)
    Columns.Add(_CURRENCYIDColumn)
    _ISATTRIBUTEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ISATTRIBUTE", t2.VALUE19Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_ISATTRIBUTEColumn)
    _COLORGRADIENTColumn = New Data.Generic.ModelColumn(Of Boolean, String)("COLORGRADIENT", t2.VALUE20Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_COLORGRADIENTColumn)
    _UNITIDVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("UNITIDVALUE", t2.VALUE21Column, Nothing, Nothing)
    Columns.Add(_UNITIDVALUEColumn)
    _WITHCOLORSCALEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("WITHCOLORSCALE", t2.VALUE22Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_WITHCOLORSCALEColumn)
    _ONLYONCEColumn = New Data.Generic.ModelColumn(Of Boolean, String)("ONLYONCE", t2.VALUE23Column, New ValueConverter.StringBooleanConverter, Nothing)
    Columns.Add(_ONLYONCEColumn)
    ' The COMBOVARFIELD columns come last and read t3. EAMSST02Row.COMBOVARFIELD writes one value
    ' into both VALUEDB and VALUE, and those are the child columns behind COMBOVARFIELD_VALUEDB
    ' and COMBOVARFIELD_VALUE here.
    _COMBOVARFIELD_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", t3.VALUEColumn, Nothing, Nothing)
    Columns.Add(_COMBOVARFIELD_VALUEColumn)
    _COMBOVARFIELD_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", t3.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
    _COMBOVARFIELD_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", t3.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
    _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
    _COMBOVARFIELD_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", t3.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

  End Sub


  ''' <summary>
  ''' Each of the following read-only properties returns the field that CreateColumns assigned, so
  ''' it yields Nothing if read before that method has run. EAMSST02RowView reaches its data only
  ''' through these properties.
  ''' </summary>
  Public ReadOnly Property COMBOBOXVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXVALUEColumn
    End Get
  End Property

  Public ReadOnly Property COMBODATEColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
    Get
      Return Me._COMBODATEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXDEF_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXDEF_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXDEF_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOBOXDEF_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Reads the COMBOBOXDEF slot VALUE1, not a source column called NULLALLOWED; the row view's
  ''' DisplayName shows that slot name.
  ''' </summary>
  Public ReadOnly Property NULLALLOWEDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._NULLALLOWEDColumn
    End Get
  End Property

  Public ReadOnly Property INSTEADOFNULLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._INSTEADOFNULLColumn
    End Get
  End Property

  Public ReadOnly Property GALBETOColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._GALBETOColumn
    End Get
  End Property

  Public ReadOnly Property SQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._SQMODEColumn
    End Get
  End Property

  Public ReadOnly Property LKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._LKEYColumn
    End Get
  End Property

  Public ReadOnly Property VFCNTXColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._VFCNTXColumn
    End Get
  End Property

  Public ReadOnly Property VFMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._VFMODEColumn
    End Get
  End Property

  ''' <summary>
  ''' Boolean over the string slot VALUE8. The row view's WITHDATE property casts this column to
  ''' ModelColumn(Of Boolean) for its Get and Set.
  ''' </summary>
  Public ReadOnly Property WITHDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._WITHDATEColumn
    End Get
  End Property

  Public ReadOnly Property WITHREFERENCEColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._WITHREFERENCEColumn
    End Get
  End Property

  Public ReadOnly Property PROTECTColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._PROTECTColumn
    End Get
  End Property

  ''' <summary>
  ''' Integer over VALUE11 through StringInt32Converter.
  ''' </summary>
  Public ReadOnly Property ATRTYPEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
    Get
      Return Me._ATRTYPEColumn
    End Get
  End Property

  Public ReadOnly Property UNITIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._UNITIDColumn
    End Get
  End Property

  Public ReadOnly Property UNITDECIMALColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, String)
    Get
      Return Me._UNITDECIMALColumn
    End Get
  End Property

  Public ReadOnly Property UNITMINColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._UNITMINColumn
    End Get
  End Property

  Public ReadOnly Property UNITMAXColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._UNITMAXColumn
    End Get
  End Property

  Public ReadOnly Property USEUNITMINColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._USEUNITMINColumn
    End Get
  End Property

  Public ReadOnly Property USEUNITMAXColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._USEUNITMAXColumn
    End Get
  End Property

  Public ReadOnly Property CURRENCYIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._CURRENCYIDColumn
    End Get
  End Property

  Public ReadOnly Property ISATTRIBUTEColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._ISATTRIBUTEColumn
    End Get
  End Property

  Public ReadOnly Property COLORGRADIENTColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._COLORGRADIENTColumn
    End Get
  End Property

  Public ReadOnly Property UNITIDVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._UNITIDVALUEColumn
    End Get
  End Property

  Public ReadOnly Property WITHCOLORSCALEColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._WITHCOLORSCALEColumn
    End Get
  End Property

  Public ReadOnly Property ONLYONCEColumn() As ObroFen.Data.Generic.ModelColumn(Of Boolean, String)
    Get
      Return Me._ONLYONCEColumn
    End Get
  End Property

  ''' <summary>
  ''' Backed by COMBOVARFIELD.VALUE, the same child column that EAMSST02Row.COMBOVARFIELD_DESC
  ''' reads.
  ''' </summary>
  Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOVARFIELD_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOVARFIELD_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOVARFIELD_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOVARFIELD_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return Me._COMBOVARFIELD_VALUEDBColumn
    End Get
  End Property
  ''' <summary>
  ''' Registers the loadable passed in first, then the COMBOBOXDEF table. Whatever loaded handling
  ''' the base attaches therefore also covers that child table, which feeds 28 of this view's 35
  ''' columns.
  ''' </summary>
  Protected Overrides Sub AddLoadedHandler(ByVal loadable As ObroFen.Interfaces.ILoadable)
    MyBase.AddLoadedHandler(loadable)
    ' Me.Tables must hold a COMBOBOXDEF entry that implements ILoadable, otherwise this DirectCast
    ' throws InvalidCastException.
    MyBase.AddLoadedHandler(DirectCast(Me.Tables.Value("COMBOBOXDEF"), Global.ObroFen.Interfaces.ILoadable))
  End Sub

  ''' <summary>
  ''' Wraps each inner row in an EAMSST02RowView. The DirectCast requires the inner row to be an
  ''' EAMSST02Row, which is the type EAMSST02Table.NewRow builds.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New EAMSST02RowView(Me, DirectCast(innerRow, EAMSST02Table.EAMSST02Row))
  End Function


  ''' <summary>
  ''' Reports the row view type, matching what NewRow above returns.
  ''' </summary>
  Public Overloads Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(PO7DataClassLibrary.BaseTypes.PI.EAMS.EAMSST02View.EAMSST02RowView)
    End Get
  End Property

  ''' <summary>
  ''' Stores the EAMSST02 records themselves, with eight columns: the PKEY primary key, two USERDAT
  ''' columns, REFPKEY, REFPKEYMAIN, an integer IDX and the two combo values. Only the constructor
  ''' that takes an EAMSView.EAMSTable parent builds the COMBOBOXDEF and COMBOVARFIELD child tables
  ''' and their relations.
  ''' </summary>
  Public Class EAMSST02Table
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' PKEY is the only column flagged IsPKey. InitRow fills it for each new row, and both
    ''' relations join it to the children's REFPKEY.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly COMBOBOXVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly COMBODATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)

    ''' <summary>
    ''' Clone is the only caller of this constructor in this file. It creates and adds the same
    ''' eight columns but builds no child tables and no relations, so a table made this way has no
    ''' COMBOBOXDEF or COMBOVARFIELD children of its own.
    ''' </summary>
    Protected Sub New()
      MyBase.New("EAMSST02")
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      COMBOBOXVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
      COMBODATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("COMBODATE", Nothing)
      AddColumns()
      InitClass()
    End Sub
    ''' <summary>
    ''' Full constructor: it creates and adds the columns, builds both child tables, relates them,
    ''' and only then calls InitClass. CreateRelation looks up PKEY in Me.Columns, which AddColumns
    ''' has just filled. It looks up the child REFPKEY column by child table name, so the child
    ''' tables are created first.
    ''' </summary>
    Public Sub New(ByVal parentTable As EAMSView.EAMSTable)
      MyBase.New("EAMSST02", parentTable)
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      COMBOBOXVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COMBOBOXVALUE", Nothing)
      COMBODATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("COMBODATE", Nothing)
      AddColumns()
      CreateChildTables()
      ' Links COMBOBOXDEF rows to the master through their REFPKEY. COMBOBOXDEF_Row and
      ' COMBOBOXDEF_Rows on EAMSST02Row find children by the same match, using an index on
      ' REFPKEY. This relation is named after the child table alone.
      Me.CreateRelation("COMBOBOXDEF", Me.Columns.Column("PKEY"), Me.Column("COMBOBOXDEF", "REFPKEY"), True)
      ' Same link for COMBOVARFIELD, named EAMSST02_COMBOVARFIELD. Code that looks up relations by
      ' name must use these exact strings.
      Me.CreateRelation("EAMSST02_COMBOVARFIELD", Me.Columns.Column("PKEY"), Me.Column("COMBOVARFIELD", "REFPKEY"), True)
      InitClass()
    End Sub
    ''' <summary>
    ''' The fresh instance comes from the protected parameterless constructor, so it reaches
    ''' InitClone holding only the eight columns, with no child tables or relations.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New EAMSST02Table)
    End Function
    ''' <summary>
    ''' Adds the columns in declaration order. Both constructors call it only after every column
    ''' field has been assigned.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(USERDATZUIDBERColumn)
      Me.Columns.Add(USERDATAENIDBERColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(REFPKEYMAINColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(COMBOBOXVALUEColumn)
      Me.Columns.Add(COMBODATEColumn)
    End Sub

    ''' <summary>
    ''' The relation calls and the row accessors reach these tables by name (COMBOBOXDEF and
    ''' COMBOVARFIELD), not through the local variables. An override must therefore still create
    ''' tables with both names, because the full constructor relates to them right after this call.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' COMBOBOXDEFTable comes from COMBOBOXDEFView, while COMBOVARFIELDTable is nested in
      ' EAMSST02View itself. Each receives Me as its parent table.
      Dim t1 As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
      Dim t2 As New EAMSST02View.COMBOVARFIELDTable(Me)
    End Sub
    ''' <summary>
    ''' Chooses the EAMSST02View constructor that matches the runtime type of parentRow, so all five
    ''' constructors above can be reached from here.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' With no parent row, parentRelation is not used, and the view sits directly over this
      ' table.
      If parentRow Is Nothing Then
        Return New EAMSST02View(Me)
      ElseIf TypeOf parentRow Is EAMSView.EAMSRowView Then
        Return New EAMSST02View(DirectCast(parentRow, EAMSView.EAMSRowView), parentRelation)
      ElseIf TypeOf parentRow Is EAMSView.EAMSTable.EAMSRow Then
        Return New EAMSST02View(DirectCast(parentRow, EAMSView.EAMSTable.EAMSRow), parentRelation)
      ElseIf TypeOf parentRow Is EAMSST02RowView Then
        Return New EAMSST02View(DirectCast(parentRow, EAMSST02RowView), parentRelation)
      ElseIf TypeOf parentRow Is EAMSST02Table.EAMSST02Row Then
        Return New EAMSST02View(DirectCast(parentRow, EAMSST02Table.EAMSST02Row), parentRelation)
      Else
        ' Any parent row type not listed above goes to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function
    ''' <summary>
    ''' Sets each new row's primary key to its RowIdentifier, so every row from NewRow has a PKEY
    ''' that child rows can use as their REFPKEY before any caller assigns one.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Creates an EAMSST02Row bound to this table and keys it through InitRow. The child accessors
    ''' below follow the same pattern for their own tables: NewRow, then set fields, then AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New EAMSST02Row(Me))
    End Function
    Public Overloads Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PO7DataClassLibrary.BaseTypes.PI.EAMS.EAMSST02View.EAMSST02Table.EAMSST02Row)
      End Get
    End Property
    ''' <summary>
    ''' Marks this table as a MasterCollection; its COMBOVARFIELD child reports
    ''' BaseDependentCollection instead.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.MasterCollection
      End Get
    End Property
    ''' <summary>
    ''' Gives typed access to one EAMSST02 record and to its child rows. Every property casts
    ''' _container to EAMSST02Table, so the row must belong to a table of that type.
    ''' </summary>
    Public Class EAMSST02Row
      Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As EAMSST02Table)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' The child lookups below match a child's REFPKEY against this row's current PKEY. Changing
      ''' PKEY on a row that already has children therefore stops those lookups from finding them.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).PKEYColumn, value)
        End Set
      End Property
      Public Property USERDATZUIDBER() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).USERDATZUIDBERColumn, value)
        End Set
      End Property
      Public Property USERDATAENIDBER() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).USERDATAENIDBERColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).REFPKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEYMAIN() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).REFPKEYMAINColumn, value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, EAMSST02Table).IDXColumn, value)
        End Set
      End Property
      Public Property COMBOBOXVALUE() As String
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).COMBOBOXVALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, EAMSST02Table).COMBOBOXVALUEColumn, value)
        End Set
      End Property
      Public Property COMBODATE() As DateTime
        Get
          Return Me.Get(DirectCast(Me._container, EAMSST02Table).COMBODATEColumn)
        End Get
        Set(value As DateTime)
          Me.Set(DirectCast(Me._container, EAMSST02Table).COMBODATEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Default indexer that returns the COMBOBOXDEF child at zero-based position rowIndex among
      ''' the children whose REFPKEY equals this row's PKEY. With ensureRow False, a missing
      ''' position yields Nothing. With ensureRow True, new rows are appended until the position
      ''' exists.
      ''' </summary>
      Default Public ReadOnly Property COMBOBOXDEF_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
        Get
          ' Gets the child table through GetSafeChildTableProperties by its name, COMBOBOXDEF, and
          ' casts it to the typed table to reach its REFPKEYColumn.
          Dim trg = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          ' Collects matching children from the table's index on REFPKEY rather than through the
          ' relation. The loop below reads coll.Count again after each AddRow, so it relies on
          ' coll including rows added to trg.
          Dim coll = trg.IndexContainer.GetIndex(trg.REFPKEYColumn).Rows(PKEY)
          If coll.Count > rowIndex Then
            ' An existing child is returned as is; ensureRow has no effect in this case.
            Return DirectCast(coll(rowIndex), COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
          ElseIf ensureRow Then
            Dim r As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
            ' Example: with one child present and rowIndex 2, the loop adds a row with IDX 1, then
            ' one with IDX 2, and stops when the count reaches 3; the last added row is returned.
            ' Each row added here gets a new key, a REFPKEY pointing at this row, and an IDX equal
            ' to the count before it was added.
            Do
              r = DirectCast(trg.NewRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
              ' Gives each added row a new GUID as its PKEY, written in the N format as 32 hex
              ' digits without hyphens.
              r.PKEY = Guid.NewGuid.ToString("N")
              r.REFPKEY = PKEY
              r.IDX = coll.Count
              trg.AddRow(r)
            Loop Until coll.Count > rowIndex
            Return r
          Else
            ' Reached only when ensureRow is False and this row has fewer than rowIndex + 1
            ' COMBOBOXDEF children.
            Return Nothing
          End If
        End Get
      End Property
      ''' <summary>
      ''' Enumerates all COMBOBOXDEF children of this row from the same REFPKEY index and creates
      ''' none. A row with no children yields an empty sequence, just as coll.Count is 0 in the
      ''' indexer above.
      ''' </summary>
      Public ReadOnly Property COMBOBOXDEF_Rows() As IEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        Get
          Dim trg = DirectCast(GetSafeChildTableProperties("COMBOBOXDEF"), COMBOBOXDEFView.COMBOBOXDEFTable)
          Return trg.IndexContainer.GetIndex(trg.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' Returns the first COMBOVARFIELD child of this row. Unlike COMBOBOXDEF_Row, it always
      ''' creates one when none exists. Simply reading this property, or COMBOVARFIELD or
      ''' COMBOVARFIELD_DESC, which go through it, can therefore add a row to the child table.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_Row() As EAMSST02View.COMBOVARFIELDTable.COMBOVARFIELDRow
        Get
          Dim trg = DirectCast(GetSafeChildTableProperties("COMBOVARFIELD"), EAMSST02View.COMBOVARFIELDTable)
          Dim coll = trg.IndexContainer.GetIndex(trg.REFPKEYColumn).Rows(PKEY)
          ' When several children share this PKEY, only the first one in the index is returned;
          ' later ones are never reached through this property.
          If coll.Count <> 0 Then
            Return DirectCast(coll(0), EAMSST02View.COMBOVARFIELDTable.COMBOVARFIELDRow)
          Else
            ' COMBOVARFIELDTable.NewRow first keys the new row with its RowIdentifier; the next
            ' lines replace that key with a GUID and point REFPKEY at this row. IDX is not set
            ' here, so it keeps the value the row starts with.
            Dim r = CType(trg.NewRow, EAMSST02View.COMBOVARFIELDTable.COMBOVARFIELDRow)
            r.PKEY = Guid.NewGuid.ToString("N")
            r.REFPKEY = PKEY
            trg.AddRow(r)
            Return r
          End If
        End Get
      End Property
      ''' <summary>
      ''' Exposes the child's VALUEDB. Writing a new value stores it in both VALUEDB and VALUE, so
      ''' COMBOVARFIELD_DESC then returns the same text.
      ''' </summary>
      Public Property COMBOVARFIELD() As String
        Get
          ' Reading goes through COMBOVARFIELD_Row, so on a row without a COMBOVARFIELD child this
          ' first creates one and then returns that new row's VALUEDB.
          Return COMBOVARFIELD_Row.VALUEDB
        End Get
        Set(value As String)
          ' COMBOVARFIELD_Row is evaluated once for the whole With block, so both writes go to the
          ' same child row, even if that row was created by this very access.
          With COMBOVARFIELD_Row
            ' Writes happen only when CommonFunctions.Compare.String returns False for the current
            ' VALUEDB and the new value. With VALUEDB X and new value Y, for example, both VALUEDB
            ' and VALUE become Y. When it returns True, VALUE keeps whatever it held, even if that
            ' differs from VALUEDB.
            If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Returns the child's VALUE, which the setter above keeps in step with VALUEDB. Like that
      ''' getter, it creates the child row if none exists.
      ''' </summary>
      Public ReadOnly Property COMBOVARFIELD_DESC() As String
        Get
          Return COMBOVARFIELD_Row.VALUE
        End Get
      End Property
    End Class
  End Class
  ''' <summary>
  ''' Stores COMBOVARFIELD records, which are children of EAMSST02 joined through REFPKEY. It has no
  ''' child tables of its own. Its VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
  ''' columns have the same names as the COMBOBOXDEF source columns mapped at the start of
  ''' CreateColumns.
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
    ''' Used by Clone. Unlike the EAMSST02 case, it builds the same columns as the public
    ''' constructor, because neither constructor of this table creates children or relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("COMBOVARFIELD")
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
    ''' Takes the EAMSST02 table as parent; EAMSST02Table.CreateChildTables calls this overload with
    ''' Me.
    ''' </summary>
    Public Sub New(ByVal parentTable As EAMSST02Table)
      MyBase.New("COMBOVARFIELD", parentTable)
      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
    ''' Creates a parentless instance from the protected constructor and passes it to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New COMBOVARFIELDTable)
    End Function
    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Gives each new row its RowIdentifier as primary key; EAMSST02Row.COMBOVARFIELD_Row replaces
    ''' that key with a GUID.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    ''' <summary>
    ''' Builds a COMBOVARFIELDRow and keys it through InitRow. The CType in
    ''' EAMSST02Row.COMBOVARFIELD_Row depends on this returned type.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New COMBOVARFIELDRow(Me))
    End Function
    Public Overloads Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PO7DataClassLibrary.BaseTypes.PI.EAMS.EAMSST02View.COMBOVARFIELDTable.COMBOVARFIELDRow)
      End Get
    End Property
    ''' <summary>
    ''' Reports BaseDependentCollection, unlike the MasterCollection kind of its parent EAMSST02
    ''' table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.BaseDependentCollection
      End Get
    End Property
    ''' <summary>
    ''' Typed accessors for one COMBOVARFIELD record; each one casts _container to
    ''' COMBOVARFIELDTable.
    ''' </summary>
    Public Class COMBOVARFIELDRow
      Inherits ObroFen.Data.ModelRow
      Public Sub New(ByVal table As COMBOVARFIELDTable)
        MyBase.New(table)
      End Sub
      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).REFPKEYColumn, value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).IDXColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE serves as the description. EAMSST02Row.COMBOVARFIELD_DESC reads it, and the
      ''' EAMSST02Row.COMBOVARFIELD setter fills it together with VALUEDB.
      ''' </summary>
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).VALUEQMODEColumn, value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB holds the value that EAMSST02Row.COMBOVARFIELD returns and compares against before
      ''' writing.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, COMBOVARFIELDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(Me._container, COMBOVARFIELDTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
  End Class
  Partial Public Class EAMSST02RowView
    Inherits ObroFen.Data.ModelRowView
    ''' <summary>
    ''' Every property of EAMSST02RowView reads and writes through the matching column of its
    ''' EAMSST02View container, casting the two-type view column to ModelColumn(Of T) for Get and
    ''' Set. A row view whose container is not an EAMSST02View throws InvalidCastException on its
    ''' first property access.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXVALUE")> _
    Public Property COMBOBOXVALUE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBODATE")> _
    Public Property COMBODATE() As DateTime
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBODATEColumn, ObroFen.Data.Generic.ModelColumn(Of DateTime)))
      End Get
      Set(value As DateTime)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBODATEColumn, ObroFen.Data.Generic.ModelColumn(Of DateTime)), value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOBOXDEF_DESC although it reads COMBOBOXDEF.VALUE; the VALUEDB property further
    ''' down is the one shown as plain COMBOBOXDEF.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")> _
    Public Property COMBOBOXDEF_VALUE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEFIC")> _
    Public Property COMBOBOXDEF_VALUEFIC() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEQMODE")> _
    Public Property COMBOBOXDEF_VALUEQMODE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUEINFOCONDPARAM")> _
    Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' Shown under the child table's own name, COMBOBOXDEF, which makes VALUEDB the column
    ''' presented as the COMBOBOXDEF value. COMBOVARFIELD_VALUEDB below uses the same pairing.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXDEF")> _
    Public Property COMBOBOXDEF_VALUEDB() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOBOXDEF_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' From here to ONLYONCE, each display name is the numbered COMBOBOXDEF slot that the column
    ''' reads, not the property name, so these appear as COMBOBOXDEF_VALUE1 through
    ''' COMBOBOXDEF_VALUE23.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE1")> _
    Public Property NULLALLOWED() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).NULLALLOWEDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).NULLALLOWEDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE2")> _
    Public Property INSTEADOFNULL() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).INSTEADOFNULLColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).INSTEADOFNULLColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE3")> _
    Public Property GALBETO() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).GALBETOColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).GALBETOColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE4")> _
    Public Property SQMODE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).SQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).SQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE5")> _
    Public Property LKEY() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).LKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).LKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE6")> _
    Public Property VFCNTX() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).VFCNTXColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).VFCNTXColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE7")> _
    Public Property VFMODE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).VFMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).VFMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' Boolean property: Get and Set go through WITHDATEColumn and its StringBooleanConverter, so
    ''' callers work with a Boolean while VALUE8 holds a string.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE8")> _
    Public Property WITHDATE() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).WITHDATEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).WITHDATEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE9")> _
    Public Property WITHREFERENCE() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).WITHREFERENCEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).WITHREFERENCEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE10")> _
    Public Property PROTECT() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).PROTECTColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).PROTECTColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    ''' <summary>
    ''' Integer property over VALUE11, converted by the StringInt32Converter attached to
    ''' ATRTYPEColumn.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE11")> _
    Public Property ATRTYPE() As Integer
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).ATRTYPEColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(CType(CType(Me._container, EAMSST02View).ATRTYPEColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE12")> _
    Public Property UNITID() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).UNITIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).UNITIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE13")> _
    Public Property UNITDECIMAL() As Integer
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).UNITDECIMALColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(CType(CType(Me._container, EAMSST02View).UNITDECIMALColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE14")> _
    Public Property UNITMIN() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).UNITMINColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).UNITMINColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE15")> _
    Public Property UNITMAX() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).UNITMAXColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).UNITMAXColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE16")> _
    Public Property USEUNITMIN() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).USEUNITMINColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).USEUNITMINColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE17")> _
    Public Property USEUNITMAX() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).USEUNITMAXColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).USEUNITMAXColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE18")> _
    Public Property CURRENCYID() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).CURRENCYIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).CURRENCYIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE19")> _
    Public Property ISATTRIBUTE() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).ISATTRIBUTEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).ISATTRIBUTEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE20")> _
    Public Property COLORGRADIENT() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COLORGRADIENTColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).COLORGRADIENTColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE21")> _
    Public Property UNITIDVALUE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).UNITIDVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).UNITIDVALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE22")> _
    Public Property WITHCOLORSCALE() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).WITHCOLORSCALEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).WITHCOLORSCALEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOBOXDEF_VALUE23")> _
    Public Property ONLYONCE() As Boolean
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).ONLYONCEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)))
      End Get
      Set(value As Boolean)
        Me.Set(CType(CType(Me._container, EAMSST02View).ONLYONCEColumn, ObroFen.Data.Generic.ModelColumn(Of Boolean)), value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOVARFIELD_DESC, following the pattern of COMBOBOXDEF_VALUE above; it reads the
    ''' same child column that EAMSST02Row.COMBOVARFIELD_DESC returns.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")> _
    Public Property COMBOVARFIELD_VALUE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")> _
    Public Property COMBOVARFIELD_VALUEFIC() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")> _
    Public Property COMBOVARFIELD_VALUEQMODE() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")> _
    Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
    ''' <summary>
    ''' Shown as COMBOVARFIELD and backed by COMBOVARFIELD.VALUEDB, the value that
    ''' EAMSST02Row.COMBOVARFIELD exposes. A write here goes only to that column and leaves
    ''' COMBOVARFIELD_VALUE unchanged, whereas the EAMSST02Row.COMBOVARFIELD setter updates both
    ''' columns.
    ''' </summary>
    <System.ComponentModel.DisplayName("COMBOVARFIELD")> _
    Public Property COMBOVARFIELD_VALUEDB() As String
      Get
        Return Me.Get(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, EAMSST02View).COMBOVARFIELD_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
  End Class
End Class
End Namespace
