' Builds a model view over the parent table BV_GEBONRBER and its two child tables, GEBONRBER and
' GRUIDBER, each linked to the parent through the child's REFPKEY and the parent's PKEY.
' BV_GEBONRBERTable creates the child tables and the relations. CreateView picks a view
' constructor from the runtime type of the parent row. CreateColumns then maps five string columns
' of each child into view columns with prefixed names, and BV_GEBONRBERRowView reads and writes
' through them. Parent rows reach their child rows through GEBONRBER_Row and GRUIDBER_Row, which
' find or add the child row whose REFPKEY equals the parent's PKEY. In every table constructor the
' column objects must exist before AddColumns runs, and in the parent constructor the child tables
' must exist before the relations name their columns.
Imports PatConstants

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.RTYP

Namespace BaseTypes.P6.RTYP

  Partial Public Class BV_GEBONRBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view column fields stay Nothing until CreateColumns runs. BV_GEBONRBERRowView reads
    ''' them directly through its container, so any row view access before CreateColumns passes
    ''' Nothing as the column.
    ''' </summary>
    Protected _GEBONRBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GEBONRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GEBONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GEBONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GEBONRBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The GRUIDBER fields repeat the GEBONRBER set with the same five suffixes, but they wrap the
    ''' columns of the GRUIDBER child table.
    ''' </summary>
    Protected _GRUIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GRUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GRUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GRUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRUIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over a whole table with no parent row. Every constructor passes the same view
    ''' name, "RTYP_BV_GEBONRBER", to the base.
    ''' </summary>
    Public Sub New(ByVal mt As BV_GEBONRBERTable)
      MyBase.New("RTYP_BV_GEBONRBER", mt)

    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of the parent.
    ''' BV_GEBONRBERTable.CreateView chooses among them by testing the runtime type of the row it
    ''' receives.
    ''' </summary>
    Public Sub New(ByVal parentRow As RTYPView.RTYPRowView, ByVal relation As ModelRelation)
      MyBase.New("RTYP_BV_GEBONRBER", parentRow, relation)

    End Sub
    Public Sub New(ByVal parentRow As RTYPView.RTYPTable.RTYPRow, ByVal relation As ModelRelation)
      MyBase.New("RTYP_BV_GEBONRBER", parentRow, relation)

    End Sub
    ''' <summary>
    ''' Takes a row view of this same view type as parent, so a BV_GEBONRBER view can be nested
    ''' under one of its own row views.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_GEBONRBERView.BV_GEBONRBERRowView, ByVal relation As ModelRelation)
      MyBase.New("RTYP_BV_GEBONRBER", parentRow, relation)

    End Sub
    ''' <summary>
    ''' Raw-row counterpart of the constructor above, used when the parent is a BV_GEBONRBERRow
    ''' rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_GEBONRBERTable.BV_GEBONRBERRow, ByVal relation As ModelRelation)
      MyBase.New("RTYP_BV_GEBONRBER", parentRow, relation)

    End Sub


    ''' <summary>
    ''' The lookup keys "GEBONRBER" and "GRUIDBER" are the same strings the child table constructors
    ''' pass to MyBase.New. The CType casts need each stored entry to be exactly that table type, or
    ''' an InvalidCastException is thrown.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Ein Kompletten TableClone aller Objekte holen
      Dim GEBONRBER As GEBONRBERTable = CType(_tables.Value("GEBONRBER"), GEBONRBERTable)
      Dim GRUIDBER As GRUIDBERTable = CType(_tables.Value("GRUIDBER"), GRUIDBERTable)

      ' GEBONRBER
      _GEBONRBER_VALUEColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUE", GEBONRBER.VALUEColumn) : Me.Columns.Add(_GEBONRBER_VALUEColumn)
      ' Both child tables have columns with identical names (VALUE, VALUEFIC, and so on), so each
      ' view column is prefixed with its table name to keep the view's names distinct. Each
      ' statement assigns the field and adds the column to Me.Columns, joined by a colon.
      _GEBONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEFIC", GEBONRBER.VALUEFICColumn) : Me.Columns.Add(_GEBONRBER_VALUEFICColumn)
      _GEBONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEQMODE", GEBONRBER.VALUEQMODEColumn) : Me.Columns.Add(_GEBONRBER_VALUEQMODEColumn)
      _GEBONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEINFOCONDPARAM", GEBONRBER.VALUEINFOCONDPARAMColumn) : Me.Columns.Add(_GEBONRBER_VALUEINFOCONDPARAMColumn)
      _GEBONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("GEBONRBER_VALUEDB", GEBONRBER.VALUEDBColumn) : Me.Columns.Add(_GEBONRBER_VALUEDBColumn)

      ' GRUIDBER
      _GRUIDBER_VALUEColumn = New ModelColumn(Of String, String)("GRUIDBER_VALUE", GRUIDBER.VALUEColumn) : Me.Columns.Add(_GRUIDBER_VALUEColumn)
      ' The GRUIDBER columns follow the same pattern, taking their source columns from the
      ' GRUIDBER child table.
      _GRUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("GRUIDBER_VALUEFIC", GRUIDBER.VALUEFICColumn) : Me.Columns.Add(_GRUIDBER_VALUEFICColumn)
      _GRUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRUIDBER_VALUEQMODE", GRUIDBER.VALUEQMODEColumn) : Me.Columns.Add(_GRUIDBER_VALUEQMODEColumn)
      _GRUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRUIDBER_VALUEINFOCONDPARAM", GRUIDBER.VALUEINFOCONDPARAMColumn) : Me.Columns.Add(_GRUIDBER_VALUEINFOCONDPARAMColumn)
      _GRUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("GRUIDBER_VALUEDB", GRUIDBER.VALUEDBColumn) : Me.Columns.Add(_GRUIDBER_VALUEDBColumn)
    End Sub

    ' GEBONRBER
    Public ReadOnly Property GEBONRBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        ' Like every accessor below, it returns the field filled by CreateColumns, so it yields
        ' Nothing before that method has run.
        Return _GEBONRBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GEBONRBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _GEBONRBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GEBONRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _GEBONRBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GEBONRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _GEBONRBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GEBONRBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _GEBONRBER_VALUEDBColumn
      End Get
    End Property

    ' GRUIDBER
    Public ReadOnly Property GRUIDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _GRUIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property GRUIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _GRUIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property GRUIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _GRUIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property GRUIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _GRUIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property GRUIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _GRUIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_GEBONRBERRowView. DirectCast throws if the inner row is not a
    ''' BV_GEBONRBERRow, so this view works only over rows produced by BV_GEBONRBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_GEBONRBERRowView(Me, DirectCast(innerRow, BV_GEBONRBERTable.BV_GEBONRBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow returns, BV_GEBONRBERRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_GEBONRBERRowView)
      End Get
    End Property

    ''' <summary>BV_GEBONRBERTable is a Model-Class for the dataset-table BV_GEBONRBER</summary>
    ''' <remarks>In this class are saved all data, columns-definitions and informations of the referencing columns.
    ''' Database name  : BV_GEBONRBER
    ''' </remarks>
    Public Class BV_GEBONRBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>PKEY have the property Pkey = True</summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)

      ''' <summary>REFPKEY have no property and be copies to BV_GEBONRBER.REFPKEYColumn</summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>IDX have no property and be copies to BV_GEBONRBER.IDXColumn</summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)


      ''' <remarks>This is the common constructor, used for the automatic copy (Clone).</remarks>
      Protected Sub New()
        ' The parameterless constructor is used only by Clone. It gives no parent table and,
        ' unlike the public constructor, neither creates child tables nor adds relations.
        MyBase.New("BV_GEBONRBER")

        ' IsPKey marks PKEY as the key column. The REFPKEY columns of both child tables hold this
        ' value to point back at their parent row.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        ' InitClass runs last, after all three columns are in the collection.
        InitClass()
      End Sub

      ''' <summary>
      ''' The public constructor attaches this table under an RTYPTable. It then builds the columns,
      ''' the child tables and the two relations, in that order.
      ''' </summary>
      Public Sub New(ByVal parentTable As RTYPView.RTYPTable)
        MyBase.New("BV_GEBONRBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        ' Child-Tables erzeugen
        CreateChildTables()

        ' add Relations, config Name and Table and Column
        CreateRelation("BV_GEBONRBER_GEBONRBER", Columns.Column("PKEY"), Column("GEBONRBER", "REFPKEY"), True)
        ' Both relations join this table's PKEY to a child's REFPKEY. Column("GEBONRBER",
        ' "REFPKEY") and Column("GRUIDBER", "REFPKEY") look up the child tables by name, so
        ' CreateChildTables must already have run.
        CreateRelation("BV_GEBONRBER_GRUIDBER", Columns.Column("PKEY"), Column("GRUIDBER", "REFPKEY"), True)

        ' InitClass comes after the relations, so it sees the complete structure of columns,
        ' children and relations.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone builds a bare table through the protected constructor and hands it to InitClone.
      ''' That constructor itself adds only the three columns, with no child tables and no
      ''' relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_GEBONRBERTable())
      End Function

      ''' <summary>
      ''' Adds the columns in the order PKEY, REFPKEY, IDX. The constructors call this only after
      ''' all three column fields are assigned.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)

      End Sub

      ''' <summary>
      ''' Overridable, so a subclass can change which children are built. The locals are not used
      ''' after construction; each child receives Me as its parent table through its constructor.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        ' add Child-Tables

        Dim GEBONRBER As New GEBONRBERTable(Me) 
        Dim GRUIDBER As New GRUIDBERTable(Me) 

      End Sub

      ''' <summary>
      ''' A missing parent row yields a view over the whole table. Each following branch casts to
      ''' exactly the type it has just tested, so the casts cannot fail. A parent of any other type
      ''' is handed to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_GEBONRBERView(Me)
        ElseIf TypeOf parentRow Is RTYPView.RTYPRowView Then
          Return New BV_GEBONRBERView(DirectCast(parentRow, RTYPView.RTYPRowView), parentRelation)
        ElseIf TypeOf parentRow Is RTYPView.RTYPTable.RTYPRow Then
          Return New BV_GEBONRBERView(DirectCast(parentRow, RTYPView.RTYPTable.RTYPRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_GEBONRBERRowView Then
          Return New BV_GEBONRBERView(DirectCast(parentRow, BV_GEBONRBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_GEBONRBERTable.BV_GEBONRBERRow Then
          Return New BV_GEBONRBERView(DirectCast(parentRow, BV_GEBONRBERTable.BV_GEBONRBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so a row made by NewRow starts
      ''' with PKEY equal to its identifier. Child rows created through GEBONRBER_Row or
      ''' GRUIDBER_Row later overwrite that value with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return (result)
      End Function

      ''' <summary>
      ''' Every new row passes through InitRow before it is returned, so callers receive it with its
      ''' key already set. The row is not yet added to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_GEBONRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_GEBONRBERRow)
        End Get
      End Property

      ''' <summary>
      ''' This table reports ParentTable, while both child tables report DataTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.ParentTable
        End Get
      End Property

      ''' <summary>
      ''' Each typed accessor casts _container to BV_GEBONRBERTable to reach the column field. The
      ''' row must therefore belong to a table of that type.
      ''' </summary>
      Public Class BV_GEBONRBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_GEBONRBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Child rows are found by matching their REFPKEY to the current PKEY. If PKEY changes
        ''' after children exist, GEBONRBER_Row and GRUIDBER_Row no longer find them and add new
        ''' child rows.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BV_GEBONRBERTable).PKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BV_GEBONRBERTable).PKEYColumn, value)
          End Set
      End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, BV_GEBONRBERTable).REFPKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, BV_GEBONRBERTable).REFPKEYColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' IDX is the only Int32 column. No code in this file sets it.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return MyBase.Get(Of Int32)(CType(_container, BV_GEBONRBERTable).IDXColumn)
          End Get
          Set (ByVal value As Int32)
            MyBase.Set(Of Int32)(CType(_container, BV_GEBONRBERTable).IDXColumn, value)
          End Set
      End Property


        ''' <summary>GEBONRBER_Row returns the row of the dataset-table GEBONRBER for this row; a new one is added if none exists</summary>
        ''' <remarks>Database name  : GEBONRBER</remarks>
        Public ReadOnly Property GEBONRBER_Row() As BV_GEBONRBERView.GEBONRBERTable.GEBONRBERRow
          Get
            ' Gets the GEBONRBER child table for this row and casts it to the GEBONRBERTable type
            ' declared in this view.
            Dim tab As BV_GEBONRBERView.GEBONRBERTable = CType(GetSafeChildTableProperties("GEBONRBER"), BV_GEBONRBERView.GEBONRBERTable)

            ' find rows in this table with current PKEY
            Dim rows As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)

            ' Vorhandene Zeile verwenden, falls eine gefunden wurde
            If rows.Count <> 0 Then
              ' Only the first match is used. If several GEBONRBER rows carry this parent's PKEY,
              ' the others are never returned here.
              Return CType(rows(0), BV_GEBONRBERView.GEBONRBERTable.GEBONRBERRow)
            Else
              ' Andernsfalls neue Zeile erstellen
              Dim result As BV_GEBONRBERView.GEBONRBERTable.GEBONRBERRow = CType(tab.NewRow(), BV_GEBONRBERView.GEBONRBERTable.GEBONRBERRow)

              ' Replaces the RowIdentifier that InitRow put into PKEY with a new GUID. Format "N"
              ' gives 32 hex digits with no hyphens.
              result.PKEY = System.Guid.NewGuid().ToString("N")

              ' Linking the new row to this parent's PKEY is what lets a later lookup by the same
              ' PKEY find it instead of creating another row.
              result.REFPKEY = PKEY

              ' Add row to end of collection
              tab.AddRow(result)

              ' The getter has a side effect: reading GEBONR or GEBONR_DESC on a parent with no
              ' GEBONRBER row adds an empty one to the child table.
              Return result
            End If
          End Get
        End Property

        ''' <remarks>BV_GEBONRBER_GEBONRBER, Col:VALUEDB to Col:VALUEDB</remarks>
        Public Property GEBONR() As String
          Get
            ' Returns VALUEDB of the child row, creating the row first if none exists.
            Return GEBONRBER_Row.VALUEDB
          End Get

          Set
            ' Zeile suchen bzw. neu erzeugen
            Dim rowRow As GEBONRBERTable.GEBONRBERRow = GEBONRBER_Row

            ' Writes only when Compare.String reports a difference, and then writes the same value
            ' to both VALUEDB and VALUE. Example: if VALUEDB holds "B" and GEBONR is set to "A",
            ' both columns become "A" and GEBONR_DESC returns "A". Setting "A" again writes
            ' nothing, although the child row is still created if it was missing.
            If CommonFunctions.Compare.String(rowRow.VALUEDB, value) = False Then
              ' Checkwert über alle Spalten verteilen

              rowRow.VALUEDB = value
              ' Because VALUE gets the same text as VALUEDB, GEBONR_DESC matches GEBONR after
              ' every change made through this setter.
              rowRow.VALUE = value
            End If
          End Set
        End Property

        ''' <remarks>BV_GEBONRBER_GEBONRBER, Col:VALUE to Col:VALUE</remarks>
        Public ReadOnly Property GEBONR_DESC() As String
          Get
            ' Read-only view of the child's VALUE column. It too creates the child row when none
            ' exists.
            Return GEBONRBER_Row.VALUE
          End Get
        End Property
        ''' <summary>GRUIDBER_Row returns the row of the dataset-table GRUIDBER for this row; a new one is added if none exists</summary>
        ''' <remarks>Database name  : GRUIDBER</remarks>
        Public ReadOnly Property GRUIDBER_Row() As BV_GEBONRBERView.GRUIDBERTable.GRUIDBERRow
          Get
            ' Same find-or-create lookup as GEBONRBER_Row, but over the GRUIDBER child table.
            Dim tab As BV_GEBONRBERView.GRUIDBERTable = CType(GetSafeChildTableProperties("GRUIDBER"), BV_GEBONRBERView.GRUIDBERTable)

            ' find rows in this table with current PKEY
            Dim rows As ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)

            ' Vorhandene Zeile verwenden, falls eine gefunden wurde
            If rows.Count <> 0 Then
              ' As for GEBONRBER, only the first GRUIDBER row matching this PKEY is returned.
              Return CType(rows(0), BV_GEBONRBERView.GRUIDBERTable.GRUIDBERRow)
            Else
              ' Andernsfalls neue Zeile erstellen
              Dim result As BV_GEBONRBERView.GRUIDBERTable.GRUIDBERRow = CType(tab.NewRow(), BV_GEBONRBERView.GRUIDBERTable.GRUIDBERRow)

              ' The new child gets a GUID key in "N" format, overwriting the one InitRow set.
              result.PKEY = System.Guid.NewGuid().ToString("N")

              ' Points the new GRUIDBER row back at this parent, so later reads find it.
              result.REFPKEY = PKEY

              ' Add row to end of collection
              tab.AddRow(result)

              ' Any read of GRU or GRU_DESC on a parent with no GRUIDBER row adds one.
              Return result
            End If
          End Get
        End Property

        ''' <remarks>BV_GEBONRBER_GRUIDBER, Col:VALUEDB to Col:VALUEDB</remarks>
        Public Property GRU() As String
          Get
            ' Returns VALUEDB of the GRUIDBER child row.
            Return GRUIDBER_Row.VALUEDB
          End Get

          Set
            ' Zeile suchen bzw. neu erzeugen
            Dim rowRow As GRUIDBERTable.GRUIDBERRow = GRUIDBER_Row

            ' Like GEBONR, this writes VALUEDB and VALUE together, and only when Compare.String
            ' finds them different.
            If CommonFunctions.Compare.String(rowRow.VALUEDB, value) = False Then
              ' Checkwert über alle Spalten verteilen

              rowRow.VALUEDB = value
              ' Keeps GRU_DESC equal to the value last written through GRU.
              rowRow.VALUE = value
            End If
          End Set
        End Property

        ''' <remarks>BV_GEBONRBER_GRUIDBER, Col:VALUE to Col:VALUE</remarks>
        Public ReadOnly Property GRU_DESC() As String
          Get
            ' Exposes VALUE of the GRUIDBER row, creating that row if needed.
            Return GRUIDBER_Row.VALUE
          End Get
        End Property

      End Class 'BV_GEBONRBERRow

    End Class 'BV_GEBONRBERTable

    ''' <summary>GEBONRBERTable is a Model-Class for the dataset-table GEBONRBER</summary>
    ''' <remarks>In this class are saved all data, columns-definitions and informations of the referencing columns.
    ''' Database name  : GEBONRBER
    ''' </remarks>
    Public Class GEBONRBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>PKEY have the property Pkey = True</summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)

      ''' <summary>REFPKEY; Relation from Column GEBONRBER.REFPKEY to BV_GEBONRBER.PKEY</summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>IDX have no property and be copies to GEBONRBER.IDXColumn</summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)

      ''' <summary>VALUE have no property and be copies to GEBONRBER.VALUEColumn</summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)

      ''' <summary>VALUEFIC have no property and be copies to GEBONRBER.VALUEFICColumn</summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

      ''' <summary>VALUEQMODE have no property and be copies to GEBONRBER.VALUEQMODEColumn</summary>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

      ''' <summary>VALUEINFOCONDPARAM have no property and be copies to GEBONRBER.VALUEINFOCONDPARAMColumn</summary>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

      ''' <summary>VALUEDB have no property and be copies to GEBONRBER.VALUEDBColumn</summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


      ''' <remarks>This is the common constructor, used for the automatic copy (Clone).</remarks>
      Protected Sub New()
        ' The protected constructor is used only by Clone. It builds all eight column objects
        ' before AddColumns, as the constructor comment requires.
        MyBase.New("GEBONRBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 
        VALUEColumn = New ModelColumn(Of String)("VALUE") 
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Called from BV_GEBONRBERTable.CreateChildTables with the parent table. No relations are
      ''' created here; the parent adds the GEBONRBER relation after constructing this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_GEBONRBERView.BV_GEBONRBERTable)
        MyBase.New("GEBONRBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 
        VALUEColumn = New ModelColumn(Of String)("VALUE") 
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the clone starts without the parent table
      ''' that the public constructor receives.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GEBONRBERTable())
      End Function

      ''' <summary>
      ''' Adds all eight columns. Each must already be assigned, since Columns.Add receives the
      ''' field values directly.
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
      ''' Sets the new row's key to its RowIdentifier. Rows created by the parent's GEBONRBER_Row
      ''' replace this with a GUID straight afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return (result)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GEBONRBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GEBONRBERRow)
        End Get
      End Property

      ''' <summary>
      ''' DataTable marks this as a child of BV_GEBONRBERTable, which reports ParentTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.DataTable
        End Get
      End Property

      ''' <summary>
      ''' Its accessors cast _container to GEBONRBERTable, so the row must belong to a table of that
      ''' type.
      ''' </summary>
      Public Class GEBONRBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As GEBONRBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).PKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).PKEYColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' REFPKEY holds the parent's PKEY. The parent searches the index on this column to find
        ''' the child row.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).REFPKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).REFPKEYColumn, value)
          End Set
      End Property

        Public Property IDX() As Int32
          Get
            Return MyBase.Get(Of Int32)(CType(_container, GEBONRBERTable).IDXColumn)
          End Get
          Set (ByVal value As Int32)
            MyBase.Set(Of Int32)(CType(_container, GEBONRBERTable).IDXColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' The parent's GEBONR setter writes VALUE together with VALUEDB. The row view's
        ''' GEBONRBER_VALUE writes VALUE alone.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).VALUEColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).VALUEColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' No code in this file gives VALUEFIC a value except the matching row view property
        ''' GEBONRBER_VALUEFIC.
        ''' </summary>
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).VALUEFICColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).VALUEFICColumn, value)
          End Set
      End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).VALUEQMODEColumn, value)
          End Set
      End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' VALUEDB is what the parent's GEBONR getter returns.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GEBONRBERTable).VALUEDBColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GEBONRBERTable).VALUEDBColumn, value)
          End Set
      End Property

      End Class 'GEBONRBERRow

    End Class 'GEBONRBERTable

    ''' <summary>GRUIDBERTable is a Model-Class for the dataset-table GRUIDBER</summary>
    ''' <remarks>In this class are saved all data, columns-definitions and informations of the referencing columns.
    ''' Database name  : GRUIDBER
    ''' </remarks>
    Public Class GRUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>PKEY have the property Pkey = True</summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)

      ''' <summary>REFPKEY; Relation from Column GRUIDBER.REFPKEY to BV_GEBONRBER.PKEY</summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>IDX have no property and be copies to GRUIDBER.IDXColumn</summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)

      ''' <summary>VALUE have no property and be copies to GRUIDBER.VALUEColumn</summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)

      ''' <summary>VALUEFIC have no property and be copies to GRUIDBER.VALUEFICColumn</summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

      ''' <summary>VALUEQMODE have no property and be copies to GRUIDBER.VALUEQMODEColumn</summary>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

      ''' <summary>VALUEINFOCONDPARAM have no property and be copies to GRUIDBER.VALUEINFOCONDPARAMColumn</summary>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

      ''' <summary>VALUEDB have no property and be copies to GRUIDBER.VALUEDBColumn</summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


      ''' <remarks>This is the common constructor, used for the automatic copy (Clone).</remarks>
      Protected Sub New()
        ' The GRUIDBER table follows the GEBONRBER pattern exactly: eight columns, built before
        ' AddColumns runs.
        MyBase.New("GRUIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 
        VALUEColumn = New ModelColumn(Of String)("VALUE") 
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Created by the parent's CreateChildTables. The relation from BV_GEBONRBER.PKEY to this
      ''' REFPKEY is added by the parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_GEBONRBERView.BV_GEBONRBERTable)
        MyBase.New("GRUIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True} 
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY") 
        IDXColumn = New ModelColumn(Of Int32)("IDX") 
        VALUEColumn = New ModelColumn(Of String)("VALUE") 
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC") 
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE") 
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM") 
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB") 

        ' Wichtig: die Spalten dürfen erst NACH(!) dem erzeugen von Pkey/Fkey hinzugefügt werden!
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' A clone made here has no parent table, because it is built through the protected
      ''' constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New GRUIDBERTable())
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
      ''' As in the other tables, a new row's key starts as its RowIdentifier. GRUIDBER_Row then
      ''' overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return (result)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New GRUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(GRUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Child table kind, as for GEBONRBER.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.DataTable
        End Get
      End Property

      ''' <summary>
      ''' Accessors cast _container to GRUIDBERTable to reach their columns.
      ''' </summary>
      Public Class GRUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As GRUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).PKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).PKEYColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' REFPKEY holds the parent's PKEY. GRUIDBER_Row looks rows up by this column.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).REFPKEYColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).REFPKEYColumn, value)
          End Set
      End Property

        Public Property IDX() As Int32
          Get
            Return MyBase.Get(Of Int32)(CType(_container, GRUIDBERTable).IDXColumn)
          End Get
          Set (ByVal value As Int32)
            MyBase.Set(Of Int32)(CType(_container, GRUIDBERTable).IDXColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' The parent's GRU setter writes VALUE together with VALUEDB.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).VALUEColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).VALUEColumn, value)
          End Set
      End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).VALUEFICColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).VALUEFICColumn, value)
          End Set
      End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).VALUEQMODEColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).VALUEQMODEColumn, value)
          End Set
      End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
      End Property

        ''' <summary>
        ''' VALUEDB is the value the parent's GRU getter returns.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, GRUIDBERTable).VALUEDBColumn)
          End Get
          Set (ByVal value As String)
            MyBase.Set(Of String)(CType(_container, GRUIDBERTable).VALUEDBColumn, value)
          End Set
      End Property

      End Class 'GRUIDBERRow

    End Class 'GRUIDBERTable

    ''' <summary> BV_GEBONRBERRowView is a Model-Class for the dataset-rowview BV_GEBONRBER</summary>
    ''' <remarks>In this class are save all data, columns-definitions and informations of the referencing columns.
    ''' Database name  : BV_GEBONRBER
    ''' </remarks>
    Partial Public Class BV_GEBONRBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName differs from the property name. VALUE is shown as "GEBONRBER_DESC", in
      ''' line with GEBONR_DESC on the table row, which also reads VALUE.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("GEBONRBER_DESC")>
      Public Property GEBONRBER_VALUE() As String
        Get
          ' The nested class reads the view's protected column field through DirectCast. This
          ' requires _container to be a BV_GEBONRBERView.
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEColumn)
        End Get
        Set (ByVal value As String)
          ' Unlike the table row's GEBONR setter, this writes VALUE only and leaves VALUEDB
          ' unchanged.
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GEBONRBER_VALUEFIC")>
      Public Property GEBONRBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEFICColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEFICColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GEBONRBER_VALUEQMODE")>
      Public Property GEBONRBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEQMODEColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GEBONRBER_VALUEINFOCONDPARAM")>
      Public Property GEBONRBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown as "GEBONRBER", in line with the GEBONR property, which also reads
      ''' VALUEDB.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("GEBONRBER")>
      Public Property GEBONRBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEDBColumn)
        End Get
        Set (ByVal value As String)
          ' Writing VALUEDB here does not copy it into VALUE, so the two columns can differ after
          ' an edit through the row view.
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GEBONRBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE of the GRUIDBER child is shown as "GRUIDBER_DESC", in line with GRU_DESC.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("GRUIDBER_DESC")>
      Public Property GRUIDBER_VALUE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEColumn)
        End Get
        Set (ByVal value As String)
          ' Writes VALUE alone, without the paired VALUEDB update that GRU performs.
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GRUIDBER_VALUEFIC")>
      Public Property GRUIDBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEFICColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GRUIDBER_VALUEQMODE")>
      Public Property GRUIDBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEQMODEColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <Global.System.ComponentModel.DisplayName("GRUIDBER_VALUEINFOCONDPARAM")>
      Public Property GRUIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set (ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB of the GRUIDBER child is shown as "GRUIDBER", in line with GRU.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("GRUIDBER")>
      Public Property GRUIDBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEDBColumn)
        End Get
        Set (ByVal value As String)
          ' Sets VALUEDB alone. VALUE keeps its previous text unless it is written separately.
          Me.Set(Of String)(DirectCast(_container, BV_GEBONRBERView)._GRUIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  'BV_GEBONRBERView
End Namespace
