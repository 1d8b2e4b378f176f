' Builds the flat view over BV_SENIOAZBERTable that its CreateView returns, exposing five string
' columns from each of the eight child tables as view columns named childTable_column. Every
' constructor passes the same view name, plus either the table itself or a parent row with its
' relation, to the base ModelView. CreateColumns then reads the child tables from _tables by name
' and wraps their VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns. The
' protected fields hold those wrappers and the read-only properties return them, so they are
' Nothing until CreateColumns has run. NewRow wraps each table row in a BV_SENIOAZBERRowView.
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHG

 Partial Public Class BV_SENIOAZBERView : Inherits ObroFen.Data.Specialized.ModelView

#Region "Column variables"

  ''' <summary>
  ''' Each wrapper field is assigned only in CreateColumns; this SENIOAZBER group wraps azberTable's
  ''' columns, and each view column is named with the child table name, an underscore and the source
  ''' column name.
  ''' </summary>
  Protected _SENIOAZBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOAZBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOAZBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIODTBER group, built from dtberTable with the same five source columns in the same order.
  ''' </summary>
  Protected _SENIODTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIODTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIODTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIODTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIODTBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOLDBER group, wrapping ldberTable's columns.
  ''' </summary>
  Protected _SENIOLDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOLDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOLDBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOTEILBER group, wrapping teilberTable's columns.
  ''' </summary>
  Protected _SENIOTEILBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOTEILBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOTEILBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOTEILBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOTEILBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOAUSWOBER group, wrapping auswoberTable's columns.
  ''' </summary>
  Protected _SENIOAUSWOBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOAUSWOBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOAUSWOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOAUSWOBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOANMDTBER group, wrapping anmdtberTable's columns.
  ''' </summary>
  Protected _SENIOANMDTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOANMDTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOANMDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOANMDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOANMDTBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOANMAZBER group, wrapping anmazberTable's columns.
  ''' </summary>
  Protected _SENIOANMAZBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOANMAZBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOANMAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOANMAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOANMAZBER_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' SENIOPRIDTBER group, wrapping pridtberTable's columns; with this group there are forty
  ''' wrappers, five per child table.
  ''' </summary>
  Protected _SENIOPRIDTBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _SENIOPRIDTBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _SENIOPRIDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _SENIOPRIDTBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "New"

  ''' <summary>
  ''' Whole-table view; CreateView uses this overload when parentRow is Nothing. All five
  ''' constructors pass the view name "P5AKTE_BV_SENIOAZBER".
  ''' </summary>
  Public Sub New(mt As BV_SENIOAZBERView.BV_SENIOAZBERTable)
      MyBase.New("P5AKTE_BV_SENIOAZBER", mt)
  End Sub

  ''' <summary>
  ''' Bound to a P5AKTE row view and the relation from it; this is CreateView's first typed branch.
  ''' </summary>
  Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as above for a plain P5AKTERow instead of its row view.
  ''' </summary>
  Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Takes a row view of this same table as parent, matching CreateView's third branch.
  ''' </summary>
  Public Sub New(parentRow As BV_SENIOAZBERView.BV_SENIOAZBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Takes a BV_SENIOAZBERRow as parent; this is CreateView's last typed branch before the base
  ''' fallback.
  ''' </summary>
  Public Sub New(parentRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
  End Sub

#End Region

#Region "CreateColumns"
 
 ''' <summary>
 ''' Adds forty view columns, five per child table, in the order SENIOAZBER, SENIODTBER, SENIOLDBER,
 ''' SENIOTEILBER, SENIOAUSWOBER, SENIOANMDTBER, SENIOANMAZBER, SENIOPRIDTBER. The children's IDX,
 ''' PKEY and REFPKEY columns are not exposed.
 ''' </summary>
 Protected Overrides Sub CreateColumns ()

  ' _tables is looked up by the names the child tables were created with in CreateChildTables;
  ' CType throws if an entry is not of the expected child table type.
  Dim azberTable As BV_SENIOAZBERView.SENIOAZBERTable = CType(_tables.Value("SENIOAZBER"), BV_SENIOAZBERView.SENIOAZBERTable)
  Dim dtberTable As BV_SENIOAZBERView.SENIODTBERTable = CType(_tables.Value("SENIODTBER"), BV_SENIOAZBERView.SENIODTBERTable)
  Dim ldberTable As BV_SENIOAZBERView.SENIOLDBERTable = CType(_tables.Value("SENIOLDBER"), BV_SENIOAZBERView.SENIOLDBERTable)
  Dim teilberTable As BV_SENIOAZBERView.SENIOTEILBERTable = CType(_tables.Value("SENIOTEILBER"), BV_SENIOAZBERView.SENIOTEILBERTable)
  Dim auswoberTable As BV_SENIOAZBERView.SENIOAUSWOBERTable = CType(_tables.Value("SENIOAUSWOBER"), BV_SENIOAZBERView.SENIOAUSWOBERTable)
  Dim anmdtberTable As BV_SENIOAZBERView.SENIOANMDTBERTable = CType(_tables.Value("SENIOANMDTBER"), BV_SENIOAZBERView.SENIOANMDTBERTable)
  Dim anmazberTable As BV_SENIOAZBERView.SENIOANMAZBERTable = CType(_tables.Value("SENIOANMAZBER"), BV_SENIOAZBERView.SENIOANMAZBERTable)
  Dim pridtberTable As BV_SENIOAZBERView.SENIOPRIDTBERTable = CType(_tables.Value("SENIOPRIDTBER"), BV_SENIOAZBERView.SENIOPRIDTBERTable)

  ' Each wrapper gets a view column name and the source table column, with the same two trailing
  ' Nothing arguments for all forty; the field is assigned before Columns.Add, so the property
  ' returns the very instance the view holds.
  _SENIOAZBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOAZBER_VALUE" , azberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOAZBER_VALUEColumn)
  _SENIOAZBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOAZBER_VALUEFIC" , azberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOAZBER_VALUEFICColumn)
  _SENIOAZBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOAZBER_VALUEQMODE" , azberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOAZBER_VALUEQMODEColumn)
  _SENIOAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOAZBER_VALUEINFOCONDPARAM" , azberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOAZBER_VALUEINFOCONDPARAMColumn)
  _SENIOAZBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOAZBER_VALUEDB" , azberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOAZBER_VALUEDBColumn)

  ' SENIODTBER columns from dtberTable, named with the "SENIODTBER_" prefix.
  _SENIODTBER_VALUEColumn = New ModelColumn(Of String , String)("SENIODTBER_VALUE" , dtberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIODTBER_VALUEColumn)
  _SENIODTBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIODTBER_VALUEFIC" , dtberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIODTBER_VALUEFICColumn)
  _SENIODTBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIODTBER_VALUEQMODE" , dtberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIODTBER_VALUEQMODEColumn)
  _SENIODTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIODTBER_VALUEINFOCONDPARAM" , dtberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIODTBER_VALUEINFOCONDPARAMColumn)
  _SENIODTBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIODTBER_VALUEDB" , dtberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIODTBER_VALUEDBColumn)

  ' SENIOLDBER columns from ldberTable.
  _SENIOLDBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOLDBER_VALUE" , ldberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOLDBER_VALUEColumn)
  _SENIOLDBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOLDBER_VALUEFIC" , ldberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOLDBER_VALUEFICColumn)
  _SENIOLDBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOLDBER_VALUEQMODE" , ldberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOLDBER_VALUEQMODEColumn)
  _SENIOLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOLDBER_VALUEINFOCONDPARAM" , ldberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOLDBER_VALUEINFOCONDPARAMColumn)
  _SENIOLDBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOLDBER_VALUEDB" , ldberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOLDBER_VALUEDBColumn)

  ' SENIOTEILBER columns from teilberTable.
  _SENIOTEILBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOTEILBER_VALUE" , teilberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOTEILBER_VALUEColumn)
  _SENIOTEILBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOTEILBER_VALUEFIC" , teilberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOTEILBER_VALUEFICColumn)
  _SENIOTEILBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOTEILBER_VALUEQMODE" , teilberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOTEILBER_VALUEQMODEColumn)
  _SENIOTEILBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOTEILBER_VALUEINFOCONDPARAM" , teilberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOTEILBER_VALUEINFOCONDPARAMColumn)
  _SENIOTEILBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOTEILBER_VALUEDB" , teilberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOTEILBER_VALUEDBColumn)

  ' SENIOAUSWOBER columns from auswoberTable.
  _SENIOAUSWOBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOAUSWOBER_VALUE" , auswoberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOAUSWOBER_VALUEColumn)
  _SENIOAUSWOBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOAUSWOBER_VALUEFIC" , auswoberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOAUSWOBER_VALUEFICColumn)
  _SENIOAUSWOBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOAUSWOBER_VALUEQMODE" , auswoberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOAUSWOBER_VALUEQMODEColumn)
  _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOAUSWOBER_VALUEINFOCONDPARAM" , auswoberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
  _SENIOAUSWOBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOAUSWOBER_VALUEDB" , auswoberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOAUSWOBER_VALUEDBColumn)

  ' SENIOANMDTBER columns from anmdtberTable.
  _SENIOANMDTBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOANMDTBER_VALUE" , anmdtberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMDTBER_VALUEColumn)
  _SENIOANMDTBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOANMDTBER_VALUEFIC" , anmdtberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMDTBER_VALUEFICColumn)
  _SENIOANMDTBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOANMDTBER_VALUEQMODE" , anmdtberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMDTBER_VALUEQMODEColumn)
  _SENIOANMDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOANMDTBER_VALUEINFOCONDPARAM" , anmdtberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
  _SENIOANMDTBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOANMDTBER_VALUEDB" , anmdtberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMDTBER_VALUEDBColumn)

  ' SENIOANMAZBER columns from anmazberTable.
  _SENIOANMAZBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOANMAZBER_VALUE" , anmazberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMAZBER_VALUEColumn)
  _SENIOANMAZBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOANMAZBER_VALUEFIC" , anmazberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMAZBER_VALUEFICColumn)
  _SENIOANMAZBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOANMAZBER_VALUEQMODE" , anmazberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMAZBER_VALUEQMODEColumn)
  _SENIOANMAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOANMAZBER_VALUEINFOCONDPARAM" , anmazberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
  _SENIOANMAZBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOANMAZBER_VALUEDB" , anmazberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOANMAZBER_VALUEDBColumn)

  ' SENIOPRIDTBER columns from pridtberTable, the last group added.
  _SENIOPRIDTBER_VALUEColumn = New ModelColumn(Of String , String)("SENIOPRIDTBER_VALUE" , pridtberTable.VALUEColumn , Nothing , Nothing)
  Columns.Add(_SENIOPRIDTBER_VALUEColumn)
  _SENIOPRIDTBER_VALUEFICColumn = New ModelColumn(Of String , String)("SENIOPRIDTBER_VALUEFIC" , pridtberTable.VALUEFICColumn , Nothing , Nothing)
  Columns.Add(_SENIOPRIDTBER_VALUEFICColumn)
  _SENIOPRIDTBER_VALUEQMODEColumn = New ModelColumn(Of String , String)("SENIOPRIDTBER_VALUEQMODE" , pridtberTable.VALUEQMODEColumn , Nothing , Nothing)
  Columns.Add(_SENIOPRIDTBER_VALUEQMODEColumn)
  _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String , String)("SENIOPRIDTBER_VALUEINFOCONDPARAM" , pridtberTable.VALUEINFOCONDPARAMColumn , Nothing , Nothing)
  Columns.Add(_SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
  _SENIOPRIDTBER_VALUEDBColumn = New ModelColumn(Of String , String)("SENIOPRIDTBER_VALUEDB" , pridtberTable.VALUEDBColumn , Nothing , Nothing)
  Columns.Add(_SENIOPRIDTBER_VALUEDBColumn)

 End Sub
 
#End Region

#Region "Column properties"

  ''' <summary>
  ''' Each property returns the field that CreateColumns set, so it is Nothing before that method
  ''' has run; this group serves SENIOAZBER.
  ''' </summary>
  Public ReadOnly Property SENIOAZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAZBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAZBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAZBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAZBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAZBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIODTBER wrappers; SENIODTBER_VALUEDBColumn wraps the column behind the row's SENIODT
  ''' property.
  ''' </summary>
  Public ReadOnly Property SENIODTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIODTBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIODTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIODTBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIODTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIODTBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIODTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIODTBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIODTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIODTBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOLDBER wrappers, returned as stored.
  ''' </summary>
  Public ReadOnly Property SENIOLDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOLDBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOLDBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOLDBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOLDBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOLDBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOTEILBER wrappers, returned as stored.
  ''' </summary>
  Public ReadOnly Property SENIOTEILBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOTEILBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOTEILBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOTEILBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOTEILBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOTEILBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOTEILBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOTEILBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOTEILBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOTEILBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOAUSWOBER wrappers, returned as stored.
  ''' </summary>
  Public ReadOnly Property SENIOAUSWOBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAUSWOBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAUSWOBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAUSWOBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAUSWOBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAUSWOBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAUSWOBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOAUSWOBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOAUSWOBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOANMDTBER wrappers, returned as stored.
  ''' </summary>
  Public ReadOnly Property SENIOANMDTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMDTBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMDTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMDTBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMDTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMDTBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMDTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMDTBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMDTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMDTBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOANMAZBER wrappers, returned as stored.
  ''' </summary>
  Public ReadOnly Property SENIOANMAZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMAZBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMAZBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMAZBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMAZBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOANMAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOANMAZBER_VALUEDBColumn
      End Get
  End Property
  ''' <summary>
  ''' SENIOPRIDTBER wrappers; these complete the forty properties, one per field.
  ''' </summary>
  Public ReadOnly Property SENIOPRIDTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOPRIDTBER_VALUEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOPRIDTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOPRIDTBER_VALUEFICColumn
      End Get
  End Property
  Public ReadOnly Property SENIOPRIDTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOPRIDTBER_VALUEQMODEColumn
      End Get
  End Property
  Public ReadOnly Property SENIOPRIDTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn
      End Get
  End Property
  Public ReadOnly Property SENIOPRIDTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
          Return _SENIOPRIDTBER_VALUEDBColumn
      End Get
  End Property

#End Region

#Region "NewRow"

  ''' <summary>
  ''' Called with a row of the underlying table; the cast requires a BV_SENIOAZBERRow, so rows from
  ''' other tables throw InvalidCastException, and the result pairs this view with that row.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_SENIOAZBERView.BV_SENIOAZBERRowView(Me, CType(innerRow, BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow))
  End Function

  ''' <summary>
  ''' Names the row view type, matching what NewRow produces.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
      Get
          Return GetType(BV_SENIOAZBERView.BV_SENIOAZBERRowView)
      End Get
  End Property 'RowType

#End Region
 
End Class
 
End Namespace
