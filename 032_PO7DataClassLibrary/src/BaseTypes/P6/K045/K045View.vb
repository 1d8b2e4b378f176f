' Declares a data-model view over the K045 table, together with the table classes it reads from.
' These are K045Table with its typed K045Row, four child tables that K045Table links from its PKEY
' to their REFPKEY, and K045RowView for rows of the view. Building the view from a document first
' builds a K045Table, which adds its columns, creates the child tables and then the relations.
' CreateColumns then wraps columns of K045, BERGRU and VERLLND, found by table name. Some K045Row
' properties read and write one child row per parent and create that row on first access.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Interfaces
Namespace BaseTypes.P6.K045
''' <summary>Inherits from ObroFen.Data.Specialized.ModelView</summary>
Public Class K045View
  Inherits ObroFen.Data.Specialized.ModelView
  
  ''' <summary>
  ''' Each protected field holds the view column that CreateColumns builds over one source column,
  ''' named after its source table and column. The fields stay Nothing until CreateColumns has run,
  ''' so the public accessors below return Nothing before that.
  ''' </summary>
  Protected _K045_AUFFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_AUFSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_AUFSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  ''' <summary>
  ''' The four date columns wrap the matching Date columns of K045Table and are created with Nothing
  ''' as their last constructor argument, not 0.
  ''' </summary>
  Protected _K045_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
  
  Protected _K045_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
  
  Protected _K045_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
  
  Protected _K045_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
  
  Protected _K045_FETTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  ''' <summary>
  ''' HGRUFAR and VGRUFAR are the only columns of K045 typed as Double, and their view columns pass
  ''' 0 as the last constructor argument.
  ''' </summary>
  Protected _K045_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
  
  Protected _K045_KEIFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_KEISAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_KEISONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_KLASSFColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_KURSIVColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  ''' <summary>
  ''' PKEY is the key column of K045Table, and its value is what every child row stores in REFPKEY.
  ''' </summary>
  Protected _K045_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _K045_UNTERSTRColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _K045_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _K045_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _K045_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _K045_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
  
  Protected _K045_VORFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_VORSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_VORSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  Protected _K045_WEIVERColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  
  ''' <summary>
  ''' These five fields wrap columns of the BERGRU child table rather than of K045, so their values
  ''' come from that related table.
  ''' </summary>
  Protected _BERGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _BERGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _BERGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _BERGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _BERGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  ''' <summary>
  ''' These seven fields wrap VERLLND columns. VALUE1 and VALUE2 exist only in VERLLND, not in
  ''' BERGRU, which is why this group is larger than the BERGRU group.
  ''' </summary>
  Protected _VERLLND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  Protected _VERLLND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  
  ''' <summary>Creates an instance of this View for a document</summary>
  Public Sub New(ByVal document As K045Document)
    ' Builds a fresh K045Table for the document and passes it to the independent-table
    ' constructor. Because K045Table(document) also creates the child tables and relations, the
    ' view can later find BERGRU and VERLLND by name.
    MyClass.New(New K045Table(document))
  End Sub
  
  ''' <summary>Creates an instance of this View for an independent table</summary>
  Public Sub New(ByVal mt As K045Table)
    ' Passes the view name K045 and an existing table to the base class. The table has to expose
    ' K045, BERGRU and VERLLND under those names, or the lookups in CreateColumns cannot find
    ' them.
    MyBase.New("K045", mt)
  End Sub
  
  ''' <summary>Creates an instance of this View for a dependent table</summary>
  Public Sub New(ByVal parentRow As K045RowView, ByVal relation As ModelRelation)
     ' Dependent form: the view is attached to a parent row view and a relation, and the base
     ' class gets the view name K045 with both.
     MyBase.New("K045", parentRow, relation)
  End Sub
  
  ''' <summary>Creates an instance of this View for a dependent table</summary>
  Public Sub New(ByVal parentRow As K045Table.K045Row, ByVal relation As ModelRelation)
     ' Same as the overload above but takes a plain K045Row instead of a K045RowView. Both pass
     ' the same name K045 to the base class.
     MyBase.New("K045", parentRow, relation)
  End Sub
  
  ''' <summary>Creates the columns for this ModelView</summary>
  Protected Overrides Sub CreateColumns()
    
    ' Tables are fetched from the inherited _tables lookup by name. The CType throws
    ' InvalidCastException if the entry under that name is not of the expected table class.
    Dim K045 As K045Table = CType((_tables.Value("K045")),K045Table)
    ' Only BERGRU and VERLLND are taken from the child tables. CreateColumns adds no columns from
    ' USERDATAENIDBER or USERDATZUIDBER, so those values are reachable only through K045Row.
    Dim BERGRU As BERGRUTable = CType((_tables.Value("BERGRU")),BERGRUTable)
    Dim VERLLND As VERLLNDTable = CType((_tables.Value("VERLLND")),VERLLNDTable)
    
    ' Each view column gets a prefixed name, the source table column, Nothing, and a last argument
    ' that is 0 for Integer and Double columns and Nothing for String and Date columns. The column
    ' is then added to Columns right after it is built.
    _K045_AUFFEIColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_AUFFEI", K045.AUFFEIColumn, Nothing, 0)
    Columns.Add(_K045_AUFFEIColumn)
    
    _K045_AUFSAMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_AUFSAM", K045.AUFSAMColumn, Nothing, 0)
    Columns.Add(_K045_AUFSAMColumn)
    
    _K045_AUFSONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_AUFSON", K045.AUFSONColumn, Nothing, 0)
    Columns.Add(_K045_AUFSONColumn)
    
    ' String columns such as BEZEICHNUNG pass Nothing instead of 0 as the last argument, which
    ' matches the table's own BEZEICHNUNGColumn created with Nothing.
    _K045_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_BEZEICHNUNG", K045.BEZEICHNUNGColumn, Nothing, Nothing)
    Columns.Add(_K045_BEZEICHNUNGColumn)
    
    ' Dates pass Nothing too. In K045Table the matching DATUMÄN columns are also created with
    ' Nothing as their second argument.
    _K045_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K045_DATUMÄN1", K045.DATUMÄN1Column, Nothing, Nothing)
    Columns.Add(_K045_DATUMÄN1Column)
    
    _K045_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K045_DATUMÄN2", K045.DATUMÄN2Column, Nothing, Nothing)
    Columns.Add(_K045_DATUMÄN2Column)
    
    _K045_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K045_DATUMÄN3", K045.DATUMÄN3Column, Nothing, Nothing)
    Columns.Add(_K045_DATUMÄN3Column)
    
    _K045_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K045_DATUMZU", K045.DATUMZUColumn, Nothing, Nothing)
    Columns.Add(_K045_DATUMZUColumn)
    
    _K045_FETTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_FETT", K045.FETTColumn, Nothing, 0)
    Columns.Add(_K045_FETTColumn)
    
    ' The Double column takes the Integer literal 0, which VB widens to the column's Double type.
    _K045_HGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("K045_HGRUFAR", K045.HGRUFARColumn, Nothing, 0)
    Columns.Add(_K045_HGRUFARColumn)
    
    _K045_KEIFEIColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_KEIFEI", K045.KEIFEIColumn, Nothing, 0)
    Columns.Add(_K045_KEIFEIColumn)
    
    _K045_KEISAMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_KEISAM", K045.KEISAMColumn, Nothing, 0)
    Columns.Add(_K045_KEISAMColumn)
    
    _K045_KEISONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_KEISON", K045.KEISONColumn, Nothing, 0)
    Columns.Add(_K045_KEISONColumn)
    
    _K045_KLASSFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_KLASSF", K045.KLASSFColumn, Nothing, 0)
    Columns.Add(_K045_KLASSFColumn)
    
    _K045_KURSIVColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_KURSIV", K045.KURSIVColumn, Nothing, 0)
    Columns.Add(_K045_KURSIVColumn)
    
    ' The key column is added like any other column here, in alphabetical position, not first as
    ' in K045Table.AddColumns. Code that indexes columns by position must not assume the two
    ' orders match.
    _K045_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_PKEY", K045.PKEYColumn, Nothing, Nothing)
    Columns.Add(_K045_PKEYColumn)
    
    _K045_UNTERSTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_UNTERSTR", K045.UNTERSTRColumn, Nothing, 0)
    Columns.Add(_K045_UNTERSTRColumn)
    
    _K045_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_USERÄN1", K045.USERÄN1Column, Nothing, Nothing)
    Columns.Add(_K045_USERÄN1Column)
    
    _K045_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_USERÄN2", K045.USERÄN2Column, Nothing, Nothing)
    Columns.Add(_K045_USERÄN2Column)
    
    _K045_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_USERÄN3", K045.USERÄN3Column, Nothing, Nothing)
    Columns.Add(_K045_USERÄN3Column)
    
    _K045_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K045_USERZU", K045.USERZUColumn, Nothing, Nothing)
    Columns.Add(_K045_USERZUColumn)
    
    _K045_VGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of Double, Double)("K045_VGRUFAR", K045.VGRUFARColumn, Nothing, 0)
    Columns.Add(_K045_VGRUFARColumn)
    
    _K045_VORFEIColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_VORFEI", K045.VORFEIColumn, Nothing, 0)
    Columns.Add(_K045_VORFEIColumn)
    
    _K045_VORSAMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_VORSAM", K045.VORSAMColumn, Nothing, 0)
    Columns.Add(_K045_VORSAMColumn)
    
    _K045_VORSONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_VORSON", K045.VORSONColumn, Nothing, 0)
    Columns.Add(_K045_VORSONColumn)
    
    _K045_WEIVERColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K045_WEIVER", K045.WEIVERColumn, Nothing, 0)
    Columns.Add(_K045_WEIVERColumn)
    
    ' From here the columns come from the BERGRU table. The view name BERGRU_VALUE combines the
    ' table name and the column name, so it does not clash with VERLLND_VALUE.
    _BERGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BERGRU_VALUE", BERGRU.VALUEColumn, Nothing, Nothing)
    Columns.Add(_BERGRU_VALUEColumn)
    
    _BERGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BERGRU_VALUEDB", BERGRU.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_BERGRU_VALUEDBColumn)
    
    _BERGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BERGRU_VALUEFIC", BERGRU.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_BERGRU_VALUEFICColumn)
    
    _BERGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BERGRU_VALUEINFOCONDPARAM", BERGRU.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_BERGRU_VALUEINFOCONDPARAMColumn)
    
    _BERGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BERGRU_VALUEQMODE", BERGRU.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_BERGRU_VALUEQMODEColumn)
    
    ' VERLLND columns follow the same naming scheme, so a row view shows both child tables side by
    ' side with K045's own columns.
    _VERLLND_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUE", VERLLND.VALUEColumn, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUEColumn)
    
    ' VALUE1 and VALUE2 are the two VERLLND columns that VERLLNDTable.AddColumns tags with a
    ' ColFunction extended property. The view column is built over that same tagged column object.
    _VERLLND_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUE1", VERLLND.VALUE1Column, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUE1Column)
    
    _VERLLND_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUE2", VERLLND.VALUE2Column, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUE2Column)
    
    _VERLLND_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUEDB", VERLLND.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUEDBColumn)
    
    _VERLLND_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUEFIC", VERLLND.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUEFICColumn)
    
    _VERLLND_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUEINFOCONDPARAM", VERLLND.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUEINFOCONDPARAMColumn)
    
    _VERLLND_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERLLND_VALUEQMODE", VERLLND.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_VERLLND_VALUEQMODEColumn)
    
  End Sub
  
  ''' <summary>
  ''' Each accessor returns the field set in CreateColumns, and K045RowView reads and writes through
  ''' these accessors. Renaming one means changing the matching row-view property as well.
  ''' </summary>
  Public ReadOnly Property K045_AUFFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_AUFFEIColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_AUFSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_AUFSAMColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_AUFSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_AUFSONColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_BEZEICHNUNGColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    
    Get
      Return _K045_DATUMÄN1Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    
    Get
      Return _K045_DATUMÄN2Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    
    Get
      Return _K045_DATUMÄN3Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    
    Get
      Return _K045_DATUMZUColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_FETTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_FETTColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
    
    Get
      Return _K045_HGRUFARColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_KEIFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_KEIFEIColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_KEISAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_KEISAMColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_KEISONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_KEISONColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_KLASSFColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_KLASSFColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_KURSIVColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_KURSIVColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_PKEYColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_UNTERSTRColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_UNTERSTRColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_USERÄN1Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_USERÄN2Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_USERÄN3Column
    End Get
    
  End Property
  
  Public ReadOnly Property K045_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _K045_USERZUColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
    
    Get
      Return _K045_VGRUFARColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_VORFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_VORFEIColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_VORSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_VORSAMColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_VORSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_VORSONColumn
    End Get
    
  End Property
  
  Public ReadOnly Property K045_WEIVERColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    
    Get
      Return _K045_WEIVERColumn
    End Get
    
  End Property
  
  ''' <summary>
  ''' The K045RowView property that uses this column is shown under the display name BERGRU_DESC,
  ''' matching K045Row.BERGRU_DESC, which also returns the BERGRU row's VALUE.
  ''' </summary>
  Public ReadOnly Property BERGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _BERGRU_VALUEColumn
    End Get
    
  End Property
  
  ''' <summary>
  ''' The row-view property behind this column is shown as BERGRU, the same name that K045Row gives
  ''' to VALUEDB.
  ''' </summary>
  Public ReadOnly Property BERGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _BERGRU_VALUEDBColumn
    End Get
    
  End Property
  
  Public ReadOnly Property BERGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _BERGRU_VALUEFICColumn
    End Get
    
  End Property
  
  Public ReadOnly Property BERGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _BERGRU_VALUEINFOCONDPARAMColumn
    End Get
    
  End Property
  
  Public ReadOnly Property BERGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _BERGRU_VALUEQMODEColumn
    End Get
    
  End Property
  
  ''' <summary>
  ''' The row-view property behind this column is shown as VERLLND_DESC; behind
  ''' VERLLND_VALUEDBColumn below it is shown as VERLLND, following the BERGRU pattern.
  ''' </summary>
  Public ReadOnly Property VERLLND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUEColumn
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUE1Column
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUE2Column
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUEDBColumn
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUEFICColumn
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUEINFOCONDPARAMColumn
    End Get
    
  End Property
  
  Public ReadOnly Property VERLLND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    
    Get
      Return _VERLLND_VALUEQMODEColumn
    End Get
    
  End Property
  
  ''' <summary>
  ''' Wraps each inner row of the view in a K045RowView bound to this view. The CType to K045Row
  ''' fails if the inner row comes from another table class.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New K045RowView(Me,CType(innerRow, K045Table.K045Row))
  End Function
  
  ''' <summary>
  ''' Reports K045RowView as the row type, matching what NewRow creates.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(K045RowView)
    End Get
  End Property
  
  ''' <summary>Inherits from ObroFen.Data.Specialized.ModelTable</summary>
  Public Class K045Table
    Inherits ObroFen.Data.Specialized.ModelTable
    
    ''' <summary>
    ''' The With initializer marks PKEY as the primary key. InitRow writes the initial key value
    ''' into this column through PrimaryKeyColumn.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With{.IsPKey = true}
    
    ''' <summary>
    ''' The DATUMÄN and USERÄN columns come in numbered pairs 1 to 3 plus DATUMZU/USERZU, a Date
    ''' next to a String, and AddColumns adds them in that paired order.
    ''' </summary>
    Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
    
    Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
    
    Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
    
    Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
    
    Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
    
    Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
    
    Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
    
    Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
    
    Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
    
    ''' <summary>
    ''' Integer columns are created with 0 as the second argument, while the String and Date columns
    ''' above use Nothing.
    ''' </summary>
    Public ReadOnly FETTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FETT", 0)
    
    Public ReadOnly KURSIVColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KURSIV", 0)
    
    Public ReadOnly UNTERSTRColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UNTERSTR", 0)
    
    ''' <summary>
    ''' These two columns are typed Double, so their K045Row properties also return Double, not
    ''' Integer.
    ''' </summary>
    Public ReadOnly VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double) = New ObroFen.Data.Generic.ModelColumn(Of Double)("VGRUFAR", 0)
    
    Public ReadOnly HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double) = New ObroFen.Data.Generic.ModelColumn(Of Double)("HGRUFAR", 0)
    
    Public ReadOnly VORSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VORSAM", 0)
    
    Public ReadOnly VORSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VORSON", 0)
    
    Public ReadOnly VORFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VORFEI", 0)
    
    Public ReadOnly AUFSAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUFSAM", 0)
    
    Public ReadOnly AUFSONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUFSON", 0)
    
    Public ReadOnly AUFFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUFFEI", 0)
    
    Public ReadOnly KEISAMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEISAM", 0)
    
    Public ReadOnly KEISONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEISON", 0)
    
    Public ReadOnly KEIFEIColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEIFEI", 0)
    
    Public ReadOnly KLASSFColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KLASSF", 0)
    
    Public ReadOnly WEIVERColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WEIVER", 0)
    
    ''' <summary>
    ''' The parameterless constructor, used only by Clone, adds the columns and calls InitClass but
    ''' creates no child tables and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("K045")
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates an instance of this table for a document</summary>
    Public Sub New(ByVal document As K045Document)
      ' Order matters here: columns must exist before CreateRelation can find PKEY through
      ' Columns.Column, and the child tables must exist before [Column] looks up their REFPKEY
      ' columns by table name.
      MyBase.New("K045", document)
      AddColumns
      ' Runs before the four CreateRelation calls, because each relation names a child table that
      ' this call creates.
      CreateChildTables
      ' Links this table's PKEY to BERGRU.REFPKEY. K045Row.BERGRU_Row depends on the same pairing
      ' when it looks up child rows by the parent's PKEY.
      CreateRelation("K045_BERGRU", Columns.Column("PKEY"), [Column]("BERGRU", "REFPKEY"),true)
      ' The two USERDATA relations use the same PKEY-to-REFPKEY pairing; K045Row reads them
      ' through LastModifiedBy and Author.
      CreateRelation("K045_USERDATAENIDBER", Columns.Column("PKEY"), [Column]("USERDATAENIDBER", "REFPKEY"),true)
      CreateRelation("K045_USERDATZUIDBER", Columns.Column("PKEY"), [Column]("USERDATZUIDBER", "REFPKEY"),true)
      ' Last of the four relations; InitClass runs only after all of them exist.
      CreateRelation("K045_VERLLND", Columns.Column("PKEY"), [Column]("VERLLND", "REFPKEY"),true)
      InitClass
    End Sub
    
    ''' <summary>Creates a new instance of ModelTable of the same type and name. Use for internal purposes only.</summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Passes a bare table from the protected constructor, with columns but no children or
      ' relations, to the inherited InitClone.
      Return InitClone(New K045Table)
    End Function
    
    ''' <summary>Creates the columns for this ModelTable</summary>
    Protected Sub AddColumns()
      
      ' PKEY is added first, then the date/user pairs, BEZEICHNUNG, and the Integer and Double
      ' columns, in the same order as the field declarations above.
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
      
      Columns.Add(FETTColumn)
      
      Columns.Add(KURSIVColumn)
      
      Columns.Add(UNTERSTRColumn)
      
      Columns.Add(VGRUFARColumn)
      
      Columns.Add(HGRUFARColumn)
      
      Columns.Add(VORSAMColumn)
      
      Columns.Add(VORSONColumn)
      
      Columns.Add(VORFEIColumn)
      
      Columns.Add(AUFSAMColumn)
      
      Columns.Add(AUFSONColumn)
      
      Columns.Add(AUFFEIColumn)
      
      Columns.Add(KEISAMColumn)
      
      Columns.Add(KEISONColumn)
      
      Columns.Add(KEIFEIColumn)
      
      Columns.Add(KLASSFColumn)
      
      Columns.Add(WEIVERColumn)
      
    End Sub
    
    ''' <summary>
    ''' Builds the four child tables, each with this table as its parent. The local variables are
    ''' not read again; what matters is that each child is constructed with Me.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      
      ' BERGRU and VERLLND are top-level classes in K045View, while the two USERDATA tables are
      ' written with the K045View prefix. All four are nested in the same outer class.
      Dim child0 As BERGRUTable = new BERGRUTable(Me)
      
      Dim child1 As K045View.USERDATAENIDBERTable = new K045View.USERDATAENIDBERTable(Me)
      
      Dim child2 As K045View.USERDATZUIDBERTable = new K045View.USERDATZUIDBERTable(Me)
      
      Dim child3 As VERLLNDTable = new VERLLNDTable(Me)
      
    End Sub
    
    ''' <summary>
    ''' Returns a view built with the independent-table constructor over this table; the relation
    ''' and row arguments are not passed on.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
      Return New K045View(Me)
    End Function
    
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' K045 rows take their first key from the inherited initialPrimaryKeyValue, whereas the four
      ' child tables use each new row's RowIdentifier.
      result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
      Return result
    End Function
    
    ''' <summary>Creates a new ModelRow of this table</summary>
    Public Overrides Function NewRow() As ModelRowBase
      ' Every new K045Row passes through InitRow, so its key is set before the caller sees the
      ' row.
      Return InitRow(New K045Row(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        return GetType(K045Row)
      End Get
    End Property
    
    ''' <summary>
    ''' The main table reports the Default kind, while each of the four child tables reports
    ''' Modified.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        return PatConstants.enumTableKind.[Default]
      End Get
    End Property
    
    ''' <summary>Represents a single row of a K045Table</summary>
    Public Class K045Row
      Inherits ObroFen.Data.ModelRow
      
      ''' <summary>
      ''' A K045Row is bound to one K045Table, and every property below casts _container back to
      ''' that class to find its column objects.
      ''' </summary>
      Public Sub New(ByVal table As K045Table)
        MyBase.New(table)
      End Sub
      
      Public Property PKEY As String
        Get
          ' Reads go through the inherited generic Get with the table's column object, not a
          ' column name, so renaming a column field here breaks every accessor that uses it.
          Return Me.Get(Of String)(CType((_container),K045Table).PKEYColumn)
        End Get
        Set(value As String)
          ' Writes go through the inherited generic Set with the same column object. The key
          ' written here is what child rows later match in REFPKEY.
          Me.Set(Of String)(CType((_container),K045Table).PKEYColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' Date properties use Get(Of Date) and Set(Of Date) against the Date columns, so the stored
      ''' value is handled as a Date, not converted from text.
      ''' </summary>
      Public Property DATUMÄN1 As Date
        Get
          Return Me.Get(Of Date)(CType((_container),K045Table).DATUMÄN1Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(CType((_container),K045Table).DATUMÄN1Column, value)
        End Set
      End Property
      
      Public Property USERÄN1 As String
        Get
          Return Me.Get(Of String)(CType((_container),K045Table).USERÄN1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),K045Table).USERÄN1Column, value)
        End Set
      End Property
      
      Public Property DATUMÄN2 As Date
        Get
          Return Me.Get(Of Date)(CType((_container),K045Table).DATUMÄN2Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(CType((_container),K045Table).DATUMÄN2Column, value)
        End Set
      End Property
      
      Public Property USERÄN2 As String
        Get
          Return Me.Get(Of String)(CType((_container),K045Table).USERÄN2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),K045Table).USERÄN2Column, value)
        End Set
      End Property
      
      Public Property DATUMÄN3 As Date
        Get
          Return Me.Get(Of Date)(CType((_container),K045Table).DATUMÄN3Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(CType((_container),K045Table).DATUMÄN3Column, value)
        End Set
      End Property
      
      Public Property USERÄN3 As String
        Get
          Return Me.Get(Of String)(CType((_container),K045Table).USERÄN3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),K045Table).USERÄN3Column, value)
        End Set
      End Property
      
      Public Property DATUMZU As Date
        Get
          Return Me.Get(Of Date)(CType((_container),K045Table).DATUMZUColumn)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(CType((_container),K045Table).DATUMZUColumn, value)
        End Set
      End Property
      
      Public Property USERZU As String
        Get
          Return Me.Get(Of String)(CType((_container),K045Table).USERZUColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),K045Table).USERZUColumn, value)
        End Set
      End Property
      
      Public Property BEZEICHNUNG As String
        Get
          Return Me.Get(Of String)(CType((_container),K045Table).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),K045Table).BEZEICHNUNGColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' The Integer properties from FETT through WEIVER all follow the same Get/Set pattern
      ''' against their 0-initialized columns.
      ''' </summary>
      Public Property FETT As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).FETTColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).FETTColumn, value)
        End Set
      End Property
      
      Public Property KURSIV As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).KURSIVColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).KURSIVColumn, value)
        End Set
      End Property
      
      Public Property UNTERSTR As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).UNTERSTRColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).UNTERSTRColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' VGRUFAR and HGRUFAR are the only Double-typed row properties, matching their Double
      ''' columns.
      ''' </summary>
      Public Property VGRUFAR As Double
        Get
          Return Me.Get(Of Double)(CType((_container),K045Table).VGRUFARColumn)
        End Get
        Set(value As Double)
          Me.Set(Of Double)(CType((_container),K045Table).VGRUFARColumn, value)
        End Set
      End Property
      
      Public Property HGRUFAR As Double
        Get
          Return Me.Get(Of Double)(CType((_container),K045Table).HGRUFARColumn)
        End Get
        Set(value As Double)
          Me.Set(Of Double)(CType((_container),K045Table).HGRUFARColumn, value)
        End Set
      End Property
      
      Public Property VORSAM As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).VORSAMColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).VORSAMColumn, value)
        End Set
      End Property
      
      Public Property VORSON As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).VORSONColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).VORSONColumn, value)
        End Set
      End Property
      
      Public Property VORFEI As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).VORFEIColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).VORFEIColumn, value)
        End Set
      End Property
      
      Public Property AUFSAM As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).AUFSAMColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).AUFSAMColumn, value)
        End Set
      End Property
      
      Public Property AUFSON As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).AUFSONColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).AUFSONColumn, value)
        End Set
      End Property
      
      Public Property AUFFEI As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).AUFFEIColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).AUFFEIColumn, value)
        End Set
      End Property
      
      Public Property KEISAM As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).KEISAMColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).KEISAMColumn, value)
        End Set
      End Property
      
      Public Property KEISON As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).KEISONColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).KEISONColumn, value)
        End Set
      End Property
      
      Public Property KEIFEI As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).KEIFEIColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).KEIFEIColumn, value)
        End Set
      End Property
      
      Public Property KLASSF As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).KLASSFColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).KLASSFColumn, value)
        End Set
      End Property
      
      Public Property WEIVER As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),K045Table).WEIVERColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),K045Table).WEIVERColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' Returns this row's single BERGRU child row, creating it on first access. Reading the
      ''' property can therefore add a row to the BERGRU table.
      ''' </summary>
      Public ReadOnly Property BERGRU_Row As K045View.BERGRUTable.BERGRURow
        Get
          ' The child table is fetched by name through the inherited GetSafeChildTableProperties
          ' and cast to BERGRUTable; the cast fails if another table type is registered under that
          ' name.
          Dim table As K045View.BERGRUTable = CType(GetSafeChildTableProperties("BERGRU"),K045View.BERGRUTable)
            ' VB is case-insensitive, so Table here is the local table variable. The index on
            ' REFPKEY returns every BERGRU row whose REFPKEY equals this row's PKEY.
            Dim result As ModelRowCollection = Table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            ' With one or more matches, only the first is used, so any extra child rows for the
            ' same parent are not reached through this property.
            If result.Count<>0 Then
                return CType(result(0),K045View.BERGRUTable.BERGRURow)
            Else
                ' No match yet: a new row comes from table.NewRow, so InitRow has already set its
                ' key to the row identifier before the next lines run.
                Dim newRow As K045View.BERGRUTable.BERGRURow = CType(table.NewRow(),K045View.BERGRUTable.BERGRURow)
                  ' Replaces the key with a GUID in N format, 32 hexadecimal digits with no
                  ' hyphens, for example 3f2504e04f8941d39a0c0305e82c3301.
                  newRow.PKEY = System.Guid.NewGuid.ToString("N")
                  ' newrow and newRow are the same local in VB. Setting REFPKEY to this row's PKEY
                  ' is what lets the index lookup above find the row on the next read.
                  newrow.REFPKEY = Me.PKEY
                ' After AddRow, the same property returns this row from the index instead of
                ' creating another one. For example, parent PKEY A reads once (row created with
                ' REFPKEY A) and then finds that row.
                table.AddRow(newRow)
                return newRow
            End If
        End Get
      End Property
      
      ''' <summary>
      ''' Reads VALUEDB of the BERGRU child row; through BERGRU_Row, even a read creates that row if
      ''' it is missing.
      ''' </summary>
      Public Property BERGRU As String
        Get
          Return BERGRU_Row.VALUEDB
        End Get
        Set(value As String)
          With BERGRU_Row
            ' Writes only when CommonFunctions.Compare.String reports that the stored VALUEDB
            ' differs from the new value, so setting an equal value leaves the row untouched.
            If Not CommonFunctions.[Compare].String(.VALUEDB, value)
              ' VALUEDB and VALUE both receive the new value. For example, setting BERGRU to X on
              ' a fresh child row makes both BERGRU and BERGRU_DESC return X.
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      
      ''' <summary>
      ''' Returns VALUE rather than VALUEDB. The setter above writes both, so they differ only if
      ''' VALUE is written some other way.
      ''' </summary>
      Public ReadOnly Property BERGRU_DESC As String
        Get
          Return BERGRU_Row.VALUE
        End Get
      End Property
      
      ''' <summary>
      ''' Same find-or-create logic as BERGRU_Row, applied to the USERDATAENIDBER table; the
      ''' relation created in K045Table's constructor uses the same PKEY/REFPKEY pairing.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As K045View.USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim table As K045View.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"),K045View.USERDATAENIDBERTable)
            Dim result As ModelRowCollection = Table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If result.Count<>0 Then
                return CType(result(0),K045View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
                Dim newRow As K045View.USERDATAENIDBERTable.USERDATAENIDBERRow = CType(table.NewRow(),K045View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                  newRow.PKEY = System.Guid.NewGuid.ToString("N")
                  newrow.REFPKEY = Me.PKEY
                table.AddRow(newRow)
                return newRow
            End If
        End Get
      End Property
      
      ''' <summary>
      ''' Reads and writes VALUEDB of the USERDATAENIDBER child row. The table also has ID columns,
      ''' but this property uses neither them nor IDDB.
      ''' </summary>
      Public Property LastModifiedBy As String
        Get
          Return USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With USERDATAENIDBER_Row
            ' Same guard as BERGRU: nothing is written unless Compare.String reports a difference
            ' from the stored VALUEDB.
            If Not CommonFunctions.[Compare].String(.VALUEDB, value)
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      
      ''' <summary>
      ''' Returns VALUE of the same child row, which the setter keeps equal to VALUEDB.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC As String
        Get
          Return USERDATAENIDBER_Row.VALUE
        End Get
      End Property
      
      ''' <summary>
      ''' Find-or-create access to the USERDATZUIDBER child row, with the same GUID key and REFPKEY
      ''' link as the other child-row properties.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As K045View.USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim table As K045View.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"),K045View.USERDATZUIDBERTable)
            Dim result As ModelRowCollection = Table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If result.Count<>0 Then
                return CType(result(0),K045View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
                Dim newRow As K045View.USERDATZUIDBERTable.USERDATZUIDBERRow = CType(table.NewRow(),K045View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                  newRow.PKEY = System.Guid.NewGuid.ToString("N")
                  newrow.REFPKEY = Me.PKEY
                table.AddRow(newRow)
                return newRow
            End If
        End Get
      End Property
      
      ''' <summary>
      ''' Reads and writes VALUEDB of the USERDATZUIDBER row, with the same compare-then-write guard
      ''' as LastModifiedBy.
      ''' </summary>
      Public Property Author As String
        Get
          Return USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With USERDATZUIDBER_Row
            If Not CommonFunctions.[Compare].String(.VALUEDB, value)
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property
      
      ''' <summary>
      ''' Returns the USERDATZUIDBER row's VALUE.
      ''' </summary>
      Public ReadOnly Property Author_DESC As String
        Get
          Return USERDATZUIDBER_Row.VALUE
        End Get
      End Property
      
      ''' <summary>
      ''' Find-or-create access to the VERLLND child row. Like the others, a read can add a row to
      ''' VERLLNDTable.
      ''' </summary>
      Public ReadOnly Property VERLLND_Row As K045View.VERLLNDTable.VERLLNDRow
        Get
          Dim table As K045View.VERLLNDTable = CType(GetSafeChildTableProperties("VERLLND"),K045View.VERLLNDTable)
            Dim result As ModelRowCollection = Table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If result.Count<>0 Then
                return CType(result(0),K045View.VERLLNDTable.VERLLNDRow)
            Else
                Dim newRow As K045View.VERLLNDTable.VERLLNDRow = CType(table.NewRow(),K045View.VERLLNDTable.VERLLNDRow)
                  newRow.PKEY = System.Guid.NewGuid.ToString("N")
                  newrow.REFPKEY = Me.PKEY
                table.AddRow(newRow)
                return newRow
            End If
        End Get
      End Property
      
      ''' <summary>
      ''' Reads VALUEDB of the VERLLND child row; its setter does more than the BERGRU setter.
      ''' </summary>
      Public Property VERLLND As String
        Get
          Return VERLLND_Row.VALUEDB
        End Get
        Set(value As String)
          With VERLLND_Row
            ' The guard means VALUE1 and VALUE2 are kept when the same value is assigned again,
            ' and cleared only when the value actually changes.
            If Not CommonFunctions.[Compare].String(.VALUEDB, value)
              .VALUEDB = value
              .VALUE = value
              ' A new VERLLND value clears VALUE1 and VALUE2, the two columns tagged with
              ' ColFunction in VERLLNDTable.AddColumns. For example, changing VERLLND from A to B
              ' leaves VALUEDB and VALUE as B and both VALUE1 and VALUE2 as Nothing.
              .VALUE1 = Nothing
              .VALUE2 = Nothing
            End If
          End With
        End Set
      End Property
      
      ''' <summary>
      ''' Returns VERLLND's VALUE, which the setter keeps equal to VALUEDB.
      ''' </summary>
      Public ReadOnly Property VERLLND_DESC As String
        Get
          Return VERLLND_Row.VALUE
        End Get
      End Property
      
    End Class
  End Class
  
  ''' <summary>Inherits from ObroFen.Data.Specialized.ModelTable</summary>
  Public Class BERGRUTable
    Inherits ObroFen.Data.Specialized.ModelTable
    
    ''' <summary>
    ''' The BERGRU key column. For rows created through K045Row.BERGRU_Row it ends up holding a GUID
    ''' string.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With{.IsPKey = true}
    
    ''' <summary>
    ''' REFPKEY holds the parent K045 row's PKEY; K045Row looks up children through the index on
    ''' this column.
    ''' </summary>
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    
    ''' <summary>
    ''' IDX is created with 0 like the other Integer columns. Nothing in this class writes it.
    ''' </summary>
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    
    ''' <summary>
    ''' Protected constructor used by Clone; it gives the table its name but no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BERGRU")
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates an instance of this table for a dependent table</summary>
    Public Sub New(ByVal parentTable As K045Table)
      ' Public constructor used by K045Table.CreateChildTables; it passes the parent table to the
      ' base class before adding columns.
      MyBase.New("BERGRU", parentTable)
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates a new instance of ModelTable of the same type and name. Use for internal purposes only.</summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Clones from a bare, parentless instance through the inherited InitClone.
      Return InitClone(New BERGRUTable)
    End Function
    
    ''' <summary>Creates the columns for this ModelTable</summary>
    Protected Sub AddColumns()
      
      ' The column order here is PKEY, REFPKEY, IDX, then VALUE and its companion columns, ending
      ' with VALUEDB.
      Columns.Add(PKEYColumn)
      
      Columns.Add(REFPKEYColumn)
      
      Columns.Add(IDXColumn)
      
      Columns.Add(VALUEColumn)
      
      Columns.Add(VALUEFICColumn)
      
      Columns.Add(VALUEQMODEColumn)
      
      Columns.Add(VALUEINFOCONDPARAMColumn)
      
      Columns.Add(VALUEDBColumn)
      
    End Sub
    
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Sets the new row's key to its RowIdentifier. K045Row.BERGRU_Row then overwrites that key
      ' with a GUID before adding the row.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    
    ''' <summary>Creates a new ModelRow of this table</summary>
    Public Overrides Function NewRow() As ModelRowBase
      ' Every new BERGRURow passes through InitRow, so it always has a key set when it is
      ' returned.
      Return InitRow(New BERGRURow(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        return GetType(BERGRURow)
      End Get
    End Property
    
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' The child tables report Modified, while K045Table reports Default.
        return PatConstants.enumTableKind.Modified
      End Get
    End Property
    
    ''' <summary>Represents a single row of a BERGRUTable</summary>
    Public Class BERGRURow
      Inherits ObroFen.Data.ModelRow
      
      Public Sub New(ByVal table As BERGRUTable)
        MyBase.New(table)
      End Sub
      
      ''' <summary>
      ''' BERGRURow properties all cast _container to BERGRUTable to reach its columns, like K045Row
      ''' does with K045Table.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).PKEYColumn, value)
        End Set
      End Property
      
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).REFPKEYColumn, value)
        End Set
      End Property
      
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),BERGRUTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),BERGRUTable).IDXColumn, value)
        End Set
      End Property
      
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).VALUEColumn, value)
        End Set
      End Property
      
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).VALUEFICColumn, value)
        End Set
      End Property
      
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).VALUEQMODEColumn, value)
        End Set
      End Property
      
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' VALUEDB is what K045Row.BERGRU returns and compares before writing.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType((_container),BERGRUTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),BERGRUTable).VALUEDBColumn, value)
        End Set
      End Property
      
    End Class
  End Class
  
  ''' <summary>Inherits from ObroFen.Data.Specialized.ModelTable</summary>
  Public Class VERLLNDTable
    Inherits ObroFen.Data.Specialized.ModelTable
    
    ''' <summary>
    ''' VERLLNDTable has the same column layout as BERGRUTable plus VALUE1 and VALUE2.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With{.IsPKey = true}
    
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    
    ''' <summary>
    ''' VALUE1 and VALUE2 are the columns that K045Row.VERLLND clears to Nothing whenever VERLLND
    ''' changes.
    ''' </summary>
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
    
    Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
    
    Protected Sub New()
      MyBase.New("VERLLND")
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates an instance of this table for a dependent table</summary>
    Public Sub New(ByVal parentTable As K045Table)
      MyBase.New("VERLLND", parentTable)
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates a new instance of ModelTable of the same type and name. Use for internal purposes only.</summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New VERLLNDTable)
    End Function
    
    ''' <summary>Creates the columns for this ModelTable</summary>
    Protected Sub AddColumns()
      
      Columns.Add(PKEYColumn)
      
      Columns.Add(REFPKEYColumn)
      
      Columns.Add(IDXColumn)
      
      Columns.Add(VALUEColumn)
      
      Columns.Add(VALUEFICColumn)
      
      Columns.Add(VALUEQMODEColumn)
      
      Columns.Add(VALUEINFOCONDPARAMColumn)
      
      Columns.Add(VALUEDBColumn)
      
      Columns.Add(VALUE1Column)
      ' Tags VALUE1 with a ColFunction extended property after adding it to Columns. The string is
      ' passed through as given, and nothing in this code reads it.
      VALUE1Column.ExtendedProperties("ColFunction")="GALBETO"
      
      Columns.Add(VALUE2Column)
      ' VALUE2 gets its own ColFunction tag in the same way.
      VALUE2Column.ExtendedProperties("ColFunction")="BULAANZ"
      
    End Sub
    
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Same key rule as the other child tables: the row identifier first, replaced by a GUID when
      ' K045Row.VERLLND_Row creates the row.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    
    ''' <summary>Creates a new ModelRow of this table</summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VERLLNDRow(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        return GetType(VERLLNDRow)
      End Get
    End Property
    
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        return PatConstants.enumTableKind.Modified
      End Get
    End Property
    
    ''' <summary>Represents a single row of a VERLLNDTable</summary>
    Public Class VERLLNDRow
      Inherits ObroFen.Data.ModelRow
      
      Public Sub New(ByVal table As VERLLNDTable)
        MyBase.New(table)
      End Sub
      
      ''' <summary>
      ''' VERLLNDRow properties cast _container to VERLLNDTable. VALUE1 and VALUE2 at the end are
      ''' the only members not found in BERGRURow.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).PKEYColumn, value)
        End Set
      End Property
      
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).REFPKEYColumn, value)
        End Set
      End Property
      
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),VERLLNDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),VERLLNDTable).IDXColumn, value)
        End Set
      End Property
      
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUEColumn, value)
        End Set
      End Property
      
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUEFICColumn, value)
        End Set
      End Property
      
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUEQMODEColumn, value)
        End Set
      End Property
      
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUEDBColumn, value)
        End Set
      End Property
      
      Public Property VALUE1 As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUE1Column, value)
        End Set
      End Property
      
      Public Property VALUE2 As String
        Get
          Return Me.Get(Of String)(CType((_container),VERLLNDTable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),VERLLNDTable).VALUE2Column, value)
        End Set
      End Property
      
    End Class
  End Class
  
  ''' <summary>Inherits from ObroFen.Data.Specialized.ModelTable</summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    
    ''' <summary>
    ''' USERDATAENIDBERTable adds ID columns to the usual PKEY/REFPKEY/IDX/VALUE set;
    ''' K045Row.LastModifiedBy uses only VALUEDB and VALUE.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With{.IsPKey = true}
    
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    
    ''' <summary>
    ''' The five ID columns mirror the five VALUE columns in name pattern: base, FIC, QMODE,
    ''' INFOCONDPARAM and DB.
    ''' </summary>
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
    
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
    
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
    
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
    
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    
    Protected Sub New()
      MyBase.New("USERDATAENIDBER")
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates an instance of this table for a dependent table</summary>
    Public Sub New(ByVal parentTable As K045Table)
      ' Built by K045Table.CreateChildTables with that table as parent; the relation
      ' K045_USERDATAENIDBER is then created by name.
      MyBase.New("USERDATAENIDBER", parentTable)
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates a new instance of ModelTable of the same type and name. Use for internal purposes only.</summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable)
    End Function
    
    ''' <summary>Creates the columns for this ModelTable</summary>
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
    
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Keys start as the row identifier, as in the other child tables, and are replaced by a GUID
      ' when K045Row creates the row.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    
    ''' <summary>Creates a new ModelRow of this table</summary>
    Public Overrides Function NewRow() As ModelRowBase
      ' NewRow returns the row after InitRow; K045Row.USERDATAENIDBER_Row casts the result back to
      ' USERDATAENIDBERRow.
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        return GetType(USERDATAENIDBERRow)
      End Get
    End Property
    
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        return PatConstants.enumTableKind.Modified
      End Get
    End Property
    
    ''' <summary>Represents a single row of a USERDATAENIDBERTable</summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow
      
      Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub
      
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property
      
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property
      
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property
      
      Public Property ID As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property
      
      Public Property IDFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property
      
      Public Property IDQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      Public Property IDDB As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property
      
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property
      
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' VALUEDB here is what K045Row.LastModifiedBy returns and compares before writing.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property
      
    End Class
  End Class
  
  ''' <summary>Inherits from ObroFen.Data.Specialized.ModelTable</summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
    
    ''' <summary>
    ''' USERDATZUIDBERTable has the same columns as USERDATAENIDBERTable; it is reached from K045Row
    ''' through the Author property.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With{.IsPKey = true}
    
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
    
    Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
    
    Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
    
    Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
    
    Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    
    Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
    
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
    
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates an instance of this table for a dependent table</summary>
    Public Sub New(ByVal parentTable As K045Table)
      ' Built by K045Table.CreateChildTables; the relation K045_USERDATZUIDBER links its REFPKEY
      ' to K045's PKEY.
      MyBase.New("USERDATZUIDBER", parentTable)
      AddColumns
      InitClass
    End Sub
    
    ''' <summary>Creates a new instance of ModelTable of the same type and name. Use for internal purposes only.</summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable)
    End Function
    
    ''' <summary>Creates the columns for this ModelTable</summary>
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
    
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Same key initialisation as the other child tables.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function
    
    ''' <summary>Creates a new ModelRow of this table</summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function
    
    Public Overrides ReadOnly Property RowType As Type
      Get
        return GetType(USERDATZUIDBERRow)
      End Get
    End Property
    
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        return PatConstants.enumTableKind.Modified
      End Get
    End Property
    
    ''' <summary>Represents a single row of a USERDATZUIDBERTable</summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow
      
      Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub
      
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property
      
      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property
      
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType((_container),USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType((_container),USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property
      
      Public Property ID As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property
      
      Public Property IDFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property
      
      Public Property IDQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property
      
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      Public Property IDDB As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property
      
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property
      
      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property
      
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property
      
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      
      ''' <summary>
      ''' VALUEDB here backs K045Row.Author, and VALUE backs Author_DESC.
      ''' </summary>
      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType((_container),USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType((_container),USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property
      
    End Class
  End Class
  
  ''' <summary>Represents a single row of a K045View</summary>
  Partial Public Class K045RowView
    Inherits ObroFen.Data.ModelRowView
    
    ''' <summary>
    ''' DisplayNameAttribute from System.ComponentModel gives the name that property grids and bound
    ''' controls show. For K045 columns it drops the K045_ prefix, so this property is shown as
    ''' AUFFEI.
    ''' </summary>
    <DisplayNameAttribute("AUFFEI")>
    Public Property K045_AUFFEI As Integer
      Get
        ' Reads through the view column exposed by K045View, cast from _container; the cast fails
        ' if the row view belongs to another view class.
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_AUFFEIColumn)
      End Get
      Set(value As Integer)
        ' Writes through the same view column object. The view column wraps K045Table's
        ' AUFFEIColumn, which CreateColumns passes as its source column.
        Me.Set(Of Integer)(CType((_container),K045View).K045_AUFFEIColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("AUFSAM")>
    Public Property K045_AUFSAM As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_AUFSAMColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_AUFSAMColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("AUFSON")>
    Public Property K045_AUFSON As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_AUFSONColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_AUFSONColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("BEZEICHNUNG")>
    Public Property K045_BEZEICHNUNG As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_BEZEICHNUNGColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_BEZEICHNUNGColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("DATUMÄN1")>
    Public Property K045_DATUMÄN1 As Date
      Get
        Return Me.Get(Of Date)(CType((_container),K045View).K045_DATUMÄN1Column)
      End Get
      Set(value As Date)
        Me.Set(Of Date)(CType((_container),K045View).K045_DATUMÄN1Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("DATUMÄN2")>
    Public Property K045_DATUMÄN2 As Date
      Get
        Return Me.Get(Of Date)(CType((_container),K045View).K045_DATUMÄN2Column)
      End Get
      Set(value As Date)
        Me.Set(Of Date)(CType((_container),K045View).K045_DATUMÄN2Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("DATUMÄN3")>
    Public Property K045_DATUMÄN3 As Date
      Get
        Return Me.Get(Of Date)(CType((_container),K045View).K045_DATUMÄN3Column)
      End Get
      Set(value As Date)
        Me.Set(Of Date)(CType((_container),K045View).K045_DATUMÄN3Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("DATUMZU")>
    Public Property K045_DATUMZU As Date
      Get
        Return Me.Get(Of Date)(CType((_container),K045View).K045_DATUMZUColumn)
      End Get
      Set(value As Date)
        Me.Set(Of Date)(CType((_container),K045View).K045_DATUMZUColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("FETT")>
    Public Property K045_FETT As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_FETTColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_FETTColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("HGRUFAR")>
    Public Property K045_HGRUFAR As Double
      Get
        Return Me.Get(Of Double)(CType((_container),K045View).K045_HGRUFARColumn)
      End Get
      Set(value As Double)
        Me.Set(Of Double)(CType((_container),K045View).K045_HGRUFARColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("KEIFEI")>
    Public Property K045_KEIFEI As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_KEIFEIColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_KEIFEIColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("KEISAM")>
    Public Property K045_KEISAM As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_KEISAMColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_KEISAMColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("KEISON")>
    Public Property K045_KEISON As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_KEISONColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_KEISONColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("KLASSF")>
    Public Property K045_KLASSF As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_KLASSFColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_KLASSFColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("KURSIV")>
    Public Property K045_KURSIV As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_KURSIVColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_KURSIVColumn, value)
      End Set
    End Property
    
    ''' <summary>
    ''' The key of the underlying K045 row, exposed under the display name PKEY like the other K045
    ''' columns.
    ''' </summary>
    <DisplayNameAttribute("PKEY")>
    Public Property K045_PKEY As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_PKEYColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_PKEYColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("UNTERSTR")>
    Public Property K045_UNTERSTR As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_UNTERSTRColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_UNTERSTRColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("USERÄN1")>
    Public Property K045_USERÄN1 As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_USERÄN1Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_USERÄN1Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("USERÄN2")>
    Public Property K045_USERÄN2 As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_USERÄN2Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_USERÄN2Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("USERÄN3")>
    Public Property K045_USERÄN3 As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_USERÄN3Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_USERÄN3Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("USERZU")>
    Public Property K045_USERZU As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).K045_USERZUColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).K045_USERZUColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VGRUFAR")>
    Public Property K045_VGRUFAR As Double
      Get
        Return Me.Get(Of Double)(CType((_container),K045View).K045_VGRUFARColumn)
      End Get
      Set(value As Double)
        Me.Set(Of Double)(CType((_container),K045View).K045_VGRUFARColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VORFEI")>
    Public Property K045_VORFEI As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_VORFEIColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_VORFEIColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VORSAM")>
    Public Property K045_VORSAM As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_VORSAMColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_VORSAMColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VORSON")>
    Public Property K045_VORSON As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_VORSONColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_VORSONColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("WEIVER")>
    Public Property K045_WEIVER As Integer
      Get
        Return Me.Get(Of Integer)(CType((_container),K045View).K045_WEIVERColumn)
      End Get
      Set(value As Integer)
        Me.Set(Of Integer)(CType((_container),K045View).K045_WEIVERColumn, value)
      End Set
    End Property
    
    ''' <summary>
    ''' Shown as BERGRU_DESC, the same name K045Row uses for the child row's VALUE.
    ''' </summary>
    <DisplayNameAttribute("BERGRU_DESC")>
    Public Property BERGRU_VALUE As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).BERGRU_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).BERGRU_VALUEColumn, value)
      End Set
    End Property
    
    ''' <summary>
    ''' Shown as BERGRU, matching K045Row.BERGRU, which reads VALUEDB. This setter goes through the
    ''' view column only and does not also write VALUE as K045Row.BERGRU does.
    ''' </summary>
    <DisplayNameAttribute("BERGRU")>
    Public Property BERGRU_VALUEDB As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).BERGRU_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).BERGRU_VALUEDBColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("BERGRU_VALUEFIC")>
    Public Property BERGRU_VALUEFIC As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).BERGRU_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).BERGRU_VALUEFICColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("BERGRU_VALUEINFOCONDPARAM")>
    Public Property BERGRU_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).BERGRU_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).BERGRU_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("BERGRU_VALUEQMODE")>
    Public Property BERGRU_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).BERGRU_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).BERGRU_VALUEQMODEColumn, value)
      End Set
    End Property
    
    ''' <summary>
    ''' Shown as VERLLND_DESC, matching K045Row.VERLLND_DESC, which reads VERLLND's VALUE.
    ''' </summary>
    <DisplayNameAttribute("VERLLND_DESC")>
    Public Property VERLLND_VALUE As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUEColumn, value)
      End Set
    End Property
    
    ''' <summary>
    ''' VALUE1 and VALUE2 keep their own names as display names. Unlike K045Row.VERLLND, writing
    ''' VERLLND_VALUEDB through this class does not clear them in this setter.
    ''' </summary>
    <DisplayNameAttribute("VERLLND_VALUE1")>
    Public Property VERLLND_VALUE1 As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUE1Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUE1Column, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VERLLND_VALUE2")>
    Public Property VERLLND_VALUE2 As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUE2Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUE2Column, value)
      End Set
    End Property
    
    ''' <summary>
    ''' Shown as VERLLND, matching K045Row.VERLLND, which reads VALUEDB.
    ''' </summary>
    <DisplayNameAttribute("VERLLND")>
    Public Property VERLLND_VALUEDB As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUEDBColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VERLLND_VALUEFIC")>
    Public Property VERLLND_VALUEFIC As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUEFICColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VERLLND_VALUEINFOCONDPARAM")>
    Public Property VERLLND_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property
    
    <DisplayNameAttribute("VERLLND_VALUEQMODE")>
    Public Property VERLLND_VALUEQMODE As String
      Get
        Return Me.Get(Of String)(CType((_container),K045View).VERLLND_VALUEQMODEColumn)
      End Get
      Set(value As String)
        ' Last of the row-view setters. Every property here writes through a column created in
        ' K045View.CreateColumns, so it can only be used after CreateColumns has run.
        Me.Set(Of String)(CType((_container),K045View).VERLLND_VALUEQMODEColumn, value)
      End Set
    End Property
    
  End Class
  
End Class
End Namespace
