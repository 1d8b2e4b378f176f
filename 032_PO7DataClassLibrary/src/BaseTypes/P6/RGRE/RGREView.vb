Imports PatConstants
Imports ObroFen


Namespace BaseTypes.P6.RGRE

  ''' <summary>
  ''' A flat view of one RGRE row with the four lookup values BUCHTYP, FORMBRIEF, RABTXBS and
  ''' UEBERTRPAR as extra columns. The two indexed lists and the two user lookups are not part of
  ''' it.
  ''' </summary>
  Public Class RGREView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Set by CreateColumns and Nothing until it has run. The matching properties return these
    ''' fields unchanged.
    ''' </summary>
    Protected _RGRE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' This field and the next three are the only DateTime columns of the view. They wrap DATUMÄN1
    ''' to DATUMÄN3 and DATUMZU of RGRETable, and both type arguments are DateTime, the same type as
    ''' the table column each one wraps.
    ''' </summary>
    Protected _RGRE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _RGRE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _RGRE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _RGRE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _RGRE_FKTBESCHREIBUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Wraps the same PKEYColumn of RGRETable that RGRERow.PKEY reads. Every child table matches
    ''' its REFPKEY against that column.
    ''' </summary>
    Protected _RGRE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' RABEXT, RABROWBOLD and UEBERTROPT are the three Int32 columns of the view. Their columns in
    ''' RGRETable are created with 0 as the starting value.
    ''' </summary>
    Protected _RGRE_RABEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    Protected _RGRE_RABROWBOLDColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    Protected _RGRE_UEBERTROPTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    ''' <summary>
    ''' The four USER columns come from RGRE's own string columns. They do not come from the
    ''' USERDATAENIDBER or USERDATZUIDBER lookups that back RGRERow.LastModifiedBy and
    ''' RGRERow.Author.
    ''' </summary>
    Protected _RGRE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RGRE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RGRE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RGRE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' Each lookup contributes five columns, taken from the VALUE columns of its child table. The
    ''' ID columns and REFPKEY are not included.
    ''' </summary>
    Protected _BUCHTYP_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' VALUEDB holds the code that RGRERow.BUCHTYP reads and compares, and RGRERowView shows this
    ''' column under the label BUCHTYP.
    ''' </summary>
    Protected _BUCHTYP_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BUCHTYP_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BUCHTYP_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BUCHTYP_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The FORMBRIEF group repeats the BUCHTYP pattern: five string columns in the order VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE.
    ''' </summary>
    Protected _FORMBRIEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FORMBRIEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FORMBRIEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FORMBRIEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FORMBRIEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The RABTXBS group follows the same five-column pattern and is filled from RABTXBSTable in
    ''' CreateColumns.
    ''' </summary>
    Protected _RABTXBS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RABTXBS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RABTXBS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RABTXBS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _RABTXBS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The UEBERTRPAR group is the last of the four lookup groups. Its five fields end the list of
    ''' 34 view columns.
    ''' </summary>
    Protected _UEBERTRPAR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _UEBERTRPAR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _UEBERTRPAR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _UEBERTRPAR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _UEBERTRPAR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

    ''' <summary>
    ''' Creates a new RGRETable for the document on every call, so two views built this way do not
    ''' share a table.
    ''' </summary>
    Public Sub New(document As RGREDocument)
      ' The new RGRETable runs its public constructor, so its eight child tables and eight
      ' relations already exist when the base view receives it.
      Me.New(New RGRETable(document))
    End Sub

    ''' <summary>
    ''' Builds the view over an existing RGRETable under the name "RGRE". CreateColumns later looks
    ''' up that name and the four lookup table names.
    ''' </summary>
    Public Sub New(mt As RGRETable)
      ' RGRETable.CreateView calls this constructor with the table itself. A view made that way
      ' wraps that existing table instead of building a new one.
      MyBase.New("RGRE", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of parentRow through relation, under the view name "RGRE".
    ''' </summary>
    Public Sub New(parentRow As RGRERowView, relation As ObroFen.Data.ModelRelation)
      ' The base receives parentRow and relation unchanged, and no RGRETable is created in this
      ' class for this case.
      MyBase.New("RGRE", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but it takes the table row directly instead of a row view.
    ''' </summary>
    Public Sub New(parentRow As RGRETable.RGRERow, relation As ObroFen.Data.ModelRelation)
      ' Visual Basic picks this overload or the one above from the declared type of the argument:
      ' RGRETable.RGRERow here, RGRERowView there.
      MyBase.New("RGRE", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Every column is taken from a table found by name in _tables. Each of the five names must be
    ''' present there, and the table must be of the cast type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' mt supplies fourteen columns and CT1 to CT4 supply five each, so the method adds 14 + 4 ×
      ' 5 = 34 columns in total.
      Dim mt As RGRETable = _tables.Value("RGRE")
      ' CT1 to CT4 follow the order in which RGRETable creates the four lookup relations: BUCHTYP,
      ' FORMBRIEF, RABTXBS, UEBERTRPAR. The column groups below keep that order.
      Dim CT1 As BUCHTYPTable = _tables.Value("BUCHTYP")
      Dim CT2 As FORMBRIEFTable = _tables.Value("FORMBRIEF")
      Dim CT3 As RABTXBSTable = _tables.Value("RABTXBS")
      Dim CT4 As UEBERTRPARTable = _tables.Value("UEBERTRPAR")

      ' Column names carry the table name as a prefix because all four lookup tables have columns
      ' named VALUE, VALUEDB and so on. Without the prefix the names would clash within one view.
      _RGRE_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
      ' Each field is assigned before Columns.Add, so the public property returns the same
      ' instance that sits in Columns. A column added without being stored in its field would
      ' leave that property returning Nothing.
      Columns.Add(_RGRE_BEZEICHNUNGColumn)
      ' The view name differs from the table column name DATUMÄN1 only by the RGRE_ prefix.
      ' RGRERowView puts the bare name back as its DisplayName.
      _RGRE_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("RGRE_DATUMÄN1", mt.DATUMÄN1Column, Nothing, Nothing)
      Columns.Add(_RGRE_DATUMÄN1Column)
      _RGRE_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("RGRE_DATUMÄN2", mt.DATUMÄN2Column, Nothing, Nothing)
      Columns.Add(_RGRE_DATUMÄN2Column)
      _RGRE_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("RGRE_DATUMÄN3", mt.DATUMÄN3Column, Nothing, Nothing)
      Columns.Add(_RGRE_DATUMÄN3Column)
      ' The RGRE columns are added in alphabetical order of their names. RGRETable.AddColumns
      ' instead follows PKEY with each DATUM column and then its USER column, so the view order
      ' differs from the table order.
      _RGRE_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)("RGRE_DATUMZU", mt.DATUMZUColumn, Nothing, Nothing)
      Columns.Add(_RGRE_DATUMZUColumn)
      _RGRE_FKTBESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_FKTBESCHREIBUNG", mt.FKTBESCHREIBUNGColumn, Nothing, Nothing)
      Columns.Add(_RGRE_FKTBESCHREIBUNGColumn)
      ' PKEY is the column that RGRETable marks with IsPKey. The wrapper created here is built
      ' without setting IsPKey.
      _RGRE_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_PKEY", mt.PKEYColumn, Nothing, Nothing)
      Columns.Add(_RGRE_PKEYColumn)
      ' The Int32 type arguments match mt.RABEXTColumn, which is declared as a ModelColumn(Of
      ' Int32). The same holds for RABROWBOLD and UEBERTROPT below.
      _RGRE_RABEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("RGRE_RABEXT", mt.RABEXTColumn, Nothing, Nothing)
      Columns.Add(_RGRE_RABEXTColumn)
      _RGRE_RABROWBOLDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("RGRE_RABROWBOLD", mt.RABROWBOLDColumn, Nothing, Nothing)
      Columns.Add(_RGRE_RABROWBOLDColumn)
      _RGRE_UEBERTROPTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("RGRE_UEBERTROPT", mt.UEBERTROPTColumn, Nothing, Nothing)
      Columns.Add(_RGRE_UEBERTROPTColumn)
      ' USERÄN1 to USERÄN3 and USERZU close the fourteen RGRE columns. RGRERow.LastModifiedBy and
      ' RGRERow.Author have no column in this view.
      _RGRE_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
      Columns.Add(_RGRE_USERÄN1Column)
      _RGRE_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
      Columns.Add(_RGRE_USERÄN2Column)
      _RGRE_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
      Columns.Add(_RGRE_USERÄN3Column)
      _RGRE_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RGRE_USERZU", mt.USERZUColumn, Nothing, Nothing)
      Columns.Add(_RGRE_USERZUColumn)
      ' From here on the columns come from the lookup tables through CT1 to CT4. The order of the
      ' Add calls fixes the column order of the view.
      _BUCHTYP_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("BUCHTYP_VALUE", CT1.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BUCHTYP_VALUEColumn)
      ' This wraps the code column. Right after RGRERow.BUCHTYP is set to a different value, this
      ' column and BUCHTYP_VALUE hold the same text.
      _BUCHTYP_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("BUCHTYP_VALUEDB", CT1.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BUCHTYP_VALUEDBColumn)
      _BUCHTYP_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("BUCHTYP_VALUEFIC", CT1.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BUCHTYP_VALUEFICColumn)
      ' VALUEINFOCONDPARAM comes before VALUEQMODE here, the reverse of their order in
      ' BUCHTYPTable.AddColumns.
      _BUCHTYP_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("BUCHTYP_VALUEINFOCONDPARAM", CT1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BUCHTYP_VALUEINFOCONDPARAMColumn)
      _BUCHTYP_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("BUCHTYP_VALUEQMODE", CT1.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BUCHTYP_VALUEQMODEColumn)
      ' CT2 is the FORMBRIEF table, and the same five columns are taken from it in the same order
      ' as from CT1.
      _FORMBRIEF_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("FORMBRIEF_VALUE", CT2.VALUEColumn, Nothing, Nothing)
      Columns.Add(_FORMBRIEF_VALUEColumn)
      _FORMBRIEF_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("FORMBRIEF_VALUEDB", CT2.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_FORMBRIEF_VALUEDBColumn)
      _FORMBRIEF_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("FORMBRIEF_VALUEFIC", CT2.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_FORMBRIEF_VALUEFICColumn)
      _FORMBRIEF_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("FORMBRIEF_VALUEINFOCONDPARAM", CT2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_FORMBRIEF_VALUEINFOCONDPARAMColumn)
      _FORMBRIEF_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("FORMBRIEF_VALUEQMODE", CT2.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_FORMBRIEF_VALUEQMODEColumn)
      ' CT3 supplies the RABTXBS group, built exactly like the two groups above.
      _RABTXBS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RABTXBS_VALUE", CT3.VALUEColumn, Nothing, Nothing)
      Columns.Add(_RABTXBS_VALUEColumn)
      _RABTXBS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RABTXBS_VALUEDB", CT3.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_RABTXBS_VALUEDBColumn)
      _RABTXBS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RABTXBS_VALUEFIC", CT3.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_RABTXBS_VALUEFICColumn)
      _RABTXBS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RABTXBS_VALUEINFOCONDPARAM", CT3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_RABTXBS_VALUEINFOCONDPARAMColumn)
      _RABTXBS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("RABTXBS_VALUEQMODE", CT3.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_RABTXBS_VALUEQMODEColumn)
      ' CT4 supplies the UEBERTRPAR group, the last five columns of the view.
      _UEBERTRPAR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("UEBERTRPAR_VALUE", CT4.VALUEColumn, Nothing, Nothing)
      Columns.Add(_UEBERTRPAR_VALUEColumn)
      _UEBERTRPAR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("UEBERTRPAR_VALUEDB", CT4.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_UEBERTRPAR_VALUEDBColumn)
      _UEBERTRPAR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("UEBERTRPAR_VALUEFIC", CT4.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_UEBERTRPAR_VALUEFICColumn)
      _UEBERTRPAR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("UEBERTRPAR_VALUEINFOCONDPARAM", CT4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_UEBERTRPAR_VALUEINFOCONDPARAMColumn)
      ' This is the 34th Add of the method, so UEBERTRPAR_VALUEQMODE is the last column of the
      ' view.
      _UEBERTRPAR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("UEBERTRPAR_VALUEQMODE", CT4.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_UEBERTRPAR_VALUEQMODEColumn)
    End Sub


    ''' <summary>
    ''' Every property in this block only returns its field. RGRERowView reaches each column through
    ''' one of these properties, never through the fields directly.
    ''' </summary>
    Public ReadOnly Property RGRE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_BEZEICHNUNGColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.RGRE_DATUMÄN1, which carries the label DATUMÄN1.
    ''' </summary>
    Public ReadOnly Property RGRE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGRE_DATUMÄN1Column
      End Get
    End Property
    Public ReadOnly Property RGRE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGRE_DATUMÄN2Column
      End Get
    End Property
    Public ReadOnly Property RGRE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGRE_DATUMÄN3Column
      End Get
    End Property
    Public ReadOnly Property RGRE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
      Get
        Return _RGRE_DATUMZUColumn
      End Get
    End Property
    Public ReadOnly Property RGRE_FKTBESCHREIBUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_FKTBESCHREIBUNGColumn
      End Get
    End Property
    ''' <summary>
    ''' RGRERowView.RGRE_PKEY reads and writes through this column.
    ''' </summary>
    Public ReadOnly Property RGRE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_PKEYColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.RGRE_RABEXT, one of the three Int32 properties of the row view.
    ''' </summary>
    Public ReadOnly Property RGRE_RABEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
      Get
        Return _RGRE_RABEXTColumn
      End Get
    End Property
    Public ReadOnly Property RGRE_RABROWBOLDColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
      Get
        Return _RGRE_RABROWBOLDColumn
      End Get
    End Property
    Public ReadOnly Property RGRE_UEBERTROPTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
      Get
        Return _RGRE_UEBERTROPTColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.RGRE_USERÄN1. The row view has no property for the LastModifiedBy lookup.
    ''' </summary>
    Public ReadOnly Property RGRE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_USERÄN1Column
      End Get
    End Property
    Public ReadOnly Property RGRE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_USERÄN2Column
      End Get
    End Property
    Public ReadOnly Property RGRE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_USERÄN3Column
      End Get
    End Property
    Public ReadOnly Property RGRE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RGRE_USERZUColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.BUCHTYP_VALUE, whose label is BUCHTYP_DESC.
    ''' </summary>
    Public ReadOnly Property BUCHTYP_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _BUCHTYP_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.BUCHTYP_VALUEDB, whose label is BUCHTYP.
    ''' </summary>
    Public ReadOnly Property BUCHTYP_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _BUCHTYP_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property BUCHTYP_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _BUCHTYP_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BUCHTYP_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _BUCHTYP_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BUCHTYP_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _BUCHTYP_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.FORMBRIEF_VALUE, labelled FORMBRIEF_DESC.
    ''' </summary>
    Public ReadOnly Property FORMBRIEF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _FORMBRIEF_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.FORMBRIEF_VALUEDB, labelled FORMBRIEF.
    ''' </summary>
    Public ReadOnly Property FORMBRIEF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _FORMBRIEF_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property FORMBRIEF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _FORMBRIEF_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FORMBRIEF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _FORMBRIEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FORMBRIEF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _FORMBRIEF_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.RABTXBS_VALUE, labelled RABTXBS_DESC.
    ''' </summary>
    Public ReadOnly Property RABTXBS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RABTXBS_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.RABTXBS_VALUEDB, labelled RABTXBS.
    ''' </summary>
    Public ReadOnly Property RABTXBS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RABTXBS_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property RABTXBS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RABTXBS_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property RABTXBS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RABTXBS_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property RABTXBS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _RABTXBS_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.UEBERTRPAR_VALUE, labelled UEBERTRPAR_DESC.
    ''' </summary>
    Public ReadOnly Property UEBERTRPAR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _UEBERTRPAR_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' Backs RGRERowView.UEBERTRPAR_VALUEDB, labelled UEBERTRPAR.
    ''' </summary>
    Public ReadOnly Property UEBERTRPAR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _UEBERTRPAR_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property UEBERTRPAR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _UEBERTRPAR_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property UEBERTRPAR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _UEBERTRPAR_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' The last accessor. It matches the last column that CreateColumns adds.
    ''' </summary>
    Public ReadOnly Property UEBERTRPAR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
      Get
        Return _UEBERTRPAR_VALUEQMODEColumn
      End Get
    End Property


    ''' <summary>
    ''' CType raises InvalidCastException if innerRow is not an RGRETable.RGRERow, so only rows of
    ''' RGRETable can back this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Me is passed so that the row view's _container is this RGREView; every RGRERowView
      ' property casts _container back to RGREView to reach its column. A fresh wrapper is built
      ' on each call.
      Return New RGRERowView(Me, CType(innerRow, RGRETable.RGRERow))
    End Function

    ''' <summary>
    ''' This has to name the same type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' RGRERowView is the class that NewRow constructs. Changing one of the two without the
        ' other leaves RowType naming a type that no row view has.
        Return GetType(RGRERowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds the RGRE records. It has one relation from PKEY to the REFPKEY of each of the eight
    ''' child tables: the two indexed lists, the four lookups and the two user lookups.
    ''' </summary>
    Public Class RGRETable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These fields are ReadOnly, so only the two constructors assign them. AddColumns adds them
      ''' in the order declared here.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
      Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly FKTBESCHREIBUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' These are the three Int32 fields, and both constructors give each of them the starting
      ''' value 0.
      ''' </summary>
      Public ReadOnly UEBERTROPTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly RABEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly RABROWBOLDColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)

      ''' <summary>
      ''' Clone uses this constructor. It builds only the columns, with no child tables and no
      ''' relations. Its column list has to stay identical to the one in the public constructor.
      ''' </summary>
      Protected Sub New()
        ' Only the name is passed to the base, so a table built here has no document, unlike one
        ' from the public constructor.
        MyBase.New("RGRE")

        ' The With block sets IsPKey on the new column object before AddColumns adds it to
        ' Columns.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1", Nothing)
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2", Nothing)
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3", Nothing)
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN3", Nothing)
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU", Nothing)
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("BEZEICHNUNG", Nothing)
        FKTBESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("FKTBESCHREIBUNG", Nothing)
        ' The three Int32 settings start at 0. The string columns start with Nothing.
        UEBERTROPTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("UEBERTROPT", 0)
        RABEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("RABEXT", 0)
        RABROWBOLDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("RABROWBOLD", 0)

        ' AddColumns reads every field, so it runs only after all fourteen have been assigned
        ' above.
        AddColumns()

        ' InitClass is called here just as in the public constructor, but with only the columns in
        ' place.
        InitClass()
      End Sub


      ''' <summary>
      ''' The order matters. Columns come first so that Columns.Column("PKEY") finds its column.
      ''' Child tables come next so that Me.Column(childName, "REFPKEY") can find each child table.
      ''' InitClass runs last, once the columns, tables and relations exist.
      ''' </summary>
      Public Sub New(document As RGREDocument)
        ' The document is handed to the base. The clone constructor passes none.
        MyBase.New("RGRE", document)

        ' The ReadOnly fields can be assigned only inside a constructor, which is why both
        ' constructors repeat these assignments. Every field must be set before AddColumns runs.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1", Nothing)
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2", Nothing)
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3", Nothing)
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN3", Nothing)
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU", Nothing)
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERZU", Nothing)
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("BEZEICHNUNG", Nothing)
        FKTBESCHREIBUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("FKTBESCHREIBUNG", Nothing)
        UEBERTROPTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("UEBERTROPT", 0)
        RABEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("RABEXT", 0)
        RABROWBOLDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("RABROWBOLD", 0)

        ' The columns have to be in Columns before the CreateRelation calls, which find PKEY
        ' through Columns.Column.
        AddColumns()

        ' This must run before the CreateRelation calls, because they look up each child table by
        ' its name.
        CreateChildTables()

        ' Each relation links RGRE.PKEY to a child's REFPKEY. The child names used here match the
        ' strings that RGRERow passes to GetSafeChildTableProperties. Renaming one place alone
        ' leaves them out of step.
        CreateRelation("RGRE_BV_ANWEISUNGENBER", Columns.Column("PKEY"), Me.Column("BV_ANWEISUNGENBER", "REFPKEY"), True)
        ' BV_POSZUBER is the second indexed child list. RGRERow reaches it through BV_POSZUBER_Row
        ' and the element properties.
        CreateRelation("RGRE_BV_POSZUBER", Columns.Column("PKEY"), Me.Column("BV_POSZUBER", "REFPKEY"), True)
        ' This is the first of the four lookups. RGREView.CreateColumns later reads this child
        ' table by the same name, BUCHTYP.
        CreateRelation("RGRE_BUCHTYP", Columns.Column("PKEY"), Me.Column("BUCHTYP", "REFPKEY"), True)
        CreateRelation("RGRE_FORMBRIEF", Columns.Column("PKEY"), Me.Column("FORMBRIEF", "REFPKEY"), True)
        CreateRelation("RGRE_RABTXBS", Columns.Column("PKEY"), Me.Column("RABTXBS", "REFPKEY"), True)
        CreateRelation("RGRE_UEBERTRPAR", Columns.Column("PKEY"), Me.Column("UEBERTRPAR", "REFPKEY"), True)
        ' The two user lookups come last. Their names have to equal the names USERDATAENIDBERTable
        ' and USERDATZUIDBERTable pass to their base constructors.
        CreateRelation("RGRE_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("RGRE_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

        ' InitClass runs once the columns, the child tables and all eight relations exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone comes from the parameterless constructor, so it has the columns but no child
      ''' tables and no relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' New RGRETable resolves to the Protected constructor, which code inside the class may
        ' call.
        Return InitClone(New RGRETable)
      End Function


      ''' <summary>
      ''' The order of the Add calls fixes the column order of the table. It runs after every field
      ''' is assigned; a field still Nothing at this point would be added as Nothing.
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY goes first. After it, each DATUM column is followed by its USER column for the four
        ' pairs ÄN1, ÄN2, ÄN3 and ZU.
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(FKTBESCHREIBUNGColumn)
        ' The three Int32 columns close the list, after the two descriptive string columns.
        Columns.Add(UEBERTROPTColumn)
        Columns.Add(RABEXTColumn)
        Columns.Add(RABROWBOLDColumn)
      End Sub


      ''' <summary>
      ''' Overridable, so a derived table can build a different set of children. The CreateRelation
      ''' calls in the public constructor still expect all eight names to exist.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Each child constructor receives Me as its parent table. The two indexed lists are types
        ' nested in other views, while the six lookup tables are nested in RGREView.
        Dim CT1 As New BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable(Me)
        Dim CT2 As New BV_POSZUBERView.BV_POSZUBERTable(Me)
        ' RGREView.BUCHTYPTable is named through the outer class because it is nested in RGREView
        ' beside RGRETable, not inside RGRETable.
        Dim CT3 As New RGREView.BUCHTYPTable(Me)
        Dim CT4 As New RGREView.FORMBRIEFTable(Me)
        Dim rabtxbsTable As New RGREView.RABTXBSTable(Me)
        Dim uebertrparTable As New RGREView.UEBERTRPARTable(Me)
        ' The two user tables are created last, in the same order as their relations in the
        ' constructor.
        Dim userdataenidberTable As New RGREView.USERDATAENIDBERTable(Me)
        Dim userdatzuidberTable As New RGREView.USERDATZUIDBERTable(Me)
      End Sub


      ''' <summary>
      ''' parentRelation and parentRow are not passed on. The view is built from this table alone.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Me is passed to the RGREView constructor that takes an RGRETable, so the view wraps this
        ' table and creates no new one.
        Return New RGREView(Me)
      End Function


      ''' <summary>
      ''' Every new RGRE row starts with initialPrimaryKeyValue as its key. The child tables use the
      ''' row's RowIdentifier instead. Children created before the key is changed are linked to this
      ''' starting value.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key is written through the row's indexer before NewRow hands the row back, so a
        ' caller already sees it set.
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' NewRow only builds and initialises the row; it does not add it to the table. The child
        ' accessors in RGRERow call AddRow separately, after filling in the keys.
        Return InitRow(New RGRERow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds, RGRERow.
          Return GetType(RGRERow)
        End Get
      End Property

      ''' <summary>
      ''' RGRE reports itself as a temporary table, while all its lookup tables report ChildTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The value is a constant; no table state changes it.
          Return enumTableKind.TemporaryTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over RGRETable. Besides its own columns it offers indexed access to two child
      ''' lists and single-value access to six lookup rows, all found by this row's PKEY.
      ''' </summary>
      Public Class RGRERow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The base keeps the table as _container, which every property below casts back to
        ''' RGRETable.
        ''' </summary>
        Public Sub New(table As RGRETable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Child rows are found through this value. If PKEY changes after children exist, the
        ''' accessors look under the new key. Rows still carrying the old REFPKEY are then no longer
        ''' returned, and the single-value accessors create fresh lookup rows.
        ''' </summary>
        Public Property PKEY As System.String
          Get
            ' If _container is not an RGRETable, CType raises InvalidCastException. The same holds
            ' for every accessor of this class.
            Return Me.Get(Of System.String)(CType(_container, RGRETable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMÄN1 to DATUMÄN3 and DATUMZU are plain column accessors with no effect on any child
        ''' table.
        ''' </summary>
        Public Property DATUMÄN1 As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(CType(_container, RGRETable).DATUMÄN1Column)
          End Get
          Set(ByVal value As System.DateTime)
            Me.Set(CType(_container, RGRETable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).USERÄN1Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(CType(_container, RGRETable).DATUMÄN2Column)
          End Get
          Set(ByVal value As System.DateTime)
            Me.Set(CType(_container, RGRETable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).USERÄN2Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(CType(_container, RGRETable).DATUMÄN3Column)
          End Get
          Set(ByVal value As System.DateTime)
            Me.Set(CType(_container, RGRETable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).USERÄN3Column)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).USERÄN3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMZU pairs with USERZU, just as each DATUMÄN column pairs with a USERÄN column in the
        ''' table's column order.
        ''' </summary>
        Public Property DATUMZU As System.DateTime
          Get
            Return Me.Get(Of System.DateTime)(CType(_container, RGRETable).DATUMZUColumn)
          End Get
          Set(ByVal value As System.DateTime)
            Me.Set(CType(_container, RGRETable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).USERZUColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).USERZUColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' BEZEICHNUNG and FKTBESCHREIBUNG are plain string accessors that do not appear in any
        ''' child table.
        ''' </summary>
        Public Property BEZEICHNUNG As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property FKTBESCHREIBUNG As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RGRETable).FKTBESCHREIBUNGColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RGRETable).FKTBESCHREIBUNGColumn, value)
          End Set
        End Property

        Public Property UEBERTROPT As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, RGRETable).UEBERTROPTColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, RGRETable).UEBERTROPTColumn, value)
          End Set
        End Property

        Public Property RABEXT As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, RGRETable).RABEXTColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, RGRETable).RABEXTColumn, value)
          End Set
        End Property

        Public Property RABROWBOLD As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, RGRETable).RABROWBOLDColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, RGRETable).RABROWBOLDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Looks up the BV_ANWEISUNGENBER row at position rowIndex among the children whose REFPKEY
        ''' equals this row's PKEY. The position follows the order in which the REFPKEY index
        ''' returns the rows. With ensureRow False, an index at or past the count gives Nothing and
        ''' nothing is created. With ensureRow True, rows are appended until the index exists, and
        ''' the last appended row is returned. Because the property is Default, row(i) or row(i,
        ''' True) on an RGRERow reaches it without naming it.
        ''' </summary>
        Default Public ReadOnly Property BV_ANWEISUNGENBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow
          Get
            ' The child table is fetched by name on every call. The string has to match the name
            ' under which BV_ANWEISUNGENBERTable is registered and the relation
            ' RGRE_BV_ANWEISUNGENBER.
            Dim CT As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable = GetSafeChildTableProperties("BV_ANWEISUNGENBER")
            ' fc holds the children whose REFPKEY equals this row's PKEY, taken from the index on
            ' CT.REFPKEYColumn.
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' A negative rowIndex also passes this test and goes straight to fc.Item. Any other
            ' index at or past the count falls through to the branches below.
            If fc.Count > rowIndex Then
              ' fc returns base rows, so CType narrows the item. A row of another type in CT would
              ' raise InvalidCastException here.
              Return CType(fc.Item(rowIndex), BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
            ElseIf ensureRow Then
              ' The variable is declared outside the loop so that the row from the last iteration
              ' is still in scope at Return.
              Dim newRow As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow
              ' The loop reads fc.Count again after each AddRow, so it ends only if fc sees the
              ' rows added to CT. A collection that did not grow would never satisfy the
              ' condition. Example: with one existing child and rowIndex 3, three rows are added
              ' with IDX 1, 2 and 3, and the row with IDX 3 is returned.
              Do
                ' The cast narrows the ModelRowBase that NewRow returns to the typed row, so PKEY,
                ' REFPKEY and IDX can be set by name.
                newRow = CType(CT.NewRow, BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
                ' Format "N" gives 32 hexadecimal digits without hyphens. This value replaces
                ' whatever key NewRow put into PKEY.
                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY links the row to this parent. The index lookup above finds rows by this
                ' value, so a row with any other REFPKEY does not count toward fc.
                newRow.REFPKEY = PKEY
                ' IDX is the position the row will take, counted before AddRow: 0 for the first
                ' child, 1 for the second, and so on. It stays in step with fc only while rows are
                ' added through this accessor.
                newRow.IDX = fc.Count
                ' Until AddRow runs, the row is in no index, so the loop test counts it only after
                ' this call.
                CT.AddRow(newRow)
              Loop While fc.Count <= rowIndex

              ' Only the last appended row is returned, and it is the one at rowIndex. The rows
              ' created before it in the same call are reachable only by their own indexes.
              Return newRow
            Else
              ' With ensureRow False a missing index yields Nothing rather than an exception. The
              ' element getters below test for this.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Returns every child under the current PKEY as a typed sequence. Unlike
        ''' BV_ANWEISUNGENBER_Row with ensureRow True, it never adds a row.
        ''' </summary>
        Public ReadOnly Property BV_ANWEISUNGENBER_Rows As IEnumerable(Of BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
          Get
            Dim CT As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable = GetSafeChildTableProperties("BV_ANWEISUNGENBER")

            ' This is the same index lookup as in the indexer, so the order here matches the
            ' positions rowIndex refers to.
            Return CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow)
          End Get
        End Property

        ''' <summary>
        ''' Reads and writes BEFEHLSCODE of the child at position index. The getter passes ensureRow
        ''' False and the setter passes True.
        ''' </summary>
        Public Property BEFEHLSCODEEl(index As Integer) As System.String
          Get
            ' Reading never creates rows. An index with no child row gives Nothing.
            Dim result As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow = Me.BV_ANWEISUNGENBER_Row(index)
            ' Nothing comes back both when the row is missing and when its BEFEHLSCODE is Nothing,
            ' so a caller cannot tell the two cases apart from this value.
            If result IsNot Nothing Then Return result.BEFEHLSCODE Else Return Nothing
          End Get
          Set(value As System.String)
            ' Writing past the end creates every missing row up to index. Example: setting index 2
            ' on a parent with no children adds three rows with IDX 0, 1 and 2, and writes
            ' BEFEHLSCODE only on the third.
            Me.BV_ANWEISUNGENBER_Row(index, True).BEFEHLSCODE = value
          End Set
        End Property

        ''' <summary>
        ''' Works on the same row as BEFEHLSCODEEl(index), so both values for one position end up in
        ''' one child row.
        ''' </summary>
        Public Property SLWORTPAREl(index As Integer) As System.String
          Get
            Dim result As BV_ANWEISUNGENBERView.BV_ANWEISUNGENBERTable.BV_ANWEISUNGENBERRow = Me.BV_ANWEISUNGENBER_Row(index)
            ' As in BEFEHLSCODEEl, a missing row and an empty field both read as Nothing.
            If result IsNot Nothing Then Return result.SLWORTPAR Else Return Nothing
          End Get
          Set(value As System.String)
            ' Same rule as BEFEHLSCODEEl: the setter fills gaps with new rows, and the getter
            ' returns Nothing for a missing index.
            Me.BV_ANWEISUNGENBER_Row(index, True).SLWORTPAR = value
          End Set
        End Property

        ''' <summary>
        ''' Same lookup and gap-filling rules as BV_ANWEISUNGENBER_Row, applied to the BV_POSZUBER
        ''' children.
        ''' </summary>
        Public ReadOnly Property BV_POSZUBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow
          Get
            ' Fetched by the name BV_POSZUBER, which has to match the relation RGRE_BV_POSZUBER
            ' and the child table's own name.
            Dim CT As BV_POSZUBERView.BV_POSZUBERTable = GetSafeChildTableProperties("BV_POSZUBER")
            ' Children are matched by a REFPKEY equal to this row's PKEY, through the index on
            ' REFPKEY.
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' A negative rowIndex passes this test too, since any count is greater than it, and
            ' then goes straight to fc.Item.
            If fc.Count > rowIndex Then
              Return CType(fc.Item(rowIndex), BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow)
            ElseIf ensureRow Then
              Dim newRow As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow
              ' The loop ends only if fc sees the rows added to CT. Example: with no children and
              ' rowIndex 1, rows with IDX 0 and 1 are added and the second one is returned.
              Do
                ' The new row is cast to the typed row so its columns can be set by name.
                newRow = CType(CT.NewRow, BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow)
                ' A fresh GUID string replaces the key from the child table's InitRow, so each
                ' child gets its own PKEY.
                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                ' Links the row to this parent. A row with any other REFPKEY would not show up in
                ' fc.
                newRow.REFPKEY = PKEY
                ' IDX is the count before AddRow, so rows added through this accessor get the
                ' positions 0, 1, 2 and so on.
                newRow.IDX = fc.Count
                ' After AddRow the row counts toward fc, which ends the loop once the count passes
                ' rowIndex.
                CT.AddRow(newRow)
              Loop While fc.Count <= rowIndex

              ' The last row added sits at rowIndex. Any rows added before it in this call are
              ' reachable by their own indexes.
              Return newRow
            Else
              ' With ensureRow False nothing is added, and the element getters below turn this
              ' result into Nothing.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' A typed sequence of all BV_POSZUBER children under the current PKEY. No rows are
        ''' created.
        ''' </summary>
        Public ReadOnly Property BV_POSZUBER_Rows As IEnumerable(Of BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow)
          Get
            Dim CT As BV_POSZUBERView.BV_POSZUBERTable = GetSafeChildTableProperties("BV_POSZUBER")

            ' This is the same index lookup as BV_POSZUBER_Row, so the sequence order matches the
            ' positions used by the element properties.
            Return CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow)
          End Get
        End Property

        ''' <summary>
        ''' Each BV_POSZUBER element property shares the row at index with the others. Setting
        ''' POSZUSEl(4) and then POSTXTEl(4) writes both values into one row.
        ''' </summary>
        Public Property SEKTXTAUFBEl(index As Integer) As System.String
          Get
            ' Reading never creates rows, so an index past the end gives Nothing.
            Dim result As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow = Me.BV_POSZUBER_Row(index)
            If result IsNot Nothing Then Return result.SEKTXTAUFB Else Return Nothing
          End Get
          Set(value As System.String)
            ' Creates the missing rows up to index before writing, so it never writes into
            ' Nothing.
            Me.BV_POSZUBER_Row(index, True).SEKTXTAUFB = value
          End Set
        End Property

        ''' <summary>
        ''' Shares the row at index with the other BV_POSZUBER element properties.
        ''' </summary>
        Public Property POSZUSEl(index As Integer) As System.String
          Get
            Dim result As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow = Me.BV_POSZUBER_Row(index)
            If result IsNot Nothing Then Return result.POSZUS Else Return Nothing
          End Get
          Set(value As System.String)
            ' Example: on a parent with two children, setting POSZUSEl(4) adds rows with IDX 2, 3
            ' and 4, then writes POSZUS only on the last of them.
            Me.BV_POSZUBER_Row(index, True).POSZUS = value
          End Set
        End Property

        ''' <summary>
        ''' Works on the same child row as the other BV_POSZUBER element properties at the same
        ''' index.
        ''' </summary>
        Public Property SAMGEBONREl(index As Integer) As System.String
          Get
            Dim result As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow = Me.BV_POSZUBER_Row(index)
            If result IsNot Nothing Then Return result.SAMGEBONR Else Return Nothing
          End Get
          Set(value As System.String)
            ' This setter fills gaps with new rows, like POSZUSEl, before writing SAMGEBONR.
            Me.BV_POSZUBER_Row(index, True).SAMGEBONR = value
          End Set
        End Property

        ''' <summary>
        ''' Getter and setter follow the same rules as POSZUSEl: no rows on read, missing rows
        ''' created on write.
        ''' </summary>
        Public Property AMTHONCDEl(index As Integer) As System.String
          Get
            Dim result As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow = Me.BV_POSZUBER_Row(index)
            If result IsNot Nothing Then Return result.AMTHONCD Else Return Nothing
          End Get
          Set(value As System.String)
            Me.BV_POSZUBER_Row(index, True).AMTHONCD = value
          End Set
        End Property

        ''' <summary>
        ''' A missing row reads as Nothing here, and writing creates it along with any gap before
        ''' it.
        ''' </summary>
        Public Property POSTXTEl(index As Integer) As System.String
          Get
            Dim result As BV_POSZUBERView.BV_POSZUBERTable.BV_POSZUBERRow = Me.BV_POSZUBER_Row(index)
            If result IsNot Nothing Then Return result.POSTXT Else Return Nothing
          End Get
          Set(value As System.String)
            ' Example: setting POSTXTEl(0) on a parent with no BV_POSZUBER children adds one row
            ' with IDX 0 and writes POSTXT into it.
            Me.BV_POSZUBER_Row(index, True).POSTXT = value
          End Set
        End Property

        ''' <summary>
        ''' Unlike the indexed accessors, this getter creates the BUCHTYP row when none exists. Even
        ''' reading BUCHTYP or BUCHTYP_DESC therefore adds a child row. If several rows share this
        ''' PKEY, only the first one returned by the index is used.
        ''' </summary>
        Public ReadOnly Property BUCHTYP_Row As BUCHTYPTable.BUCHTYPRow
          Get
            ' Fetched by the name BUCHTYP, the same name used by the relation RGRE_BUCHTYP and by
            ' RGREView.CreateColumns.
            Dim CT As BUCHTYPTable = GetSafeChildTableProperties("BUCHTYP")
            ' fc holds every BUCHTYP row whose REFPKEY equals this row's PKEY.
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' A count of zero is the only case that creates a row.
            If fc.Count <> 0 Then
              ' Position 0 is the first row the REFPKEY index returns for this key.
              Return CType(fc.Item(0), BUCHTYPTable.BUCHTYPRow)
            Else
              ' The new row's IDX is not set here and keeps the column default 0.
              Dim newRow As BUCHTYPTable.BUCHTYPRow = CType(CT.NewRow, BUCHTYPTable.BUCHTYPRow)

              ' This key overwrites the RowIdentifier that BUCHTYPTable.InitRow placed in PKEY.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' REFPKEY ties the new row to this parent, so the next read finds it in fc and does
              ' not create a second one.
              newRow.REFPKEY = PKEY
              ' The row is added before it is returned, so repeated reads return the same row.
              ' Example: reading BUCHTYP twice on a fresh parent creates the row on the first read
              ' and finds it on the second.
              CT.AddRow(newRow)

              ' The new row's VALUEDB and VALUE are still at their starting value Nothing, so a
              ' first read through BUCHTYP returns Nothing.
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' BUCHTYP holds the code value from VALUEDB, and BUCHTYP_DESC holds the text in VALUE of
        ''' the same lookup row.
        ''' </summary>
        Public Property BUCHTYP As System.String
          Get
            ' This read goes through BUCHTYP_Row, so it may add a BUCHTYP row.
            Return Me.BUCHTYP_Row.VALUEDB
          End Get
          Set(value As System.String)
            ' With evaluates BUCHTYP_Row once, so the comparison and both writes act on the same
            ' row.
            With Me.BUCHTYP_Row
              ' When Compare.String finds the values equal, nothing is written, so a separately
              ' set VALUE is kept. When the code changes, VALUE is overwritten with the same text
              ' as the code and stays so until something else writes VALUE.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                ' Example: with VALUEDB "A" and VALUE "Text A", setting BUCHTYP to "B" leaves both
                ' VALUEDB and VALUE as "B". Setting it to "A" leaves both columns as they were.
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Right after a change through the BUCHTYP setter this returns the code itself, because
        ''' the setter writes it into VALUE as well.
        ''' </summary>
        Public ReadOnly Property BUCHTYP_DESC As System.String
          Get
            ' This read also goes through BUCHTYP_Row, so reading only the text can add the row as
            ' well.
            Return Me.BUCHTYP_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same create-on-read rule as BUCHTYP_Row. Reading FORMBRIEF or FORMBRIEF_DESC adds a
        ''' FORMBRIEF row when the parent has none.
        ''' </summary>
        Public ReadOnly Property FORMBRIEF_Row As FORMBRIEFTable.FORMBRIEFRow
          Get
            ' Looked up by the name FORMBRIEF, the same name used in the relation RGRE_FORMBRIEF.
            Dim CT As FORMBRIEFTable = GetSafeChildTableProperties("FORMBRIEF")
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' Only an empty fc leads to a new row; otherwise the row at position 0 is used.
            If fc.Count <> 0 Then
              Return CType(fc.Item(0), FORMBRIEFTable.FORMBRIEFRow)
            Else
              Dim newRow As FORMBRIEFTable.FORMBRIEFRow = CType(CT.NewRow, FORMBRIEFTable.FORMBRIEFRow)

              ' A GUID string replaces the key that FORMBRIEFTable.InitRow set from RowIdentifier.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the row to this parent so that later reads find it through fc.
              newRow.REFPKEY = PKEY
              ' The row is added before it is returned, so the next read of FORMBRIEF_Row returns
              ' this same row.
              CT.AddRow(newRow)

              Return newRow
            End If
          End Get
        End Property

        Public Property FORMBRIEF As System.String
          Get
            ' Reading the code goes through FORMBRIEF_Row and may add a row.
            Return Me.FORMBRIEF_Row.VALUEDB
          End Get
          Set(value As System.String)
            ' FORMBRIEF_Row is evaluated once, so the comparison and both writes reach the same
            ' row.
            With Me.FORMBRIEF_Row
              ' An equal value writes nothing. A different value sets VALUEDB and VALUE to the
              ' same text.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property FORMBRIEF_DESC As System.String
          Get
            ' Returns VALUE, which equals the code right after a change through the FORMBRIEF
            ' setter.
            Return Me.FORMBRIEF_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same create-on-read rule as BUCHTYP_Row, for the RABTXBS lookup row.
        ''' </summary>
        Public ReadOnly Property RABTXBS_Row As RABTXBSTable.RABTXBSRow
          Get
            ' Looked up by the name RABTXBS, the same name used in the relation RGRE_RABTXBS.
            Dim CT As RABTXBSTable = GetSafeChildTableProperties("RABTXBS")
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' An empty fc is the only case that creates a row. Otherwise position 0 is returned.
            If fc.Count <> 0 Then
              Return CType(fc.Item(0), RABTXBSTable.RABTXBSRow)
            Else
              Dim newRow As RABTXBSTable.RABTXBSRow = CType(CT.NewRow, RABTXBSTable.RABTXBSRow)

              ' A GUID string replaces the RowIdentifier key that RABTXBSTable.InitRow set.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' REFPKEY set to this row's PKEY is what makes the next lookup find the row.
              newRow.REFPKEY = PKEY
              ' After AddRow the row is in the REFPKEY index, so later reads return it instead of
              ' creating another.
              CT.AddRow(newRow)

              Return newRow
            End If
          End Get
        End Property

        Public Property RABTXBS As System.String
          Get
            ' This getter can add a RABTXBS row, because it goes through RABTXBS_Row.
            Return Me.RABTXBS_Row.VALUEDB
          End Get
          Set(value As System.String)
            ' RABTXBS_Row is evaluated once for the comparison and both writes.
            With Me.RABTXBS_Row
              ' An equal value writes nothing and keeps VALUE. A different value resets VALUE to
              ' the code.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property RABTXBS_DESC As System.String
          Get
            ' Returns VALUE, which right after a change through the RABTXBS setter holds the code
            ' itself.
            Return Me.RABTXBS_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same create-on-read rule as BUCHTYP_Row, for the UEBERTRPAR lookup row.
        ''' </summary>
        Public ReadOnly Property UEBERTRPAR_Row As UEBERTRPARTable.UEBERTRPARRow
          Get
            ' Looked up by the name UEBERTRPAR, the same name used in the relation
            ' RGRE_UEBERTRPAR.
            Dim CT As UEBERTRPARTable = GetSafeChildTableProperties("UEBERTRPAR")
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' The code creates a row only when fc is empty.
            If fc.Count <> 0 Then
              Return CType(fc.Item(0), UEBERTRPARTable.UEBERTRPARRow)
            Else
              Dim newRow As UEBERTRPARTable.UEBERTRPARRow = CType(CT.NewRow, UEBERTRPARTable.UEBERTRPARRow)

              ' A GUID string replaces the key set by UEBERTRPARTable.InitRow.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the new row to this parent's current PKEY.
              newRow.REFPKEY = PKEY
              ' The row is added before it is returned, so later reads find it through fc.
              CT.AddRow(newRow)

              Return newRow
            End If
          End Get
        End Property

        Public Property UEBERTRPAR As System.String
          Get
            ' Reading goes through UEBERTRPAR_Row and may add the lookup row.
            Return Me.UEBERTRPAR_Row.VALUEDB
          End Get
          Set(value As System.String)
            ' UEBERTRPAR_Row is evaluated once, so every step of the setter works on one row.
            With Me.UEBERTRPAR_Row
              ' An equal value writes nothing and keeps VALUE. A different value resets VALUE to
              ' the code.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property UEBERTRPAR_DESC As System.String
          Get
            ' Returns VALUE of the same row whose VALUEDB the UEBERTRPAR property reads.
            Return Me.UEBERTRPAR_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Backs LastModifiedBy and LastModifiedBy_DESC and is created on first read like the other
        ''' lookup rows. These accessors use only VALUEDB and VALUE; the ID columns of this row are
        ''' not touched here.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' Looked up by the name USERDATAENIDBER, as in the relation RGRE_USERDATAENIDBER.
            Dim CT As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' A row is created only when no USERDATAENIDBER row carries this PKEY as its REFPKEY.
            If fc.Count <> 0 Then
              Return CType(fc.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(CT.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)

              ' A GUID string replaces the key set by USERDATAENIDBERTable.InitRow.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the row to this parent through REFPKEY.
              newRow.REFPKEY = PKEY
              ' Once added, the row is found by later reads of LastModifiedBy and
              ' LastModifiedBy_DESC.
              CT.AddRow(newRow)

              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Maps to the USERDATAENIDBER child, not to the USERÄN1 to USERÄN3 columns of this row.
        ''' The two are not kept in step here.
        ''' </summary>
        Public Property LastModifiedBy As System.String
          Get
            ' Reading LastModifiedBy can add a USERDATAENIDBER row, as with the other lookups.
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As System.String)
            With Me.USERDATAENIDBER_Row
              ' An equal value writes nothing. A different value sets both VALUEDB and VALUE to
              ' it, so LastModifiedBy_DESC then returns the same text.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property LastModifiedBy_DESC As System.String
          Get
            ' Returns VALUE of the row that LastModifiedBy reads and writes.
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Backs Author and Author_DESC and is created on first read. Only VALUEDB and VALUE are
        ''' used; the ID columns are left alone.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' Looked up by the name USERDATZUIDBER, as in the relation RGRE_USERDATZUIDBER.
            Dim CT As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
            Dim fc As ObroFen.Data.Collections.ModelRowCollection = CT.IndexContainer.GetIndex(CT.REFPKEYColumn).Rows(PKEY)

            ' A row is created only when none carries this PKEY as its REFPKEY.
            If fc.Count <> 0 Then
              Return CType(fc.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(CT.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)

              ' A GUID string replaces the key set by USERDATZUIDBERTable.InitRow.
              newRow.PKEY = System.Guid.NewGuid.ToString("N")
              ' Links the row to this parent through REFPKEY.
              newRow.REFPKEY = PKEY
              ' Once added, the row is found by later reads of Author and Author_DESC.
              CT.AddRow(newRow)

              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Maps to the USERDATZUIDBER child, not to the USERZU column of this row. The two are not
        ''' kept in step here.
        ''' </summary>
        Public Property Author As System.String
          Get
            ' Reading Author can add a USERDATZUIDBER row, as with the other lookups.
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As System.String)
            With Me.USERDATZUIDBER_Row
              ' An equal value writes nothing. A different value sets VALUEDB and VALUE to the
              ' same text.
              If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property Author_DESC As System.String
          Get
            ' Returns VALUE of the row that Author reads and writes. Right after a change through
            ' Author, it equals the new value.
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The lookup child table for BUCHTYP. REFPKEY holds the parent's PKEY. RGRERow reads and
    ''' writes the code in VALUEDB and the text in VALUE, and uses only the first row per parent.
    ''' </summary>
    Public Class BUCHTYPTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These fields are ReadOnly and set only in the two constructors. AddColumns adds them in
      ''' this same order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' REFPKEY holds the PKEY of the owning RGRE row. RGRERow finds this table's rows through the
      ''' index on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' IDX is an Int32 that starts at 0. BUCHTYP_Row never sets it, so lookup rows created there
      ''' keep 0.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      ''' <summary>
      ''' VALUEDB is declared and added last, although RGREView lists it second in its BUCHTYP
      ''' group.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' Used by Clone. It builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        ' Only the name is passed, with no parent table. The public constructor passes parentTable
        ' as well.
        MyBase.New("BUCHTYP")

        ' IsPKey is set on this column object before AddColumns adds it.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        ' All eight fields are assigned before AddColumns reads them.
        AddColumns()

        ' InitClass runs after the columns are in place, as in every table class here.
        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under the name "BUCHTYP", the name that RGRETable and
      ''' RGRERow look it up by.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' parentTable goes to the base. RGRETable.CreateChildTables supplies Me as this argument.
        MyBase.New("BUCHTYP", parentTable)

        ' The column list has to match the parameterless constructor, because a clone is built
        ' from that one.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        ' The steps follow the same order as in the clone constructor: fields, then AddColumns,
        ' then InitClass.
        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The Protected parameterless constructor can be called here because the call is inside
        ' the class.
        Return InitClone(New BUCHTYPTable)
      End Function


      Protected Sub AddColumns()
        ' PKEY, REFPKEY and IDX come first, then the five VALUE columns.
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
      ''' Each new row takes its RowIdentifier as its key. BUCHTYP_Row then replaces it with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' RowIdentifier is read from the row itself, so each new row starts with its own key.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is built and initialised here. BUCHTYP_Row adds it with AddRow only after
        ' setting REFPKEY.
        Return InitRow(New BUCHTYPRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(BUCHTYPRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Every lookup table returns ChildTable, while RGRETable returns TemporaryTable.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over BUCHTYPTable. Each property reads and writes the column of the same name.
      ''' </summary>
      Public Class BUCHTYPRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, which every property below casts back to BUCHTYPTable.
        ''' </summary>
        Public Sub New(table As BUCHTYPTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            ' CType raises InvalidCastException if _container is not a BUCHTYPTable, as in every
            ' accessor of this row.
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' RGRERow sets REFPKEY to its own PKEY when it creates this row.
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            ' RGRERow does not write IDX for lookup rows.
            Return Me.Get(Of System.Int32)(CType(_container, BUCHTYPTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, BUCHTYPTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text. The BUCHTYP setter of RGRERow overwrites it with the code whenever
            ' the code changes.
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the code that RGRERow.BUCHTYP reads and compares in its setter.
            Return Me.Get(Of System.String)(CType(_container, BUCHTYPTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, BUCHTYPTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The lookup child table for FORMBRIEF. It has the same layout and rules as BUCHTYPTable:
    ''' REFPKEY holds the parent's PKEY, VALUEDB holds the code and VALUE holds the text.
    ''' </summary>
    Public Class FORMBRIEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These fields are ReadOnly, set in the two constructors, and added by AddColumns in this
      ''' order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' This is the clone constructor. It takes only the name FORMBRIEF and no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FORMBRIEF")

        ' The column list has to match the public constructor so that a clone has the same
        ' columns.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under "FORMBRIEF", the name used by the relation and by
      ''' FORMBRIEF_Row.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' The name here has to equal the one used by RGRETable's relation and by FORMBRIEF_Row.
        MyBase.New("FORMBRIEF", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built from the Protected constructor, with columns but no parent table.
        Return InitClone(New FORMBRIEFTable)
      End Function


      Protected Sub AddColumns()
        ' The column order is the same as in BUCHTYPTable.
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
      ''' The key starts as RowIdentifier and is replaced by a GUID string in FORMBRIEF_Row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Each new row starts with its own RowIdentifier as its key.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is returned without being added. FORMBRIEF_Row adds it after setting its keys.
        Return InitRow(New FORMBRIEFRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(FORMBRIEFRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable, like every lookup table.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over FORMBRIEFTable. Each property reads and writes the column of the same
      ''' name.
      ''' </summary>
      Public Class FORMBRIEFRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, cast back to FORMBRIEFTable in every property.
        ''' </summary>
        Public Sub New(table As FORMBRIEFTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' FORMBRIEF_Row sets REFPKEY to the parent's PKEY when it creates this row.
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, FORMBRIEFTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, FORMBRIEFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text. The FORMBRIEF setter of RGRERow rewrites it with the code whenever
            ' the code changes.
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the code that RGRERow.FORMBRIEF reads and compares.
            Return Me.Get(Of System.String)(CType(_container, FORMBRIEFTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, FORMBRIEFTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The lookup child table for RABTXBS. It has the same layout and rules as BUCHTYPTable.
    ''' </summary>
    Public Class RABTXBSTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These fields are ReadOnly and assigned only in the constructors.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' This is the clone constructor, with the name RABTXBS and no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RABTXBS")

        ' These assignments have to stay identical to the ones in the public constructor.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under "RABTXBS", the name used by the relation and by
      ''' RABTXBS_Row.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' The name has to equal the one RGRETable's relation and RABTXBS_Row use.
        MyBase.New("RABTXBS", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the Protected constructor.
        Return InitClone(New RABTXBSTable)
      End Function


      Protected Sub AddColumns()
        ' The column order matches the other three lookup tables.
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
      ''' The key starts as RowIdentifier and is replaced by a GUID string in RABTXBS_Row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The starting key is the row's own RowIdentifier.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is built and initialised but not added; RABTXBS_Row adds it.
        Return InitRow(New RABTXBSRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(RABTXBSRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable, as for every lookup table.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over RABTXBSTable. Each property reads and writes the column of the same name.
      ''' </summary>
      Public Class RABTXBSRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, cast back to RABTXBSTable in every property.
        ''' </summary>
        Public Sub New(table As RABTXBSTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' RABTXBS_Row sets this to the parent's PKEY.
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, RABTXBSTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, RABTXBSTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text that RABTXBS_DESC returns. It is overwritten with the code on each
            ' change through RABTXBS.
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the code that RGRERow.RABTXBS reads and compares.
            Return Me.Get(Of System.String)(CType(_container, RABTXBSTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, RABTXBSTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The lookup child table for UEBERTRPAR. It has the same layout and rules as BUCHTYPTable.
    ''' </summary>
    Public Class UEBERTRPARTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These fields are ReadOnly and assigned only in the constructors.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' This is the clone constructor, with the name UEBERTRPAR and no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UEBERTRPAR")

        ' These assignments have to stay identical to the ones in the public constructor.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under "UEBERTRPAR", the name used by the relation and by
      ''' UEBERTRPAR_Row.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' The name has to equal the one RGRETable's relation and UEBERTRPAR_Row use.
        MyBase.New("UEBERTRPAR", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the Protected constructor.
        Return InitClone(New UEBERTRPARTable)
      End Function


      Protected Sub AddColumns()
        ' The column order matches the other lookup tables.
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
      ''' The key starts as RowIdentifier and is replaced by a GUID string in UEBERTRPAR_Row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The starting key is the row's own RowIdentifier.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is built and initialised but not added; UEBERTRPAR_Row adds it.
        Return InitRow(New UEBERTRPARRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(UEBERTRPARRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable, as for every lookup table.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over UEBERTRPARTable. Each property reads and writes the column of the same
      ''' name.
      ''' </summary>
      Public Class UEBERTRPARRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, cast back to UEBERTRPARTable in every property.
        ''' </summary>
        Public Sub New(table As UEBERTRPARTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' UEBERTRPAR_Row sets this to the parent's PKEY.
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, UEBERTRPARTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, UEBERTRPARTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text that UEBERTRPAR_DESC returns. It is overwritten with the code on each
            ' change through UEBERTRPAR.
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the code that RGRERow.UEBERTRPAR reads and compares.
            Return Me.Get(Of System.String)(CType(_container, UEBERTRPARTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, UEBERTRPARTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The user lookup behind LastModifiedBy. Besides the VALUE group it has a parallel ID group,
    ''' which the RGRERow accessors never write.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These thirteen fields are ReadOnly and assigned only in the constructors: PKEY, REFPKEY,
      ''' IDX, five ID columns and five VALUE columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      ''' <summary>
      ''' The ID group mirrors the VALUE group with the same five suffixes. RGRERow reads and writes
      ''' only VALUEDB and VALUE.
      ''' </summary>
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' This is the clone constructor, with the name USERDATAENIDBER and no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        ' Like every string column here, the ID columns start with Nothing.
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under "USERDATAENIDBER", the name used by the relation
      ''' and by USERDATAENIDBER_Row.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' The name has to equal the one RGRETable's relation and USERDATAENIDBER_Row use.
        MyBase.New("USERDATAENIDBER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the Protected constructor and therefore has the ID columns as well.
        Return InitClone(New USERDATAENIDBERTable)
      End Function


      ''' <summary>
      ''' The ID columns come before the VALUE columns, so the column order differs from the four
      ''' lookup tables.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The starting key is the row's own RowIdentifier. USERDATAENIDBER_Row replaces it with a
        ' GUID string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is built and initialised but not added; USERDATAENIDBER_Row adds it.
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable, like the four lookup tables.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over USERDATAENIDBERTable, with one property per column.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, cast back to USERDATAENIDBERTable in every property.
        ''' </summary>
        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' USERDATAENIDBER_Row sets this to the parent's PKEY.
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As System.String
          Get
            ' RGRERow never writes ID; it keeps whatever was loaded or set elsewhere.
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As System.String
          Get
            ' IDDB is the ID counterpart of VALUEDB and is not touched by LastModifiedBy.
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text that LastModifiedBy_DESC returns.
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the value that LastModifiedBy reads and compares.
            Return Me.Get(Of System.String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' The user lookup behind Author. It has the same layout as USERDATAENIDBERTable, with an ID
    ''' group and a VALUE group.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These thirteen fields are ReadOnly and assigned only in the constructors, as in
      ''' USERDATAENIDBERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
      ''' <summary>
      ''' The ID group mirrors the VALUE group. RGRERow reads and writes only VALUEDB and VALUE of
      ''' this table.
      ''' </summary>
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)

      ''' <summary>
      ''' This is the clone constructor, with the name USERDATZUIDBER and no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        ' These assignments have to stay identical to the ones in the public constructor.
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches the table to parentTable under "USERDATZUIDBER", the name used by the relation
      ''' and by USERDATZUIDBER_Row.
      ''' </summary>
      Public Sub New(parentTable As RGRETable)
        ' The name has to equal the one RGRETable's relation and USERDATZUIDBER_Row use.
        MyBase.New("USERDATZUIDBER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone comes from the Protected constructor.
        Return InitClone(New USERDATZUIDBERTable)
      End Function


      Protected Sub AddColumns()
        ' The ID columns come before the VALUE columns, as in USERDATAENIDBERTable.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub


      ''' <summary>
      ''' The key starts as RowIdentifier and is replaced by a GUID string in USERDATZUIDBER_Row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The starting key is the row's own RowIdentifier. USERDATZUIDBER_Row replaces it with a
        ' GUID string.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The row is built and initialised but not added; USERDATZUIDBER_Row adds it.
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          ' This has to name the class that NewRow builds.
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' ChildTable, like the other lookup tables.
          Return enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' A typed row over USERDATZUIDBERTable, with one property per column.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table becomes _container, cast back to USERDATZUIDBERTable in every property.
        ''' </summary>
        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As System.String
          Get
            ' USERDATZUIDBER_Row sets this to the parent's PKEY.
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As System.Int32
          Get
            Return Me.Get(Of System.Int32)(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As System.Int32)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As System.String
          Get
            ' RGRERow never writes ID on this table.
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As System.String
          Get
            ' IDDB is not touched by Author or Author_DESC.
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As System.String
          Get
            ' Holds the text that Author_DESC returns.
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As System.String
          Get
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As System.String
          Get
            ' Holds the value that Author reads and compares.
            Return Me.Get(Of System.String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As System.String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class RGRERowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' Each property reads and writes through the column of the same name in the owning RGREView.
      ''' DisplayName sets the label shown for it, which here is the bare column name without the
      ''' RGRE_ prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property RGRE_BEZEICHNUNG As System.String
        Get
          ' CType raises InvalidCastException if the row view's container is not an RGREView. The
          ' column comes from RGREView.RGRE_BEZEICHNUNGColumn, which stays Nothing until
          ' CreateColumns has run.
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As System.String)
          ' Writes through the view column that wraps RGRETable.BEZEICHNUNGColumn.
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This DisplayName and the ones that follow drop the RGRE_ prefix, so the label equals the
      ''' table column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATUMÄN1")>
      Public Property RGRE_DATUMÄN1 As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN1Column)
        End Get
        Set(ByVal value As System.DateTime)
          Me.Set(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")>
      Public Property RGRE_DATUMÄN2 As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN2Column)
        End Get
        Set(ByVal value As System.DateTime)
          Me.Set(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")>
      Public Property RGRE_DATUMÄN3 As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN3Column)
        End Get
        Set(ByVal value As System.DateTime)
          Me.Set(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")>
      Public Property RGRE_DATUMZU As System.DateTime
        Get
          Return Me.Get(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMZUColumn)
        End Get
        Set(ByVal value As System.DateTime)
          Me.Set(Of System.DateTime)(CType(_container, RGREView).RGRE_DATUMZUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FKTBESCHREIBUNG")>
      Public Property RGRE_FKTBESCHREIBUNG As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_FKTBESCHREIBUNGColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_FKTBESCHREIBUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes the key column of RGRETable through the view. This is the value that
      ''' RGRERow matches children against.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property RGRE_PKEY As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_PKEYColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This and the next two properties are the only Int32 properties of the row view.
      ''' </summary>
      <System.ComponentModel.DisplayName("RABEXT")>
      Public Property RGRE_RABEXT As System.Int32
        Get
          Return Me.Get(Of System.Int32)(CType(_container, RGREView).RGRE_RABEXTColumn)
        End Get
        Set(ByVal value As System.Int32)
          Me.Set(Of System.Int32)(CType(_container, RGREView).RGRE_RABEXTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RABROWBOLD")>
      Public Property RGRE_RABROWBOLD As System.Int32
        Get
          Return Me.Get(Of System.Int32)(CType(_container, RGREView).RGRE_RABROWBOLDColumn)
        End Get
        Set(ByVal value As System.Int32)
          Me.Set(Of System.Int32)(CType(_container, RGREView).RGRE_RABROWBOLDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UEBERTROPT")>
      Public Property RGRE_UEBERTROPT As System.Int32
        Get
          Return Me.Get(Of System.Int32)(CType(_container, RGREView).RGRE_UEBERTROPTColumn)
        End Get
        Set(ByVal value As System.Int32)
          Me.Set(Of System.Int32)(CType(_container, RGREView).RGRE_UEBERTROPTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is RGRE's own USERÄN1 column and has no link to the USERDATAENIDBER lookup.
      ''' </summary>
      <System.ComponentModel.DisplayName("USERÄN1")>
      Public Property RGRE_USERÄN1 As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_USERÄN1Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_USERÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN2")>
      Public Property RGRE_USERÄN2 As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_USERÄN2Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_USERÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN3")>
      Public Property RGRE_USERÄN3 As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_USERÄN3Column)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_USERÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERZU")>
      Public Property RGRE_USERZU As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RGRE_USERZUColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RGRE_USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The labels mirror RGRERow: VALUE is shown as BUCHTYP_DESC and VALUEDB as BUCHTYP, the same
      ''' pairing as the BUCHTYP_DESC and BUCHTYP properties there.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUCHTYP_DESC")>
      Public Property BUCHTYP_VALUE As System.String
        Get
          ' Reads the text column of the BUCHTYP lookup through the view column built from
          ' BUCHTYPTable.VALUEColumn.
          Return Me.Get(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This writes VALUEDB only. Unlike RGRERow.BUCHTYP, it does not copy the value into VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUCHTYP")>
      Public Property BUCHTYP_VALUEDB As System.String
        Get
          ' Reads the code column that RGRERow.BUCHTYP also reads.
          Return Me.Get(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' For VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE the label keeps the full view column name,
      ''' unlike the VALUE and VALUEDB labels.
      ''' </summary>
      <System.ComponentModel.DisplayName("BUCHTYP_VALUEFIC")>
      Public Property BUCHTYP_VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BUCHTYP_VALUEINFOCONDPARAM")>
      Public Property BUCHTYP_VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BUCHTYP_VALUEQMODE")>
      Public Property BUCHTYP_VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).BUCHTYP_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as FORMBRIEF_DESC, the same name as the RGRERow property that returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("FORMBRIEF_DESC")>
      Public Property FORMBRIEF_VALUE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This writes VALUEDB only and leaves FORMBRIEF_VALUE as it is.
      ''' </summary>
      <System.ComponentModel.DisplayName("FORMBRIEF")>
      Public Property FORMBRIEF_VALUEDB As System.String
        Get
          ' Reads the code column that RGRERow.FORMBRIEF also reads.
          Return Me.Get(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEFIC")>
      Public Property FORMBRIEF_VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEINFOCONDPARAM")>
      Public Property FORMBRIEF_VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FORMBRIEF_VALUEQMODE")>
      Public Property FORMBRIEF_VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).FORMBRIEF_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as RABTXBS_DESC, the same name as the RGRERow property that returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("RABTXBS_DESC")>
      Public Property RABTXBS_VALUE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This writes VALUEDB only and leaves RABTXBS_VALUE as it is.
      ''' </summary>
      <System.ComponentModel.DisplayName("RABTXBS")>
      Public Property RABTXBS_VALUEDB As System.String
        Get
          ' Reads the code column that RGRERow.RABTXBS also reads.
          Return Me.Get(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RABTXBS_VALUEFIC")>
      Public Property RABTXBS_VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RABTXBS_VALUEINFOCONDPARAM")>
      Public Property RABTXBS_VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RABTXBS_VALUEQMODE")>
      Public Property RABTXBS_VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).RABTXBS_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as UEBERTRPAR_DESC, the same name as the RGRERow property that returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("UEBERTRPAR_DESC")>
      Public Property UEBERTRPAR_VALUE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This writes VALUEDB only and leaves UEBERTRPAR_VALUE as it is.
      ''' </summary>
      <System.ComponentModel.DisplayName("UEBERTRPAR")>
      Public Property UEBERTRPAR_VALUEDB As System.String
        Get
          ' Reads the code column that RGRERow.UEBERTRPAR also reads.
          Return Me.Get(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEDBColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UEBERTRPAR_VALUEFIC")>
      Public Property UEBERTRPAR_VALUEFIC As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEFICColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UEBERTRPAR_VALUEINFOCONDPARAM")>
      Public Property UEBERTRPAR_VALUEINFOCONDPARAM As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As System.String)
          Me.Set(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("UEBERTRPAR_VALUEQMODE")>
      Public Property UEBERTRPAR_VALUEQMODE As System.String
        Get
          Return Me.Get(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEQMODEColumn)
        End Get
        Set(ByVal value As System.String)
          ' The last property of the row view; it writes through the last column that
          ' RGREView.CreateColumns adds.
          Me.Set(Of System.String)(CType(_container, RGREView).UEBERTRPAR_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class


End Namespace
