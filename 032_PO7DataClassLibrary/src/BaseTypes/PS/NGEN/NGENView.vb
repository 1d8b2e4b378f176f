' Models NGEN records in memory: NGENTable holds the main rows, and three child tables
' (USERDATZUIDBER, USERDATAENIDBER, CORRECTALG) hold rows that point back to an NGEN row through
' REFPKEY. NGENView flattens the NGEN columns and the CORRECTALG data columns into one row shape,
' and NGENRowView reads and writes through those view columns. Building NGENView from a document
' creates an NGENTable, which creates its child tables and relations. The view then fetches its
' tables by the names "NGEN" and "CORRECTALG" in CreateColumns. NGENRow reaches each child row
' through a getter that finds the linked row or creates and adds one, so even reading Author,
' LastModifiedBy or CORRECTALG can add rows.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.PS.NGEN
Imports ObroFen.Collections

Namespace BaseTypes.PS.NGEN

Partial Public Class NGENView
  Inherits ObroFen.Data.Specialized.ModelView

  #Region " Standard code generation "

  ''' <summary>
  ''' Builds a new NGENTable for the document and hands it to the table constructor, so every view
  ''' made this way gets its own table instance with child tables and relations already created.
  ''' </summary>
  Public Sub New(document As NGENDocument)
    Me.New(New NGENTable(document))
  End Sub

  ''' <summary>
  ''' Passes the name "NGEN", which is the same key CreateColumns uses to fetch the main table from
  ''' _tables; the two strings have to match.
  ''' </summary>
  Public Sub New(mt As NGENTable)
    MyBase.New("NGEN", mt)
  End Sub

  ''' <summary>
  ''' Builds the view under a parent row view through the given relation. This overload and the next
  ''' differ only in whether the parent is a row view or a raw NGENRow, and both pass the name
  ''' "NGEN".
  ''' </summary>
  Public Sub New(parentRow As NGENRowView, relation As ModelRelation)
    MyBase.New("NGEN", parentRow, relation)
  End Sub

  Public Sub New(parentRow As NGENTable.NGENRow, relation As ModelRelation)
    MyBase.New("NGEN", parentRow, relation)
  End Sub

  Protected Overrides Sub CreateColumns()
    ' Both lookups expect _tables to hold an NGENTable under "NGEN" and a CORRECTALGTable under
    ' "CORRECTALG"; CType throws InvalidCastException if an entry has another type. USERDATZUIDBER
    ' and USERDATAENIDBER are not looked up here, so none of their columns appear in the view.
    Dim mt = CType(_tables.Value("NGEN"), NGENTable)
    Dim cORRECTALGTbl = CType(_tables.Value("CORRECTALG"), NGENView.CORRECTALGTable)

    ' Each view column takes the source column name with its table name as prefix and points at
    ' the matching table column. The last argument is Nothing for strings and 0 for the numeric
    ' columns, the same defaults the table columns carry. Within each table, columns are added in
    ' alphabetical order of the source name, not in the order NGENTable.AddColumns uses.
    Me._NGEN_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("NGEN_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_BEZEICHNUNGColumn)

    Me._NGEN_COLNAMEColumn = New ModelColumn(Of String, String)("NGEN_COLNAME", mt.COLNAMEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_COLNAMEColumn)

    Me._NGEN_DOMAINColumn = New ModelColumn(Of String, String)("NGEN_DOMAIN", mt.DOMAINColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_DOMAINColumn)

    Me._NGEN_FORMATColumn = New ModelColumn(Of String, String)("NGEN_FORMAT", mt.FORMATColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_FORMATColumn)

    ' LOOPIFNEXTMODE is the only Short column; NGENRowView casts this field to ModelColumn(Of
    ' Short), so the type pair here must stay Short to match NGENTable.LOOPIFNEXTMODEColumn.
    Me._NGEN_LOOPIFNEXTMODEColumn = New ModelColumn(Of Short, Short)("NGEN_LOOPIFNEXTMODE", mt.LOOPIFNEXTMODEColumn, Nothing, 0)
    Me.Columns.Add(Me._NGEN_LOOPIFNEXTMODEColumn)

    ' NEXTVAL is an Integer, so it holds values from -2,147,483,648 to 2,147,483,647; its default
    ' of 0 repeats NGENTable.NEXTVALColumn.
    Me._NGEN_NEXTVALColumn = New ModelColumn(Of Integer, Integer)("NGEN_NEXTVAL", mt.NEXTVALColumn, Nothing, 0)
    Me.Columns.Add(Me._NGEN_NEXTVALColumn)

    ' Exposes the NGEN primary key, the value each child row stores in REFPKEY to point back to
    ' its NGEN row.
    Me._NGEN_PKEYColumn = New ModelColumn(Of String, String)("NGEN_PKEY", mt.PKEYColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_PKEYColumn)

    Me._NGEN_PREFIXColumn = New ModelColumn(Of String, String)("NGEN_PREFIX", mt.PREFIXColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_PREFIXColumn)

    Me._NGEN_QMODEColumn = New ModelColumn(Of String, String)("NGEN_QMODE", mt.QMODEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_QMODEColumn)

    Me._NGEN_SEQUENCENAMEColumn = New ModelColumn(Of String, String)("NGEN_SEQUENCENAME", mt.SEQUENCENAMEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_SEQUENCENAMEColumn)

    Me._NGEN_TABLENAMEColumn = New ModelColumn(Of String, String)("NGEN_TABLENAME", mt.TABLENAMEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._NGEN_TABLENAMEColumn)

    ' From here on the columns come from the CORRECTALG child table. Its PKEY, REFPKEY and IDX
    ' columns are not mapped, so the view carries only the data columns of the linked row.
    Me._CORRECTALG_VALUEColumn = New ModelColumn(Of String, String)("CORRECTALG_VALUE", cORRECTALGTbl.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUEColumn)

    ' VALUE1 to VALUE5 are the columns NGENRow.CORRECTALG clears when its value changes; the view
    ' maps all five, including VALUE4, which carries no ColFunction tag.
    Me._CORRECTALG_VALUE1Column = New ModelColumn(Of String, String)("CORRECTALG_VALUE1", cORRECTALGTbl.VALUE1Column, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUE1Column)

    Me._CORRECTALG_VALUE2Column = New ModelColumn(Of String, String)("CORRECTALG_VALUE2", cORRECTALGTbl.VALUE2Column, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUE2Column)

    Me._CORRECTALG_VALUE3Column = New ModelColumn(Of String, String)("CORRECTALG_VALUE3", cORRECTALGTbl.VALUE3Column, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUE3Column)

    Me._CORRECTALG_VALUE4Column = New ModelColumn(Of String, String)("CORRECTALG_VALUE4", cORRECTALGTbl.VALUE4Column, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUE4Column)

    Me._CORRECTALG_VALUE5Column = New ModelColumn(Of String, String)("CORRECTALG_VALUE5", cORRECTALGTbl.VALUE5Column, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUE5Column)

    ' VALUEDB is the column NGENRow.CORRECTALG reads and writes. NGENRowView labels this one
    ' "CORRECTALG" and the VALUE column above "CORRECTALG_DESC".
    Me._CORRECTALG_VALUEDBColumn = New ModelColumn(Of String, String)("CORRECTALG_VALUEDB", cORRECTALGTbl.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUEDBColumn)

    Me._CORRECTALG_VALUEFICColumn = New ModelColumn(Of String, String)("CORRECTALG_VALUEFIC", cORRECTALGTbl.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUEFICColumn)

    Me._CORRECTALG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CORRECTALG_VALUEINFOCONDPARAM", cORRECTALGTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUEINFOCONDPARAMColumn)

    Me._CORRECTALG_VALUEQMODEColumn = New ModelColumn(Of String, String)("CORRECTALG_VALUEQMODE", cORRECTALGTbl.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._CORRECTALG_VALUEQMODEColumn)

  End Sub

  ''' <summary>
  ''' Each backing field is assigned only in CreateColumns within this file, so each property below
  ''' returns Nothing until CreateColumns has run. The fields are Protected, which lets a subclass
  ''' reach them directly.
  ''' </summary>
  Protected _NGEN_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_BEZEICHNUNGColumn
    End Get
  End Property

  Protected _NGEN_COLNAMEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_COLNAMEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_COLNAMEColumn
    End Get
  End Property

  Protected _NGEN_DOMAINColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_DOMAINColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_DOMAINColumn
    End Get
  End Property

  Protected _NGEN_FORMATColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_FORMATColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_FORMATColumn
    End Get
  End Property

  Protected _NGEN_LOOPIFNEXTMODEColumn As ModelColumn(Of Short, Short)
  Public ReadOnly Property NGEN_LOOPIFNEXTMODEColumn() As ModelColumn(Of Short, Short)
    Get
      Return Me._NGEN_LOOPIFNEXTMODEColumn
    End Get
  End Property

  Protected _NGEN_NEXTVALColumn As ModelColumn(Of Integer, Integer)
  Public ReadOnly Property NGEN_NEXTVALColumn() As ModelColumn(Of Integer, Integer)
    Get
      Return Me._NGEN_NEXTVALColumn
    End Get
  End Property

  Protected _NGEN_PKEYColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_PKEYColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_PKEYColumn
    End Get
  End Property

  Protected _NGEN_PREFIXColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_PREFIXColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_PREFIXColumn
    End Get
  End Property

  Protected _NGEN_QMODEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_QMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_QMODEColumn
    End Get
  End Property

  Protected _NGEN_SEQUENCENAMEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_SEQUENCENAMEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_SEQUENCENAMEColumn
    End Get
  End Property

  Protected _NGEN_TABLENAMEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property NGEN_TABLENAMEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._NGEN_TABLENAMEColumn
    End Get
  End Property

  ''' <summary>
  ''' The CORRECTALG fields from here on refer to columns of the child table, not of NGENTable,
  ''' though they sit in the same Columns collection of the view.
  ''' </summary>
  Protected _CORRECTALG_VALUEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUEColumn
    End Get
  End Property

  Protected _CORRECTALG_VALUE1Column As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUE1Column() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUE1Column
    End Get
  End Property

  Protected _CORRECTALG_VALUE2Column As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUE2Column() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUE2Column
    End Get
  End Property

  Protected _CORRECTALG_VALUE3Column As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUE3Column() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUE3Column
    End Get
  End Property

  Protected _CORRECTALG_VALUE4Column As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUE4Column() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUE4Column
    End Get
  End Property

  Protected _CORRECTALG_VALUE5Column As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUE5Column() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUE5Column
    End Get
  End Property

  Protected _CORRECTALG_VALUEDBColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUEDBColumn
    End Get
  End Property

  Protected _CORRECTALG_VALUEFICColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUEFICColumn
    End Get
  End Property

  Protected _CORRECTALG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Protected _CORRECTALG_VALUEQMODEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CORRECTALG_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._CORRECTALG_VALUEQMODEColumn
    End Get
  End Property

  ''--- newrow
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
   ' Wraps each inner row in an NGENRowView that reads through this view's columns; the cast
   ' accepts only an NGENTable.NGENRow and throws InvalidCastException for any other row type.
   Return New NGENRowView(Me, CType(innerRow, NGENTable.NGENRow))
  End Function

  Public Overrides ReadOnly Property RowType() As System.Type
    Get   
        ' Reports the wrapper type that NewRow builds; the two have to name the same class.
        Return GetType(NGENRowView)
    End Get
  End Property

  #End Region ' Standard code generated

  #Region "NGENTable"
  ''' <summary>
  ''' Holds the NGEN rows and owns the three child tables. Only the document constructor creates
  ''' child tables and relations; the parameterless one, used by Clone, adds columns alone.
  ''' </summary>
  Public Class NGENTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' Prevent auto-create
    Protected Sub New()
      ' Used by Clone. It adds the columns and runs InitClass but never calls CreateChildTables or
      ' CreateRelation itself, so it needs no document.
      MyBase.New("NGEN")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(document As NGENDocument)
      ' The order matters: AddColumns has to run before the Columns.Column("PKEY") lookups below
      ' can find PKEY, and CreateChildTables runs before the relations that name each child
      ' table's REFPKEY column.
      MyBase.New("NGEN", document)
      AddColumns()
      CreateChildTables()
      ' Each of the three relations goes from this table's PKEY to a child table's REFPKEY, and
      ' each is named "NGEN_" plus the child table name. NGENRow does not follow these relations
      ' to find child rows; its getters query an index on REFPKEY instead.
      Me.CreateRelation("NGEN_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
      Me.CreateRelation("NGEN_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
      Me.CreateRelation("NGEN_CORRECTALG", Columns.Column("PKEY"), Me.Column("CORRECTALG", "REFPKEY"), True)
      ' InitClass runs last in both constructors, after the columns and, here, the child tables
      ' and relations exist.
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New NGENTable())
    End Function

    Protected Sub AddColumns()
     ' PKEY is added first, then the rest in this table's own order, which differs from the
     ' alphabetical order NGENView uses for its view columns.
     Me.Columns.Add(Me.PKEYColumn)
     Me.Columns.Add(Me.BEZEICHNUNGColumn)
     Me.Columns.Add(Me.TABLENAMEColumn)
     Me.Columns.Add(Me.COLNAMEColumn)
     Me.Columns.Add(Me.QMODEColumn)
     Me.Columns.Add(Me.PREFIXColumn)
     Me.Columns.Add(Me.SEQUENCENAMEColumn)
     Me.Columns.Add(Me.DOMAINColumn)
     Me.Columns.Add(Me.FORMATColumn)
     Me.Columns.Add(Me.LOOPIFNEXTMODEColumn)
     Me.Columns.Add(Me.NEXTVALColumn)
    End Sub

    ''' create child tables
    Protected Overridable Sub CreateChildTables()
      ' Each child constructor receives this table as its parent. The local variable is
      ' overwritten by every call, so nothing here keeps the new tables; the relations and the
      ' NGENRow getters reach them by name. The method is Overridable, but the constructor's
      ' relations still name all three children.
      Dim child As ObroFen.Data.Specialized.ModelTable = New NGENView.USERDATZUIDBERTable(Me)
      child = New NGENView.USERDATAENIDBERTable(Me)
      child = New CORRECTALGTable(Me)
    End Sub

    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' Returns a view over this table whatever the parent relation and parent row are; both
      ' arguments are ignored.
      Return New NGENView(Me)
    End Function

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' A new NGEN row starts with the shared initialPrimaryKeyValue as its key, while each child
      ' table gives a new row its RowIdentifier. NewRow applies this to every row it builds.
      result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New NGENRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(NGENRow)
      End Get
    End Property

    ''' <summary>
    ''' PKEY is the only column here flagged IsPKey; the child-row getters copy its current value
    ''' into each new child's REFPKEY.
    ''' </summary>
    Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
    }
    Public Readonly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
    Public Readonly TABLENAMEColumn As New ModelColumn(Of String)("TABLENAME", Nothing)
    Public Readonly COLNAMEColumn As New ModelColumn(Of String)("COLNAME", Nothing)
    Public Readonly QMODEColumn As New ModelColumn(Of String)("QMODE", Nothing)
    Public Readonly PREFIXColumn As New ModelColumn(Of String)("PREFIX", Nothing)
    Public Readonly SEQUENCENAMEColumn As New ModelColumn(Of String)("SEQUENCENAME", Nothing)
    Public Readonly DOMAINColumn As New ModelColumn(Of String)("DOMAIN", Nothing)
    Public Readonly FORMATColumn As New ModelColumn(Of String)("FORMAT", Nothing)
    ''' <summary>
    ''' The two numeric columns default to 0 and every string column to Nothing; NGENView repeats
    ''' these defaults for its view columns.
    ''' </summary>
    Public Readonly LOOPIFNEXTMODEColumn As New ModelColumn(Of Short)("LOOPIFNEXTMODE", 0)
    Public Readonly NEXTVALColumn As New ModelColumn(Of Integer)("NEXTVAL", 0)



    ''' <summary>
    ''' TableKind = None
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' NGEN is the only table in this file with kind None; its three child tables report
        ' Reference.
        Return PatConstants.enumTableKind.None
      End Get
    End Property

  #Region "NGENRow"
    ''' <summary>
    ''' NGENRow
    ''' </summary>
    Public Class NGENRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Within this file rows are built only by NGENTable.NewRow. Every property below casts
      ''' _container back to NGENTable to find its column, so the row must belong to an NGENTable or
      ''' the cast throws.
      ''' </summary>
      Public Sub New(table As NGENTable)
        MyBase.new(table)
      End Sub

      ''' <summary>
      ''' Each plain property reads and writes one cell through the base Get and Set, and its getter
      ''' and setter use the same NGENTable column.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).BEZEICHNUNGColumn, value)
        End Set
      End Property

      Public Property TABLENAME() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).TABLENAMEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).TABLENAMEColumn, value)
        End Set
      End Property

      Public Property COLNAME() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).COLNAMEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).COLNAMEColumn, value)
        End Set
      End Property

      Public Property QMODE() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).QMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).QMODEColumn, value)
        End Set
      End Property

      Public Property PREFIX() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).PREFIXColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).PREFIXColumn, value)
        End Set
      End Property

      Public Property SEQUENCENAME() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).SEQUENCENAMEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).SEQUENCENAMEColumn, value)
        End Set
      End Property

      Public Property DOMAIN() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).DOMAINColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).DOMAINColumn, value)
        End Set
      End Property

      Public Property FORMAT() As String
        Get
          Return Me.Get(CType(Me._container, NGENTable).FORMATColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, NGENTable).FORMATColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' LOOPIFNEXTMODE is a Short, so it holds -32,768 to 32,767; assigning a wider value from an
      ''' Integer in caller code overflows at conversion.
      ''' </summary>
      Public Property LOOPIFNEXTMODE() As Short
        Get
          Return Me.Get(CType(Me._container, NGENTable).LOOPIFNEXTMODEColumn)
        End Get
        Set(value As Short)
          Me.Set(CType(Me._container, NGENTable).LOOPIFNEXTMODEColumn, value)
        End Set
      End Property

      Public Property NEXTVAL() As Integer
        Get
          Return Me.Get(CType(Me._container, NGENTable).NEXTVALColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, NGENTable).NEXTVALColumn, value)
        End Set
      End Property

      ''' <summary>
      '''  USERDATZUIDBER_Row         (USERDATZUIDBER/PKEY / USERDATZUIDBER/REFPKEY, 1:0/1, Loaded=False,HasRow=False)
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          ' Fetches the USERDATZUIDBER table by name and queries its REFPKEY index for rows whose
          ' REFPKEY equals this row's PKEY. Example: for PKEY "A1" with no match, the getter
          ' builds a row with a new GUID key and REFPKEY "A1" and adds it; the next call finds
          ' that row and returns it. So even a read adds a row when none is linked yet.
          Dim targettbl = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim srcrows = targettbl.IndexContainer.GetIndex(
                targettbl.REFPKEYColumn
             ).Rows(Me.PKEY)

          Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
          ' A count of 0 means no linked row yet. With two or more matches only Item(0) is used,
          ' whichever row the index returns first, and the rest are ignored.
          If srcrows.Count <> 0 Then
            result = CType(srcrows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else
            ' NewRow runs InitRow, which puts the RowIdentifier into PKEY; the next line replaces
            ' it with a GUID.
            result = CType(targettbl.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' ToString("N") gives 32 hex digits with no hyphens: the 36-character hyphenated form
            ' minus its 4 hyphens.
            result.PKEY = Guid.NewGuid.ToString("N")
            ' REFPKEY copies whatever PKEY holds at this moment; if the NGEN row still has
            ' initialPrimaryKeyValue, that is the value stored in the child.
            result.REFPKEY = Me.PKEY
            targettbl.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Author lives in the USERDATZUIDBER child row: the getter returns its VALUEDB, so reading
      ''' Author on a row without that child creates one. The setter writes VALUEDB and VALUE
      ''' together, and only when Compare.String reports a difference. Example: with VALUEDB "x",
      ''' setting "x" writes nothing; setting "y" leaves VALUEDB and VALUE both "y".
      ''' </summary>
      Public Property Author() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.USERDATZUIDBER_Row
            If Not Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which Author's setter keeps equal to VALUEDB; the two can differ when VALUE
      ''' is written through the child row directly.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      '''  USERDATAENIDBER_Row         (USERDATAENIDBER/PKEY / USERDATAENIDBER/REFPKEY, 1:0/1, Loaded=False,HasRow=False)
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          ' Same find-or-create pattern as USERDATZUIDBER_Row, against the USERDATAENIDBER table:
          ' the first row whose REFPKEY equals PKEY, otherwise a new row with a GUID key and this
          ' PKEY, added to that table.
          Dim targettbl = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          Dim srcrows = targettbl.IndexContainer.GetIndex(
                targettbl.REFPKEYColumn
             ).Rows(Me.PKEY)

          Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
          If srcrows.Count <> 0 Then
            result = CType(srcrows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else
            result = CType(targettbl.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            targettbl.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Works like Author but over USERDATAENIDBER_Row: the getter reads VALUEDB, and a differing
      ''' value is written into VALUEDB and VALUE together. Nothing in this file sets it
      ''' automatically; callers assign it.
      ''' </summary>
      Public Property LastModifiedBy() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.USERDATAENIDBER_Row
            If Not Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Reads VALUE of the same child row, so, like the other getters, it creates the child row
      ''' when none is linked.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      '''  CORRECTALG_Row         (CORRECTALG/PKEY / CORRECTALG/REFPKEY, 1:0/1, Loaded=False,HasRow=False)
      ''' </summary>
      Public ReadOnly Property CORRECTALG_Row() As CORRECTALGTable.CORRECTALGRow
        Get
          ' Same pattern for CORRECTALG: an index lookup on REFPKEY, the first match, otherwise a
          ' new row with a GUID key and REFPKEY set to this PKEY.
          Dim targettbl = CType(Me.GetSafeChildTableProperties("CORRECTALG"), CORRECTALGTable)
          Dim srcrows = targettbl.IndexContainer.GetIndex(
                targettbl.REFPKEYColumn
             ).Rows(Me.PKEY)

          Dim result As CORRECTALGTable.CORRECTALGRow
          If srcrows.Count <> 0 Then
            result = CType(srcrows.Item(0), CORRECTALGTable.CORRECTALGRow)
          Else
            result = CType(targettbl.NewRow(), CORRECTALGTable.CORRECTALGRow)
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            targettbl.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' The getter returns VALUEDB. The setter writes only when the value differs, so assigning
      ''' the current value again leaves VALUE, VALUE1 to VALUE5 and VALUEDB untouched.
      ''' </summary>
      Public Property CORRECTALG() As String
        Get
          Return Me.CORRECTALG_Row.VALUEDB
        End Get
        Set(value As String)
          With Me.CORRECTALG_Row
            If Not Compare.String.Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
              ' A changed algorithm clears VALUE1 to VALUE5, the columns CORRECTALGTable tags with
              ' ColFunction GALBETO, QMODE, INFOCONDPARAM and TOOLTIP (VALUE4 has no tag). Data set
              ' for the previous algorithm therefore does not stay with the new one. Callers that
              ' need these columns must write them after CORRECTALG, never before, or the clear
              ' wipes them.
              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, the copy the CORRECTALG setter takes from VALUEDB; NGENRowView shows the
      ''' same column under the name CORRECTALG_DESC.
      ''' </summary>
      Public ReadOnly Property CORRECTALG_DESC() As String
        Get
          Return Me.CORRECTALG_Row.VALUE
        End Get
      End Property

    End Class 'NGENRow
  #End Region ' NGENRow

  End Class 'NGENTable
  #End Region ' NGENTable

  #Region "USERDATZUIDBERTable"
  ''' <summary>
  ''' Child table of NGENTable, keyed by PKEY and linked to its NGEN row by REFPKEY. Within this
  ''' file NGENRow reads and writes only its VALUE and VALUEDB columns; the other columns are not
  ''' touched here.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' Prevent auto-create
    Protected Sub New()
      ' Parameterless form for Clone; the new table gets no parent table.
      MyBase.New("USERDATZUIDBER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As NGENTable)
      ' The parent NGENTable goes to the base constructor; NGENTable.CreateChildTables is the
      ' caller in this file.
      MyBase.New("USERDATZUIDBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable())
    End Function

    Protected Sub AddColumns()
     Me.Columns.Add(Me.PKEYColumn)
     Me.Columns.Add(Me.REFPKEYColumn)
     Me.Columns.Add(Me.IDXColumn)
     Me.Columns.Add(Me.IDColumn)
     Me.Columns.Add(Me.IDFICColumn)
     Me.Columns.Add(Me.IDQMODEColumn)
     Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
     Me.Columns.Add(Me.IDDBColumn)
     Me.Columns.Add(Me.VALUEColumn)
     Me.Columns.Add(Me.VALUEFICColumn)
     Me.Columns.Add(Me.VALUEQMODEColumn)
     Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
     Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Each new child row takes its RowIdentifier as PKEY; the NGENRow getters overwrite it with
      ' a GUID right after NewRow returns.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' PKEY is flagged IsPKey. REFPKEY holds the parent's PKEY and is the column NGENRow indexes to
    ''' find this row.
    ''' </summary>
    Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
    }
    Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' IDX is the only numeric column here, defaulting to 0; no code in this file sets it.
    ''' </summary>
    Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public Readonly IDColumn As New ModelColumn(Of String)("ID", Nothing)
    Public Readonly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
    Public Readonly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
    Public Readonly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    Public Readonly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
    Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' TableKind = Reference
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' Reported as Reference, unlike NGEN, which reports None.
        Return PatConstants.enumTableKind.Reference
      End Get
    End Property

  #Region "USERDATZUIDBERRow"
    ''' <summary>
    ''' USERDATZUIDBERRow
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Every property below casts _container to USERDATZUIDBERTable and reads or writes one
      ''' column, so the row must belong to that table.
      ''' </summary>
      Public Sub New(table As USERDATZUIDBERTable)
        MyBase.new(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB holds the stored value behind NGENRow.Author; VALUE holds the text that
      ''' Author_DESC returns.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class 'USERDATZUIDBERRow
  #End Region ' USERDATZUIDBERRow

  End Class 'USERDATZUIDBERTable
  #End Region ' USERDATZUIDBERTable

  #Region "USERDATAENIDBERTable"
  ''' <summary>
  ''' Same shape as USERDATZUIDBERTable, with the same thirteen columns in the same order; NGENRow
  ''' uses it for LastModifiedBy.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' Prevent auto-create
    Protected Sub New()
      ' Parameterless form for Clone; it adds columns but has no parent table.
      MyBase.New("USERDATAENIDBER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As NGENTable)
      ' The parent NGENTable goes to the base constructor; CreateChildTables is the caller in this
      ' file.
      MyBase.New("USERDATAENIDBER", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable())
    End Function

    Protected Sub AddColumns()
     Me.Columns.Add(Me.PKEYColumn)
     Me.Columns.Add(Me.REFPKEYColumn)
     Me.Columns.Add(Me.IDXColumn)
     Me.Columns.Add(Me.IDColumn)
     Me.Columns.Add(Me.IDFICColumn)
     Me.Columns.Add(Me.IDQMODEColumn)
     Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
     Me.Columns.Add(Me.IDDBColumn)
     Me.Columns.Add(Me.VALUEColumn)
     Me.Columns.Add(Me.VALUEFICColumn)
     Me.Columns.Add(Me.VALUEQMODEColumn)
     Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
     Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Same key rule as the other child tables: PKEY starts as the RowIdentifier and is replaced
      ' by a GUID in NGENRow.USERDATAENIDBER_Row.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
    }
    ''' <summary>
    ''' REFPKEY carries the parent's PKEY; NGENRow.USERDATAENIDBER_Row looks rows up through an
    ''' index on this column.
    ''' </summary>
    Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public Readonly IDColumn As New ModelColumn(Of String)("ID", Nothing)
    Public Readonly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
    Public Readonly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
    Public Readonly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
    Public Readonly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
    Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

    ''' <summary>
    ''' TableKind = Reference
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Reference
      End Get
    End Property

  #Region "USERDATAENIDBERRow"
    ''' <summary>
    ''' USERDATAENIDBERRow
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Every property below casts _container to USERDATAENIDBERTable, so the row must belong to
      ''' that table.
      ''' </summary>
      Public Sub New(table As USERDATAENIDBERTable)
        MyBase.new(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB holds the stored value behind NGENRow.LastModifiedBy; VALUE holds the text
      ''' LastModifiedBy_DESC returns.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class 'USERDATAENIDBERRow
  #End Region ' USERDATAENIDBERRow

  End Class 'USERDATAENIDBERTable
  #End Region ' USERDATAENIDBERTable

  #Region "CORRECTALGTable"
  ''' <summary>
  ''' Child table behind NGENRow.CORRECTALG. Besides the key columns and the VALUE group it shares
  ''' with the two user-data tables, it has VALUE1 to VALUE5 and none of the ID columns.
  ''' </summary>
  Public Class CORRECTALGTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ' Prevent auto-create
    Protected Sub New()
      ' Parameterless form for Clone; it still calls AddColumns, so a clone's columns carry the
      ' same ColFunction tags.
      MyBase.New("CORRECTALG")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As NGENTable)
      ' The parent NGENTable goes to the base constructor; CreateChildTables is the caller in this
      ' file.
      MyBase.New("CORRECTALG", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New CORRECTALGTable())
    End Function

    Protected Sub AddColumns()
     ' Thirteen columns in all. Each of VALUE1, VALUE2, VALUE3 and VALUE5 is tagged right after it
     ' is added, and VALUE4 is added without a tag.
     Me.Columns.Add(Me.PKEYColumn)
     Me.Columns.Add(Me.REFPKEYColumn)
     Me.Columns.Add(Me.IDXColumn)
     Me.Columns.Add(Me.VALUEColumn)
     Me.Columns.Add(Me.VALUEFICColumn)
     Me.Columns.Add(Me.VALUEQMODEColumn)
     Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
     Me.Columns.Add(Me.VALUEDBColumn)
     Me.Columns.Add(VALUE1Column)
     ' The tags sit on the column objects, which are instance fields, so every CORRECTALGTable
     ' instance sets its own in AddColumns.
     VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
     Me.Columns.Add(VALUE2Column)
     VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
     Me.Columns.Add(VALUE3Column)
     VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
     Me.Columns.Add(VALUE4Column)
     Me.Columns.Add(VALUE5Column)
     VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"

    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Same key rule as the other child tables: PKEY starts as RowIdentifier and
      ' NGENRow.CORRECTALG_Row replaces it with a GUID.
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New CORRECTALGRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(CORRECTALGRow)
      End Get
    End Property

    ''' <summary>
    ''' PKEY is flagged IsPKey; REFPKEY below is the column NGENRow.CORRECTALG_Row indexes to find
    ''' this row.
    ''' </summary>
    Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
    }
    Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    ''' <summary>
    ''' VALUE1 to VALUE5 default to Nothing, the same value NGENRow.CORRECTALG writes into them when
    ''' its value changes.
    ''' </summary>
    Public Readonly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
    Public Readonly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
    Public Readonly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
    Public Readonly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
    Public Readonly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)

    ''' <summary>
    ''' TableKind = Reference
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Reference
      End Get
    End Property

  #Region "CORRECTALGRow"
    ''' <summary>
    ''' CORRECTALGRow
    ''' </summary>
    Public Class CORRECTALGRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' Every property below casts _container to CORRECTALGTable, so the row must belong to that
      ''' table.
      ''' </summary>
      Public Sub New(table As CORRECTALGTable)
        MyBase.new(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, CORRECTALGTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is the stored value behind NGENRow.CORRECTALG. Writing it through this row
      ''' directly neither copies it into VALUE nor clears VALUE1 to VALUE5; only the NGENRow setter
      ''' does that.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Each of VALUE1 to VALUE5 is read and written on its own; none of these setters touches
      ''' another column.
      ''' </summary>
      Public Property VALUE1() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5() As String
        Get
          Return Me.Get(CType(Me._container, CORRECTALGTable).VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, CORRECTALGTable).VALUE5Column, value)
        End Set
      End Property

    End Class 'CORRECTALGRow
  #End Region ' CORRECTALGRow

  End Class 'CORRECTALGTable
  #End Region ' CORRECTALGTable


  #Region "NGENRowView"

  ''' NGENRowView
  Partial Public Class NGENRowView
    Inherits ObroFen.Data.ModelRowView

    '' Datacolumn: NGEN_BEZEICHNUNG = 1:1:NGEN: BEZEICHNUNG 
    '' Column: NGEN.BEZEICHNUNG 
    <DisplayName("BEZEICHNUNG")>
    Public Property NGEN_BEZEICHNUNG() As String
      Get
        ' Each property casts the view's (Of String, String) column to ModelColumn(Of String) and
        ' uses the base Get and Set. CType throws InvalidCastException if the column is not of
        ' that type, and the field is Nothing until NGENView.CreateColumns has run.
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_BEZEICHNUNGColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_COLNAME = 1:1:NGEN: COLNAME 
    '' Column: NGEN.COLNAME 
    <DisplayName("COLNAME")>
    Public Property NGEN_COLNAME() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_COLNAMEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_COLNAMEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_DOMAIN = 1:1:NGEN: DOMAIN 
    '' Column: NGEN.DOMAIN 
    <DisplayName("DOMAIN")>
    Public Property NGEN_DOMAIN() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_DOMAINColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_DOMAINColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_FORMAT = 1:1:NGEN: FORMAT 
    '' Column: NGEN.FORMAT 
    <DisplayName("FORMAT")>
    Public Property NGEN_FORMAT() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_FORMATColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_FORMATColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_LOOPIFNEXTMODE = 1:1:NGEN: LOOPIFNEXTMODE 
    '' Column: NGEN.LOOPIFNEXTMODE 
    <DisplayName("LOOPIFNEXTMODE")>
    Public Property NGEN_LOOPIFNEXTMODE() As Short
      Get
        ' Casts to ModelColumn(Of Short), matching the Short pair NGENView builds for
        ' LOOPIFNEXTMODE.
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_LOOPIFNEXTMODEColumn, ModelColumn(Of Short)))
      End Get
      Set(value As Short)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_LOOPIFNEXTMODEColumn, ModelColumn(Of Short)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_NEXTVAL = 1:1:NGEN: NEXTVAL 
    '' Column: NGEN.NEXTVAL 
    <DisplayName("NEXTVAL")>
    Public Property NGEN_NEXTVAL() As Integer
      Get
        ' Casts to ModelColumn(Of Integer), matching the Integer pair NGENView builds for NEXTVAL.
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_NEXTVALColumn, ModelColumn(Of Integer)))
      End Get
      Set(value As Integer)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_NEXTVALColumn, ModelColumn(Of Integer)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_PKEY = 1:1:NGEN: PKEY 
    '' Column: NGEN.PKEY 
    <DisplayName("PKEY")>
    Public Property NGEN_PKEY() As String
      Get
        ' Writes the NGEN key through the view like any other column; the child rows' REFPKEY
        ' values are separate cells in their own tables.
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_PKEYColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_PKEYColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_PREFIX = 1:1:NGEN: PREFIX 
    '' Column: NGEN.PREFIX 
    <DisplayName("PREFIX")>
    Public Property NGEN_PREFIX() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_PREFIXColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_PREFIXColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_QMODE = 1:1:NGEN: QMODE 
    '' Column: NGEN.QMODE 
    <DisplayName("QMODE")>
    Public Property NGEN_QMODE() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_QMODEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_QMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_SEQUENCENAME = 1:1:NGEN: SEQUENCENAME 
    '' Column: NGEN.SEQUENCENAME 
    <DisplayName("SEQUENCENAME")>
    Public Property NGEN_SEQUENCENAME() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_SEQUENCENAMEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_SEQUENCENAMEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: NGEN_TABLENAME = 1:1:NGEN: TABLENAME 
    '' Column: NGEN.TABLENAME 
    <DisplayName("TABLENAME")>
    Public Property NGEN_TABLENAME() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).NGEN_TABLENAMEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).NGEN_TABLENAMEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE = 1:0/1:CORRECTALG: VALUE 
    '' Column: CORRECTALG.VALUE 
    <DisplayName("CORRECTALG_DESC")>
    Public Property CORRECTALG_VALUE() As String
      Get
        ' Shown as CORRECTALG_DESC, the same text NGENRow.CORRECTALG_DESC returns. VALUE and
        ' VALUEDB are separate view columns, so setting one here does not change the other.
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE1 = 1:0/1:CORRECTALG: VALUE1 
    '' Column: CORRECTALG.VALUE1 
    <DisplayName("CORRECTALG_VALUE1")>
    Public Property CORRECTALG_VALUE1() As String
      Get
        ' VALUE1 to VALUE5 are written here with no link to CORRECTALG_VALUEDB, so changing the
        ' value through this view leaves them as they are.
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUE1Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUE1Column, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE2 = 1:0/1:CORRECTALG: VALUE2 
    '' Column: CORRECTALG.VALUE2 
    <DisplayName("CORRECTALG_VALUE2")>
    Public Property CORRECTALG_VALUE2() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUE2Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUE2Column, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE3 = 1:0/1:CORRECTALG: VALUE3 
    '' Column: CORRECTALG.VALUE3 
    <DisplayName("CORRECTALG_VALUE3")>
    Public Property CORRECTALG_VALUE3() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUE3Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUE3Column, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE4 = 1:0/1:CORRECTALG: VALUE4 
    '' Column: CORRECTALG.VALUE4 
    <DisplayName("CORRECTALG_VALUE4")>
    Public Property CORRECTALG_VALUE4() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUE4Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUE4Column, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUE5 = 1:0/1:CORRECTALG: VALUE5 
    '' Column: CORRECTALG.VALUE5 
    <DisplayName("CORRECTALG_VALUE5")>
    Public Property CORRECTALG_VALUE5() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUE5Column, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUE5Column, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUEDB = 1:0/1:CORRECTALG: VALUEDB 
    '' Column: CORRECTALG.VALUEDB 
    <DisplayName("CORRECTALG")>
    Public Property CORRECTALG_VALUEDB() As String
      Get
        ' Shown as CORRECTALG. Setting it writes VALUEDB only: unlike NGENRow.CORRECTALG it
        ' neither copies the value into VALUE nor clears VALUE1 to VALUE5, so those effects come
        ' only through NGENRow.
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUEDBColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUEDBColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUEFIC = 1:0/1:CORRECTALG: VALUEFIC 
    '' Column: CORRECTALG.VALUEFIC 
    <DisplayName("CORRECTALG_VALUEFIC")>
    Public Property CORRECTALG_VALUEFIC() As String
      Get
        ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE pass straight through to their CORRECTALG
        ' columns; no other code in this file reads or writes them.
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUEINFOCONDPARAM = 1:0/1:CORRECTALG: VALUEINFOCONDPARAM 
    '' Column: CORRECTALG.VALUEINFOCONDPARAM 
    <DisplayName("CORRECTALG_VALUEINFOCONDPARAM")>
    Public Property CORRECTALG_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
      End Set
    End Property

    '' Datacolumn: CORRECTALG_VALUEQMODE = 1:0/1:CORRECTALG: VALUEQMODE 
    '' Column: CORRECTALG.VALUEQMODE 
    <DisplayName("CORRECTALG_VALUEQMODE")>
    Public Property CORRECTALG_VALUEQMODE() As String
      Get
        ' Last view property, for the last column CreateColumns adds. A new view column needs a
        ' field, an entry in CreateColumns and a property here, with matching type pairs.
        Return Me.Get(CType(CType(Me._container, NGENView).CORRECTALG_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set(value As String)
        Me.Set(CType(CType(Me._container, NGENView).CORRECTALG_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property

  End Class 'NGENRowView
  #End Region ' NGENRowView

End Class

End Namespace
