' Defines a model view that flattens one parent record and three single-value child records into
' one row of string columns. BV_DATNAMBERTable holds the parent rows (PKEY, REFPKEY, IDX). When it
' is built under a POAG table, it creates the DATNAMBER, DATVERZBER and FRSTREGBER tables and
' links each child's REFPKEY to the parent's PKEY. Each child table has the same five value
' columns. BV_DATNAMBERView.CreateColumns exposes all fifteen as view columns named table_column,
' and BV_DATNAMBERRowView reads and writes them through that view. On the parent row, the *_Row
' properties find or create the linked child row, and the code/description properties keep VALUEDB
' and VALUE in step; CreateView picks the view constructor from the type of the parent row.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.POAG

  ''' <summary>
  ''' View named POAG_BV_DATNAMBER. Every constructor passes that same name to the base. They differ
  ''' only in what the view is rooted at: the whole BV_DATNAMBERTable, or a parent row together with
  ''' the relation that leads from it.
  ''' </summary>
  Public Class BV_DATNAMBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Fifteen view columns, five per child table, all of type string on both sides. They are
    ''' assigned only inside CreateColumns, so they stay Nothing until that override has run, and
    ''' the typed properties below return Nothing before then.
    ''' </summary>
    Protected _DATNAMBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _DATNAMBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DATNAMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _DATNAMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DATNAMBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' DATVERZBER block, mirroring the DATNAMBER block above; each field is bound to its own child
    ''' table's column, never to another table's.
    ''' </summary>
    Protected _DATVERZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _DATVERZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DATVERZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _DATVERZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DATVERZBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FRSTREGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FRSTREGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FRSTREGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FRSTREGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FRSTREGBER_VALUEDBColumn As ModelColumn(Of String, String)


    ''' <summary>
    ''' Roots the view at a whole table; CreateView uses this overload when it is given no parent
    ''' row.
    ''' </summary>
    Public Sub New(mt As BV_DATNAMBERTable)
      MyBase.New("POAG_BV_DATNAMBER", mt)
    End Sub
    ''' <summary>
    ''' The four row-rooted overloads differ only in the static type of parentRow, which lets
    ''' CreateView pick one with a TypeOf test. Each passes the row and the relation unchanged to
    ''' the base.
    ''' </summary>
    Public Sub New(parentRow As POAGView.POAGRowView, relation As ModelRelation)
      MyBase.New("POAG_BV_DATNAMBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As POAGView.POAGTable.POAGRow, relation As ModelRelation)
      MyBase.New("POAG_BV_DATNAMBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A BV_DATNAMBER row, either in its row-view wrapper or as a raw table row, is also accepted
    ''' as a parent.
    ''' </summary>
    Public Sub New(parentRow As BV_DATNAMBERRowView, relation As ModelRelation)
      MyBase.New("POAG_BV_DATNAMBER", parentRow, relation)
    End Sub
    Public Sub New(parentRow As BV_DATNAMBERTable.BV_DATNAMBERRow, relation As ModelRelation)
      MyBase.New("POAG_BV_DATNAMBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Binds each child table's five value columns into this view. Tables are taken in the order
    ''' DATNAMBER, DATVERZBER, FRSTREGBER, and columns in the order VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB. All three tables are fetched and cast before any column is
    ''' added, so a table of the wrong type makes a CType throw while Columns is still unchanged.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The keys must equal the names the child table constructors pass to their base:
      ' "DATNAMBER", "DATVERZBER" and "FRSTREGBER". Renaming a table on one side means renaming it
      ' here too.
      Dim dtDATNAMBER = CType(_tables.Value("DATNAMBER"), DATNAMBERTable)
      Dim dtDATVERZBER = CType(_tables.Value("DATVERZBER"), DATVERZBERTable)
      Dim dtFRSTREGBER = CType(_tables.Value("FRSTREGBER"), FRSTREGBERTable)

      ' Each view column gets the name table_column and the child column it maps to. The field is
      ' set before Columns.Add, so the typed property and the collection hold the same object.
      _DATNAMBER_VALUEColumn = New ModelColumn(Of String, String)("DATNAMBER_VALUE", dtDATNAMBER.VALUEColumn)
      Columns.Add(_DATNAMBER_VALUEColumn)
      _DATNAMBER_VALUEFICColumn = New ModelColumn(Of String, String)("DATNAMBER_VALUEFIC", dtDATNAMBER.VALUEFICColumn)
      Columns.Add(_DATNAMBER_VALUEFICColumn)
      _DATNAMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DATNAMBER_VALUEQMODE", dtDATNAMBER.VALUEQMODEColumn)
      Columns.Add(_DATNAMBER_VALUEQMODEColumn)
      _DATNAMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DATNAMBER_VALUEINFOCONDPARAM", dtDATNAMBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_DATNAMBER_VALUEINFOCONDPARAMColumn)
      _DATNAMBER_VALUEDBColumn = New ModelColumn(Of String, String)("DATNAMBER_VALUEDB", dtDATNAMBER.VALUEDBColumn)
      Columns.Add(_DATNAMBER_VALUEDBColumn)
      ' Same pattern for DATVERZBER, using its own table instance fetched above.
      _DATVERZBER_VALUEColumn = New ModelColumn(Of String, String)("DATVERZBER_VALUE", dtDATVERZBER.VALUEColumn)
      Columns.Add(_DATVERZBER_VALUEColumn)
      _DATVERZBER_VALUEFICColumn = New ModelColumn(Of String, String)("DATVERZBER_VALUEFIC", dtDATVERZBER.VALUEFICColumn)
      Columns.Add(_DATVERZBER_VALUEFICColumn)
      _DATVERZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DATVERZBER_VALUEQMODE", dtDATVERZBER.VALUEQMODEColumn)
      Columns.Add(_DATVERZBER_VALUEQMODEColumn)
      _DATVERZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DATVERZBER_VALUEINFOCONDPARAM", dtDATVERZBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_DATVERZBER_VALUEINFOCONDPARAMColumn)
      _DATVERZBER_VALUEDBColumn = New ModelColumn(Of String, String)("DATVERZBER_VALUEDB", dtDATVERZBER.VALUEDBColumn)
      Columns.Add(_DATVERZBER_VALUEDBColumn)
      ' Same pattern for FRSTREGBER, the last of the three, so its columns end up at the end of
      ' the collection.
      _FRSTREGBER_VALUEColumn = New ModelColumn(Of String, String)("FRSTREGBER_VALUE", dtFRSTREGBER.VALUEColumn)
      Columns.Add(_FRSTREGBER_VALUEColumn)
      _FRSTREGBER_VALUEFICColumn = New ModelColumn(Of String, String)("FRSTREGBER_VALUEFIC", dtFRSTREGBER.VALUEFICColumn)
      Columns.Add(_FRSTREGBER_VALUEFICColumn)
      _FRSTREGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRSTREGBER_VALUEQMODE", dtFRSTREGBER.VALUEQMODEColumn)
      Columns.Add(_FRSTREGBER_VALUEQMODEColumn)
      _FRSTREGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRSTREGBER_VALUEINFOCONDPARAM", dtFRSTREGBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_FRSTREGBER_VALUEINFOCONDPARAMColumn)
      _FRSTREGBER_VALUEDBColumn = New ModelColumn(Of String, String)("FRSTREGBER_VALUEDB", dtFRSTREGBER.VALUEDBColumn)
      Columns.Add(_FRSTREGBER_VALUEDBColumn)

    End Sub


    ''' <summary>
    ''' Typed accessors that BV_DATNAMBERRowView uses to address a column without a name lookup.
    ''' Each one returns the field assigned in CreateColumns.
    ''' </summary>
    Public ReadOnly Property DATNAMBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _DATNAMBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property DATNAMBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _DATNAMBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property DATNAMBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _DATNAMBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property DATNAMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _DATNAMBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property DATNAMBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _DATNAMBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' DATVERZBER accessors, same shape as the DATNAMBER ones.
    ''' </summary>
    Public ReadOnly Property DATVERZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _DATVERZBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property DATVERZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _DATVERZBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property DATVERZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _DATVERZBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property DATVERZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _DATVERZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property DATVERZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _DATVERZBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' FRSTREGBER accessors, same shape again.
    ''' </summary>
    Public ReadOnly Property FRSTREGBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _FRSTREGBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property FRSTREGBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _FRSTREGBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property FRSTREGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _FRSTREGBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property FRSTREGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _FRSTREGBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property FRSTREGBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _FRSTREGBER_VALUEDBColumn
      End Get
    End Property


    ''' <summary>
    ''' Wraps each row the base supplies in a BV_DATNAMBERRowView that refers back to this view. The
    ''' CType requires the inner row to be a BV_DATNAMBERRow, which is the type
    ''' BV_DATNAMBERTable.NewRow builds; any other row type throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_DATNAMBERRowView(Me, CType(innerRow, BV_DATNAMBERTable.BV_DATNAMBERRow))
    End Function


    ''' <summary>
    ''' Must name the same wrapper type that NewRow builds, so the two change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_DATNAMBERRowView)
      End Get
    End Property


    ''' <summary>
    ''' Holds the parent rows of the view: a primary key, a reference key and an integer IDX. The
    ''' three child tables point back to these rows through their REFPKEY columns.
    ''' </summary>
    Public Class BV_DATNAMBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Read-only fields fixed in the constructors. The row properties reach them by casting the
      ''' row's container to this table type.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Used here only by Clone. It adds the three own columns but creates no child tables and no
      ''' relations, so the fresh instance holds just those columns when InitClone receives it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_DATNAMBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        ' Marked as the key column; InitRow writes each new row's RowIdentifier through
        ' PrimaryKeyColumn.
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the full structure under a POAG table. Own columns come first, then the three child
      ''' tables, then one relation per child from this PKEY to that child's REFPKEY, and InitClass
      ''' last.
      ''' </summary>
      Public Sub New(ByVal parentTable As POAGView.POAGTable)
        MyBase.New("BV_DATNAMBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        AddColumns()
        ' Has to run before the relations, because Column("DATNAMBER", "REFPKEY") and its siblings
        ' look the child tables up by name, so those tables must already exist.
        CreateChildTables()
        ' Links the parent PKEY to the child REFPKEY, the same pair of keys that the DATNAMBER_Row
        ' property searches by.
        CreateRelation("BV_DATNAMBER_DATNAMBER", Columns.Column("PKEY"), Column("DATNAMBER", "REFPKEY"), True)
        CreateRelation("BV_DATNAMBER_DATVERZBER", Columns.Column("PKEY"), Column("DATVERZBER", "REFPKEY"), True)
        CreateRelation("BV_DATNAMBER_FRSTREGBER", Columns.Column("PKEY"), Column("FRSTREGBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Starts from the parameterless constructor and hands the new table to InitClone, whose
      ''' result is returned.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_DATNAMBERTable())
      End Function


      ''' <summary>
      ''' Add order fixes the column order: PKEY, REFPKEY, IDX.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Each child constructor is given Me as its parent table. The locals are not read again;
      ''' later code reaches the child tables only by name, through _tables.Value and
      ''' GetSafeChildTableProperties.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim _DATNAMBER = New DATNAMBERTable(Me)
        Dim _DATVERZBER = New DATVERZBERTable(Me)
        Dim _FRSTREGBER = New FRSTREGBERTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. Nothing gives a table-rooted
      ''' view. The four known row types are tested in the order shown and get their matching
      ''' overload. Any other type goes to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New BV_DATNAMBERView(Me)
        If TypeOf parentRow Is POAGView.POAGRowView Then Return New BV_DATNAMBERView(CType(parentRow, POAGView.POAGRowView), parentRelation)
        If TypeOf parentRow Is POAGView.POAGTable.POAGRow Then Return New BV_DATNAMBERView(CType(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
        If TypeOf parentRow Is BV_DATNAMBERRowView Then Return New BV_DATNAMBERView(CType(parentRow, BV_DATNAMBERRowView), parentRelation)
        If TypeOf parentRow Is BV_DATNAMBERTable.BV_DATNAMBERRow Then Return New BV_DATNAMBERView(CType(parentRow, BV_DATNAMBERTable.BV_DATNAMBERRow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so a row from NewRow already
      ''' carries a key before any other value is set.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result([PrimaryKeyColumn]) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row built here passes through InitRow. Callers such as the *_Row properties still
      ''' call AddRow on the result themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_DATNAMBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_DATNAMBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports ViewPeer, while the three child tables report Peer.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.ViewPeer
        End Get
      End Property


      ''' <summary>
      ''' Typed row for BV_DATNAMBERTable. Besides its own three columns, it exposes each linked
      ''' child row and a code/description pair per child.
      ''' </summary>
      Public Class BV_DATNAMBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_DATNAMBERView.BV_DATNAMBERTable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Every accessor casts _container to BV_DATNAMBERTable to reach the column field, so the
        ''' row only works inside a table of that type.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BV_DATNAMBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BV_DATNAMBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BV_DATNAMBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BV_DATNAMBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BV_DATNAMBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, BV_DATNAMBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the DATNAMBER row linked to this row and creates it when none exists, so even a
        ''' plain read can add a row. The lookup goes through the child table's index on REFPKEY,
        ''' keyed by this row's PKEY; if several rows share that key, only the first is returned.
        ''' Example: for PKEY "p1" with no match, a new row gets REFPKEY "p1" and a new GUID key and
        ''' is added, and the next read returns that row.
        ''' </summary>
        Public ReadOnly Property DATNAMBER_Row() As DATNAMBERTable.DATNAMBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("DATNAMBER"), DATNAMBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), DATNAMBERTable.DATNAMBERRow)
            End If
            Dim newRow As DATNAMBERTable.DATNAMBERRow = CType(childTable.NewRow(), DATNAMBERTable.DATNAMBERRow)
            ' The "N" format yields 32 hex digits with no hyphens. It replaces the RowIdentifier
            ' key that the child table's InitRow assigned.
            newRow.PKEY = Guid.NewGuid().ToString("N")
            ' The new row is linked to this parent before AddRow, so it is added already carrying
            ' the key the lookup above searches by.
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property
        ''' <summary>
        ''' Code side of the DATNAMBER pair, read from VALUEDB. The setter writes only when
        ''' [Compare].[String] reports a difference from the stored code, and it then writes the
        ''' same string to VALUE as well, replacing the description with the code. Example: with
        ''' VALUEDB "A" and VALUE "Alpha", setting "A" leaves both unchanged, while setting "B"
        ''' makes both "B".
        ''' </summary>
        Public Property DATNAM() As String
          Get
            Return DATNAMBER_Row.VALUEDB
          End Get
          Set(value As String)
            With DATNAMBER_Row
              ' Without this check, setting the same code again would overwrite a VALUE that
              ' differs from VALUEDB.
              If [Compare].[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description side of the pair. It also goes through DATNAMBER_Row, so it creates the
        ''' child row if that row is missing.
        ''' </summary>
        Public ReadOnly Property DATNAM_DESC() As String
          Get
            Return DATNAMBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same find-or-create lookup as DATNAMBER_Row, run against the DATVERZBER table; only the
        ''' first match is used, and a missing row is created and added.
        ''' </summary>
        Public ReadOnly Property DATVERZBER_Row() As DATVERZBERTable.DATVERZBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("DATVERZBER"), DATVERZBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), DATVERZBERTable.DATVERZBERRow)
            End If
            Dim newRow As DATVERZBERTable.DATVERZBERRow = CType(childTable.NewRow(), DATVERZBERTable.DATVERZBERRow)
            newRow.PKEY = Guid.NewGuid().ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property
        ''' <summary>
        ''' Same code/description rule as DATNAM, applied to the DATVERZBER child: nothing is
        ''' written when the code compares equal.
        ''' </summary>
        Public Property DATVERZ() As String
          Get
            Return DATVERZBER_Row.VALUEDB
          End Get
          Set(value As String)
            With DATVERZBER_Row
              If [Compare].[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE of the DATVERZBER child and creates that row when it is absent.
        ''' </summary>
        Public ReadOnly Property DATVERZ_DESC() As String
          Get
            Return DATVERZBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same find-or-create lookup, run against the FRSTREGBER table.
        ''' </summary>
        Public ReadOnly Property FRSTREGBER_Row() As FRSTREGBERTable.FRSTREGBERRow
          Get
            Dim childTable = CType(GetSafeChildTableProperties("FRSTREGBER"), FRSTREGBERTable)
            Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), FRSTREGBERTable.FRSTREGBERRow)
            End If
            Dim newRow As FRSTREGBERTable.FRSTREGBERRow = CType(childTable.NewRow(), FRSTREGBERTable.FRSTREGBERRow)
            newRow.PKEY = Guid.NewGuid().ToString("N")
            newRow.REFPKEY = Me.PKEY
            childTable.AddRow(newRow)
            Return newRow
          End Get
        End Property
        ''' <summary>
        ''' Same code/description rule, applied to the FRSTREGBER child.
        ''' </summary>
        Public Property FRSTREG() As String
          Get
            Return FRSTREGBER_Row.VALUEDB
          End Get
          Set(value As String)
            With FRSTREGBER_Row
              If [Compare].[String](.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE of the FRSTREGBER child and creates that row when it is absent.
        ''' </summary>
        Public ReadOnly Property FRSTREG_DESC() As String
          Get
            Return FRSTREGBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table holding, per parent row, one code value in VALUEDB, its description in VALUE and
    ''' three companion strings. REFPKEY holds the parent row's PKEY.
    ''' </summary>
    Public Class DATNAMBERTable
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
      ''' Used only by Clone. It sets up the same eight columns as the parented overload, but
      ''' without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DATNAMBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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
      ''' The parent is handed to the base constructor; BV_DATNAMBERTable.CreateChildTables builds
      ''' this table through this overload, passing itself.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_DATNAMBERView.BV_DATNAMBERTable)
        MyBase.New("DATNAMBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DATNAMBERTable())
      End Function


      ''' <summary>
      ''' The five value columns are added in the same order in which CreateColumns binds them into
      ''' the view.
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

      ''' <summary>
      ''' Gives a new row its RowIdentifier as key. Rows created through the parent's DATNAMBER_Row
      ''' then have that key replaced by a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result([PrimaryKeyColumn]) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DATNAMBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(DATNAMBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports Peer, unlike the parent table, which reports ViewPeer.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Peer
        End Get
      End Property


      ''' <summary>
      ''' Typed row whose accessors cast _container to DATNAMBERTable, so it only works inside that
      ''' table.
      ''' </summary>
      Public Class DATNAMBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_DATNAMBERView.DATNAMBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, DATNAMBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, DATNAMBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE and VALUEDB are the columns that the parent's DATNAM_DESC and DATNAM read. The
        ''' parent row's properties never touch VALUEFIC, VALUEQMODE or VALUEINFOCONDPARAM.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by the parent's DATNAM. DATNAM's setter writes it together with VALUE.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, DATNAMBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATNAMBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same layout and behaviour as DATNAMBERTable, under the name DATVERZBER. BV_DATNAMBERTable's
    ''' constructor and CreateColumns both look the table up by that name.
    ''' </summary>
    Public Class DATVERZBERTable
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
      ''' Used only by Clone, with the same eight columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("DATVERZBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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
      ''' Created with Me from BV_DATNAMBERTable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_DATNAMBERView.BV_DATNAMBERTable)
        MyBase.New("DATVERZBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New DATVERZBERTable())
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
      ''' Sets the RowIdentifier key, which DATVERZBER_Row overwrites with a GUID for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result([PrimaryKeyColumn]) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New DATVERZBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(DATVERZBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Peer
        End Get
      End Property


      ''' <summary>
      ''' Accessors cast _container to DATVERZBERTable, so the row only works inside that table.
      ''' </summary>
      Public Class DATVERZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_DATNAMBERView.DATVERZBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, DATVERZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, DATVERZBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE feeds the parent's DATVERZ_DESC; VALUEDB below feeds DATVERZ.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, DATVERZBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, DATVERZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Same layout and behaviour as DATNAMBERTable, under the name FRSTREGBER, the third child
    ''' linked to BV_DATNAMBERTable.
    ''' </summary>
    Public Class FRSTREGBERTable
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
      ''' Used only by Clone, with the same eight columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FRSTREGBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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
      ''' Created with Me from BV_DATNAMBERTable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_DATNAMBERView.BV_DATNAMBERTable)
        MyBase.New("FRSTREGBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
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

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FRSTREGBERTable())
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
      ''' Sets the RowIdentifier key, which FRSTREGBER_Row overwrites with a GUID for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result([PrimaryKeyColumn]) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FRSTREGBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(FRSTREGBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.Peer
        End Get
      End Property


      ''' <summary>
      ''' Accessors cast _container to FRSTREGBERTable, so the row only works inside that table.
      ''' </summary>
      Public Class FRSTREGBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_DATNAMBERView.FRSTREGBERTable)
          MyBase.New(table)
        End Sub


        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, FRSTREGBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, FRSTREGBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE feeds the parent's FRSTREG_DESC; VALUEDB below feeds FRSTREG.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, FRSTREGBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, FRSTREGBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class BV_DATNAMBERRowView
      Inherits ModelRowView


      ''' <summary>
      ''' Each property reads or writes one view column through the BV_DATNAMBERView held in
      ''' _container. The DisplayName attributes label the VALUE columns as *_DESC and the VALUEDB
      ''' columns by the bare table name, matching the description/code split of DATNAM and
      ''' DATNAM_DESC on the table row.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATNAMBER_DESC")>
      Public Property DATNAMBER_VALUE() As String
        Get
          ' The cast requires this row view to belong to a BV_DATNAMBERView; the view's NewRow
          ' passes itself for every wrapper it builds.
          Return [Get](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATNAMBER_VALUEFIC")>
      Public Property DATNAMBER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATNAMBER_VALUEQMODE")>
      Public Property DATNAMBER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATNAMBER_VALUEINFOCONDPARAM")>
      Public Property DATNAMBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Code column. This setter passes the value to the VALUEDB view column alone, with no
      ''' comparison and no matching write to DATNAMBER_VALUE, unlike DATNAM on the table row.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATNAMBER")>
      Public Property DATNAMBER_VALUEDB() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATNAMBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Description column of the DATVERZBER child, labelled DATVERZBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATVERZBER_DESC")>
      Public Property DATVERZBER_VALUE() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATVERZBER_VALUEFIC")>
      Public Property DATVERZBER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATVERZBER_VALUEQMODE")>
      Public Property DATVERZBER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DATVERZBER_VALUEINFOCONDPARAM")>
      Public Property DATVERZBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Code column of the DATVERZBER child. Setting it writes only this view column, with no
      ''' write to DATVERZBER_VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("DATVERZBER")>
      Public Property DATVERZBER_VALUEDB() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).DATVERZBER_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Description column of the FRSTREGBER child, labelled FRSTREGBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("FRSTREGBER_DESC")>
      Public Property FRSTREGBER_VALUE() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FRSTREGBER_VALUEFIC")>
      Public Property FRSTREGBER_VALUEFIC() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FRSTREGBER_VALUEQMODE")>
      Public Property FRSTREGBER_VALUEQMODE() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FRSTREGBER_VALUEINFOCONDPARAM")>
      Public Property FRSTREGBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Code column of the FRSTREGBER child. Setting it writes only this view column, with no
      ''' write to FRSTREGBER_VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("FRSTREGBER")>
      Public Property FRSTREGBER_VALUEDB() As String
        Get
          Return [Get](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, BV_DATNAMBERView).FRSTREGBER_VALUEDBColumn, value)
        End Set
      End Property
    End Class

  End Class

End Namespace
