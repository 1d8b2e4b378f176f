' Defines a typed view over the K090AKTE table, the table with its row class, two child tables
' joined to it through REFPKEY, and the row-view class that the view hands out. CreateColumns
' finds the K090AKTETable stored under the name "K090AKTE" and wraps each of its columns in a view
' column. NewRow wraps each table row in a K090AKTERowView, whose properties read and write
' through those view columns. The table constructor that takes a document creates both child
' tables and a relation from PKEY to each REFPKEY. A K090AKTERow finds or creates its first
' matching row in each child table and exposes that row's VALUEDB through LastModifiedBy and
' Author, and its VALUE through the _DESC properties.
Imports System.ComponentModel
Imports System.Linq
Imports pat = PatConstants
Imports ObroFen

Namespace BaseTypes.P6.K090AKTE

  ''' <summary>
  ''' A top-level view wraps a K090AKTETable that is either built from a document or passed in. A
  ''' child view is bound to a parent row and a relation instead. In both cases the view columns
  ''' come from the table looked up under "K090AKTE", and rows are handed out as K090AKTERowView.
  ''' </summary>
  Public Class K090AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' CreateColumns creates each view column below, names it "K090AKTE_" plus the table column's
    ''' name, and binds it to that table column. Until CreateColumns has run, these fields and the
    ''' read-only properties that return them are Nothing.
    ''' </summary>
    Protected _K090AKTE_AZFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K090AKTE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The three DATUMÄN columns and DATUMZU are Date-typed. The table columns they wrap are
    ''' declared with Date.MinValue as their default.
    ''' </summary>
    Protected _K090AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _K090AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _K090AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    ''' <summary>
    ''' DATUMFELD is an Integer column, like AZFELD, DEFKNDFELD and FESTPROG. CreateColumns gives
    ''' each of these four a default of 0, the same default their table columns carry.
    ''' </summary>
    Protected _K090AKTE_DATUMFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K090AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _K090AKTE_DEFKNDFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K090AKTE_FESTPROGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K090AKTE_HINWEISEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_KENNWAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_KENNWBOTHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_KENNWDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' PKEY is wrapped here like any other column. The IsPKey flag is set on the table column, not
    ''' while this view column is constructed.
    ''' </summary>
    Protected _K090AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_SORTIERFELDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_TOOLTIPTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K090AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Creates a new K090AKTETable for the document on every call. Two views built this way over
    ''' the same document therefore each get their own table, with its own child tables and
    ''' relations, rather than sharing one.
    ''' </summary>
    Public Sub New(document As K090AKTEDocument)
      Me.New(New K090AKTETable(document))
    End Sub

    '''<summary>
    ''' Constructor to create a top-level view of the table
    ''' </summary>
    Public Sub New(mt As K090AKTETable)
      ' CreateColumns looks the table up in _tables under this same "K090AKTE" string, so both
      ' spellings have to stay identical.
      MyBase.New("K090AKTE", mt)
    End Sub

    '''<summary>
    ''' Constructor to create a child-view of a parentRow by a parentRelation
    ''' </summary>
    Public Sub New(parentRow As K090AKTERowView, relation As ObroFen.Data.ModelRelation)
      ' This overload is for a parent given as a row view. The overload below accepts the parent's
      ' K090AKTETable.K090AKTERow instead. Both give the base the same view name and pass the
      ' relation on unchanged.
      MyBase.New("K090AKTE", parentRow, relation)
    End Sub

    '''<summary>
    ''' Constructor to create a child-view of a parentRow by a parentRelation
    ''' </summary>
    Public Sub New(parentRow As K090AKTETable.K090AKTERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K090AKTE", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds one view column per table column, 20 in all, and adds each to Columns. The order
    ''' differs from AddColumns: there PKEY comes first, here it is the fourteenth column added. A
    ''' column's position in the view therefore differs from its position in the table, and any code
    ''' that addresses columns by index has to use the order of the collection it reads.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The cast requires the entry stored under "K090AKTE" to be a K090AKTETable. Any other table
      ' type there raises an InvalidCastException before a single view column is created.
      Dim mt = DirectCast(_tables.Value("K090AKTE"), K090AKTETable)
      ' The last argument is the view column's default. The four Integer columns get 0, and every
      ' String and Date column gets Nothing.
      _K090AKTE_AZFELDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K090AKTE_AZFELD", mt.AZFELDColumn, Nothing, 0)
      Columns.Add(_K090AKTE_AZFELDColumn)
      _K090AKTE_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_BEZEICHNUNGColumn)
      _K090AKTE_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K090AKTE_DATUMÄN1", mt.DATUMÄN1Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_DATUMÄN1Column)
      _K090AKTE_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K090AKTE_DATUMÄN2", mt.DATUMÄN2Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_DATUMÄN2Column)
      _K090AKTE_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K090AKTE_DATUMÄN3", mt.DATUMÄN3Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_DATUMÄN3Column)
      _K090AKTE_DATUMFELDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K090AKTE_DATUMFELD", mt.DATUMFELDColumn, Nothing, 0)
      Columns.Add(_K090AKTE_DATUMFELDColumn)
      _K090AKTE_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K090AKTE_DATUMZU", mt.DATUMZUColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_DATUMZUColumn)
      _K090AKTE_DEFKNDFELDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K090AKTE_DEFKNDFELD", mt.DEFKNDFELDColumn, Nothing, 0)
      Columns.Add(_K090AKTE_DEFKNDFELDColumn)
      _K090AKTE_FESTPROGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K090AKTE_FESTPROG", mt.FESTPROGColumn, Nothing, 0)
      Columns.Add(_K090AKTE_FESTPROGColumn)
      _K090AKTE_HINWEISEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_HINWEISE", mt.HINWEISEColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_HINWEISEColumn)
      _K090AKTE_KENNWAZColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_KENNWAZ", mt.KENNWAZColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_KENNWAZColumn)
      _K090AKTE_KENNWBOTHColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_KENNWBOTH", mt.KENNWBOTHColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_KENNWBOTHColumn)
      _K090AKTE_KENNWDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_KENNWDATE", mt.KENNWDATEColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_KENNWDATEColumn)
      _K090AKTE_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_PKEY", mt.PKEYColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_PKEYColumn)
      _K090AKTE_SORTIERFELDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_SORTIERFELD", mt.SORTIERFELDColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_SORTIERFELDColumn)
      _K090AKTE_TOOLTIPTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_TOOLTIPTEXT", mt.TOOLTIPTEXTColumn, Nothing, Nothing)
      Columns.Add(_K090AKTE_TOOLTIPTEXTColumn)
      _K090AKTE_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_USERÄN1", mt.USERÄN1Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_USERÄN1Column)
      _K090AKTE_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_USERÄN2", mt.USERÄN2Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_USERÄN2Column)
      _K090AKTE_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_USERÄN3", mt.USERÄN3Column, Nothing, Nothing)
      Columns.Add(_K090AKTE_USERÄN3Column)
      _K090AKTE_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K090AKTE_USERZU", mt.USERZUColumn, Nothing, Nothing)
      ' USERZU is the last of the 20. A new table column reaches this view only if it gets a
      ' field, an entry in this method and a property, because Columns holds only what is added
      ' here.
      Columns.Add(_K090AKTE_USERZUColumn)
    End Sub

    ''' <summary>
    ''' K090AKTERowView passes these view columns to Get and Set, so renaming one of these
    ''' properties also means renaming its use in the row view.
    ''' </summary>
    Public ReadOnly Property K090AKTE_AZFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K090AKTE_AZFELDColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K090AKTE_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K090AKTE_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K090AKTE_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DATUMFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K090AKTE_DATUMFELDColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K090AKTE_DATUMZUColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_DEFKNDFELDColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K090AKTE_DEFKNDFELDColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_FESTPROGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K090AKTE_FESTPROGColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_HINWEISEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_HINWEISEColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_KENNWAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_KENNWAZColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_KENNWBOTHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_KENNWBOTHColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_KENNWDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_KENNWDATEColumn
      End Get
    End Property

    ''' <summary>
    ''' K090AKTERowView.K090AKTE_PKEY reads and writes through this column.
    ''' </summary>
    Public ReadOnly Property K090AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_SORTIERFELDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_SORTIERFELDColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_TOOLTIPTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_TOOLTIPTEXTColumn
      End Get
    End Property

    Public ReadOnly Property K090AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property K090AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K090AKTE_USERZUColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row for this view. The cast requires the inner row to be a
    ''' K090AKTETable.K090AKTERow, which is what K090AKTETable.NewRow produces. A row of any other
    ''' type raises an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New K090AKTERowView(Me, DirectCast(innerRow, K090AKTETable.K090AKTERow))
    End Function

    ''' <summary>
    ''' Reports the same K090AKTERowView type that NewRow creates, so the two have to be changed
    ''' together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(K090AKTERowView)
      End Get
    End Property

    ''' <summary>
    ''' Holds the 20 K090AKTE columns. When built with a document, it also creates two child tables,
    ''' USERDATAENIDBER and USERDATZUIDBER, plus a relation from its PKEY to each child's REFPKEY.
    ''' Its rows reach their child rows through those tables.
    ''' </summary>
    Public Class K090AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column this table flags with IsPKey. InitRow writes
      ''' initialPrimaryKeyValue into PrimaryKeyColumn for each new row, and the child tables match
      ''' their REFPKEY against this column's value.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Date columns default to Date.MinValue, Integer columns to 0 and String columns to Nothing.
      ''' The view columns in CreateColumns repeat the 0 for the Integer ones.
      ''' </summary>
      Public ReadOnly DATUMÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
      Public ReadOnly USERÄN1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
      Public ReadOnly DATUMÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
      Public ReadOnly USERÄN2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
      Public ReadOnly DATUMÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
      Public ReadOnly USERÄN3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
      Public ReadOnly DATUMZUColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Date.MinValue)
      Public ReadOnly USERZUColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
      Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly KENNWBOTHColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KENNWBOTH", Nothing)
      Public ReadOnly KENNWAZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KENNWAZ", Nothing)
      Public ReadOnly KENNWDATEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("KENNWDATE", Nothing)
      Public ReadOnly AZFELDColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("AZFELD", 0)
      Public ReadOnly DATUMFELDColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("DATUMFELD", 0)
      Public ReadOnly DEFKNDFELDColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("DEFKNDFELD", 0)
      Public ReadOnly FESTPROGColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("FESTPROG", 0)
      Public ReadOnly HINWEISEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("HINWEISE", Nothing)
      Public ReadOnly TOOLTIPTEXTColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
      Public ReadOnly SORTIERFELDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("SORTIERFELD", Nothing)

      ''' <summary>
      ''' Builds a bare table with its 20 columns for Clone. Unlike the document constructor, it
      ''' creates no child tables and no relations before InitClass.
      ''' </summary>
      Protected Sub New()
        MyBase.New("K090AKTE")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order here matters. Both relations look up PKEY in this table's Columns and REFPKEY in
      ''' a child table by name, so they can only be created after AddColumns has added PKEY and
      ''' CreateChildTables has built the children. InitClass runs last, once columns, children and
      ''' relations are in place.
      ''' </summary>
      Public Sub New(document As K090AKTEDocument)
        MyBase.New("K090AKTE", document)
        AddColumns()
        CreateChildTables()
        ' This is the relation K090AKTE_USERDATAENIDBER
        MyBase.CreateRelation("K090AKTE_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' This is the relation K090AKTE_USERDATZUIDBER
        MyBase.CreateRelation("K090AKTE_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected parameterless constructor, so the new table is built with the
      ''' 20 columns but without the child tables and relations that the document constructor
      ''' creates. InitClone then fills it from this table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New K090AKTETable())
      End Function

      ''' <summary>
      ''' Adds the 20 columns in a fixed order with PKEY first. Both constructors call this before
      ''' InitClass, and the document constructor also calls it before the relations that look PKEY
      ''' up by name.
      ''' </summary>
      Protected Sub AddColumns()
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
        Columns.Add(KENNWBOTHColumn)
        Columns.Add(KENNWAZColumn)
        Columns.Add(KENNWDATEColumn)
        Columns.Add(AZFELDColumn)
        Columns.Add(DATUMFELDColumn)
        Columns.Add(DEFKNDFELDColumn)
        Columns.Add(FESTPROGColumn)
        Columns.Add(HINWEISEColumn)
        Columns.Add(TOOLTIPTEXTColumn)
        Columns.Add(SORTIERFELDColumn)
      End Sub

      ''' <summary>
      ''' Each child table is built with Me as its parent and is reached afterwards only by name.
      ''' The K090AKTERow properties use GetSafeChildTableProperties, and the two relations use
      ''' MyBase.Column. An override has to provide tables under the names "USERDATAENIDBER" and
      ''' "USERDATZUIDBER", each with a REFPKEY column, because both of those lookups depend on
      ''' them.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        'defining child relations
        Dim _S_USERDATAENIDBER = New USERDATAENIDBERTable(Me)
        Dim _S_USERDATZUIDBER = New USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a new top-level K090AKTEView built on this table, so every call yields a separate
      ''' view over the same table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New K090AKTEView(Me)
      End Function

      ''' <summary>
      ''' Gives each new row the base class's initialPrimaryKeyValue as its key. The child tables,
      ''' by contrast, key their new rows by RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Only builds and initializes the row; the row is not added to the table here. The child-row
      ''' properties below show the full sequence: NewRow, then set the keys, then AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K090AKTERow(Me))
      End Function

      ''' <summary>
      ''' Matches the K090AKTERow type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(K090AKTERow)
        End Get
      End Property

      ''' <summary>
      ''' This table reports PrimaryPO7Table, while both child tables report Indexed.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.PrimaryPO7Table
        End Get
      End Property

      ''' <summary>
      ''' Gives typed access to one K090AKTE row. Every column property casts _container to
      ''' K090AKTETable to reach its column object, so a K090AKTERow has to belong to a
      ''' K090AKTETable or each access raises an InvalidCastException. The child-row properties
      ''' further down can add rows to the child tables just by being read.
      ''' </summary>
      Public Class K090AKTERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As K090AKTETable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Both child-row properties search REFPKEY for this value. After PKEY changes, child rows
        ''' stored under the old value no longer match. The next read of USERDATAENIDBER_Row or
        ''' USERDATZUIDBER_Row then adds a new child row under the new key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Every column property of this row pairs Get and Set with one column of K090AKTETable and
        ''' the same type argument. DATUMÄN1 and the other Date properties use columns whose default
        ''' is Date.MinValue.
        ''' </summary>
        Public Property DATUMÄN1 As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN1Column)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).USERÄN1Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN2Column)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).USERÄN2Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN3Column)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, K090AKTETable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).USERÄN3Column)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, K090AKTETable).DATUMZUColumn)
          End Get
          Set(value As Date)
            Me.Set(Of Date)(DirectCast(_container, K090AKTETable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).USERZUColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property KENNWBOTH As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).KENNWBOTHColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).KENNWBOTHColumn, value)
          End Set
        End Property

        Public Property KENNWAZ As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).KENNWAZColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).KENNWAZColumn, value)
          End Set
        End Property

        Public Property KENNWDATE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).KENNWDATEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).KENNWDATEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' AZFELD, DATUMFELD, DEFKNDFELD and FESTPROG are the row's Integer properties, all backed
        ''' by columns with a default of 0.
        ''' </summary>
        Public Property AZFELD As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K090AKTETable).AZFELDColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K090AKTETable).AZFELDColumn, value)
          End Set
        End Property

        Public Property DATUMFELD As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K090AKTETable).DATUMFELDColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K090AKTETable).DATUMFELDColumn, value)
          End Set
        End Property

        Public Property DEFKNDFELD As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K090AKTETable).DEFKNDFELDColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K090AKTETable).DEFKNDFELDColumn, value)
          End Set
        End Property

        Public Property FESTPROG As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, K090AKTETable).FESTPROGColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, K090AKTETable).FESTPROGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' HINWEISE, TOOLTIPTEXT and SORTIERFELD are the last three columns the table declares, and
        ''' AddColumns adds them in this same order.
        ''' </summary>
        Public Property HINWEISE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).HINWEISEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).HINWEISEColumn, value)
          End Set
        End Property

        Public Property TOOLTIPTEXT As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).TOOLTIPTEXTColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).TOOLTIPTEXTColumn, value)
          End Set
        End Property

        Public Property SORTIERFELD As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, K090AKTETable).SORTIERFELDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, K090AKTETable).SORTIERFELDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns this row's USERDATAENIDBER child row and creates it on first use. It looks the
        ''' child table up by name, asks that table's index on REFPKEY for rows equal to this row's
        ''' PKEY, and returns the first one found; any further matches are ignored. When none
        ''' exists, it builds a row, gives it a fresh key, points REFPKEY at this PKEY and adds it.
        ''' Merely reading this property can therefore add a row to the child table.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' GetSafeChildTableProperties resolves the child table built under the name
            ' "USERDATAENIDBER" in CreateChildTables. The cast throws if that name holds a table
            ' of another type.
            Dim t = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            ' For example, with PKEY = "A1", the index yields every child row whose REFPKEY is
            ' "A1". An empty result leads to the creation branch below.
            Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim row = DirectCast(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' Replaces the RowIdentifier key that InitRow gave the row with a new GUID in "N"
              ' format, which is 32 hex digits without hyphens.
              row.PKEY = Guid.NewGuid().ToString("N")
              ' REFPKEY is set before AddRow so the row sits under this PKEY. Once the row is in
              ' the REFPKEY index, later reads return it instead of creating another.
              row.REFPKEY = PKEY
              t.AddRow(row)
              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' The getter reads VALUEDB of the USERDATAENIDBER child row, so even a read creates that
        ''' child row when none exists. The setter writes only when Compare.String reports a
        ''' difference from VALUEDB, and then sets VALUEDB and VALUE to the same value. For example,
        ''' with VALUEDB "x" and VALUE "y", assigning "x" changes nothing and LastModifiedBy_DESC
        ''' still returns "y"; assigning "z" leaves both at "z".
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row = USERDATAENIDBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, not VALUEDB, so it can differ from LastModifiedBy whenever VALUE is
        ''' written other than through the setter above. Like the getter, it creates the child row
        ''' if needed.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Applies the same find-or-create logic as USERDATAENIDBER_Row to the USERDATZUIDBER child
        ''' table. The two child tables are searched independently, so this row may already have a
        ''' child row in one table and not yet in the other.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim t = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
            If rows.Count <> 0 Then
              Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim row = DirectCast(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' Also a new GUID in "N" format, replacing the RowIdentifier key from InitRow.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              t.AddRow(row)
              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' Mirrors LastModifiedBy, but against the USERDATZUIDBER child row. Reading may create
        ''' that row, and a value that differs from VALUEDB is written to both VALUEDB and VALUE.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row = USERDATZUIDBER_Row
            ' Same comparison as in LastModifiedBy: an equal value leaves VALUEDB and VALUE
            ' untouched.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row's VALUE, which the Author setter makes equal to VALUEDB whenever
        ''' it writes.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table whose rows hang off a K090AKTE row through REFPKEY, which holds the parent's
    ''' PKEY. K090AKTERow reads and writes its VALUEDB and VALUE columns through LastModifiedBy and
    ''' LastModifiedBy_DESC. Its 13 columns match those of USERDATZUIDBERTable one for one.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is this table's key. InitRow fills it with RowIdentifier, and the parent's row
      ''' property then replaces it with a GUID.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the parent K090AKTE row's PKEY. Both the relation built in the parent's
      ''' constructor and the index lookup in USERDATAENIDBER_Row use this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the table's only Integer column, with a default of 0. All other columns are Strings
      ''' defaulting to Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used by Clone. It builds the columns without passing a parent table to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the parent and the name "USERDATAENIDBER" to the base. The parent uses that same
      ''' name in GetSafeChildTableProperties and in CreateRelation.
      ''' </summary>
      Public Sub New(parentTable As K090AKTETable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parentless constructor, so the copy is not constructed with a parent
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Adds the 13 columns with PKEY first and REFPKEY second.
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

      ''' <summary>
      ''' Keys each new row by its RowIdentifier, so a row from NewRow has a key before anyone sets
      ''' one. USERDATAENIDBER_Row overwrites that key with a GUID before AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds and initializes a row but does not add it. K090AKTERow calls AddRow itself after
      ''' setting PKEY and REFPKEY.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' This table reports Indexed, unlike the parent's PrimaryPO7Table. The parent's row
      ''' properties query this table's IndexContainer on REFPKEY.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Indexed
        End Get
      End Property

      ''' <summary>
      ''' Gives typed access to one child row. Each property casts _container to
      ''' USERDATAENIDBERTable, so the row must belong to that table.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' USERDATAENIDBER_Row sets this to the parent's PKEY when it creates the row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The LastModifiedBy setter writes this together with VALUEDB, and LastModifiedBy_DESC
        ''' returns it.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LastModifiedBy reads this, and its setter compares against it before any write.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Has the same 13 columns and row handling as USERDATAENIDBERTable, under the name
    ''' "USERDATZUIDBER". Its rows back Author and Author_DESC of K090AKTERow.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Holds the parent's PKEY. USERDATZUIDBER_Row searches it, and the parent's second relation
      ''' uses it.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parentless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name "USERDATZUIDBER" passed here must match the one the parent uses in
      ''' GetSafeChildTableProperties and CreateRelation.
      ''' </summary>
      Public Sub New(parentTable As K090AKTETable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable())
      End Function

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

      ''' <summary>
      ''' As in the other child table, new rows are keyed by RowIdentifier until USERDATZUIDBER_Row
      ''' assigns a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Does not add the row; USERDATZUIDBER_Row adds it with AddRow after setting its keys.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Indexed
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to USERDATZUIDBERTable, so the row must belong to that
      ''' table.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE and VALUEDB are the two columns the Author setter writes. VALUE is what
        ''' Author_DESC returns.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class K090AKTERowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row-view properties reach the data through the view columns of K090AKTEView by casting
      ''' _container to that type, so a row view must belong to a K090AKTEView. Each DisplayName is
      ''' the table column's name without the "K090AKTE_" prefix that the property and its view
      ''' column carry.
      ''' </summary>
      <DisplayName("AZFELD")>
      Public Property K090AKTE_AZFELD As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_AZFELDColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_AZFELDColumn, value)
        End Set
      End Property

      <DisplayName("BEZEICHNUNG")>
      Public Property K090AKTE_BEZEICHNUNG As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Date properties pass Of Date to Get and Set, matching the Date type arguments of their
      ''' view columns.
      ''' </summary>
      <DisplayName("DATUMÄN1")>
      Public Property K090AKTE_DATUMÄN1 As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN1Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN1Column, value)
        End Set
      End Property

      <DisplayName("DATUMÄN2")>
      Public Property K090AKTE_DATUMÄN2 As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN2Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN2Column, value)
        End Set
      End Property

      <DisplayName("DATUMÄN3")>
      Public Property K090AKTE_DATUMÄN3 As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN3Column)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMÄN3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer properties use Get(Of Integer) and Set(Of Integer) against view columns whose
      ''' default CreateColumns sets to 0.
      ''' </summary>
      <DisplayName("DATUMFELD")>
      Public Property K090AKTE_DATUMFELD As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMFELDColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMFELDColumn, value)
        End Set
      End Property

      <DisplayName("DATUMZU")>
      Public Property K090AKTE_DATUMZU As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMZUColumn)
        End Get
        Set(value As Date)
          Me.Set(Of Date)(DirectCast(_container, K090AKTEView).K090AKTE_DATUMZUColumn, value)
        End Set
      End Property

      <DisplayName("DEFKNDFELD")>
      Public Property K090AKTE_DEFKNDFELD As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_DEFKNDFELDColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_DEFKNDFELDColumn, value)
        End Set
      End Property

      <DisplayName("FESTPROG")>
      Public Property K090AKTE_FESTPROG As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_FESTPROGColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, K090AKTEView).K090AKTE_FESTPROGColumn, value)
        End Set
      End Property

      <DisplayName("HINWEISE")>
      Public Property K090AKTE_HINWEISE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_HINWEISEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_HINWEISEColumn, value)
        End Set
      End Property

      <DisplayName("KENNWAZ")>
      Public Property K090AKTE_KENNWAZ As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWAZColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWAZColumn, value)
        End Set
      End Property

      <DisplayName("KENNWBOTH")>
      Public Property K090AKTE_KENNWBOTH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWBOTHColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWBOTHColumn, value)
        End Set
      End Property

      <DisplayName("KENNWDATE")>
      Public Property K090AKTE_KENNWDATE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWDATEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_KENNWDATEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes through the view column bound to the table's PKEY column, the key that
      ''' the K090AKTERow child lookups search by.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property K090AKTE_PKEY As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_PKEYColumn, value)
        End Set
      End Property

      <DisplayName("SORTIERFELD")>
      Public Property K090AKTE_SORTIERFELD As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_SORTIERFELDColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_SORTIERFELDColumn, value)
        End Set
      End Property

      <DisplayName("TOOLTIPTEXT")>
      Public Property K090AKTE_TOOLTIPTEXT As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_TOOLTIPTEXTColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_TOOLTIPTEXTColumn, value)
        End Set
      End Property

      <DisplayName("USERÄN1")>
      Public Property K090AKTE_USERÄN1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN1Column, value)
        End Set
      End Property

      <DisplayName("USERÄN2")>
      Public Property K090AKTE_USERÄN2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN2Column, value)
        End Set
      End Property

      <DisplayName("USERÄN3")>
      Public Property K090AKTE_USERÄN3 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERÄN3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' USERZU is the last of the 20 row-view properties, one for each view column created in
      ''' CreateColumns.
      ''' </summary>
      <DisplayName("USERZU")>
      Public Property K090AKTE_USERZU As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERZUColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(DirectCast(_container, K090AKTEView).K090AKTE_USERZUColumn, value)
        End Set
      End Property
    End Class

  End Class

End Namespace
