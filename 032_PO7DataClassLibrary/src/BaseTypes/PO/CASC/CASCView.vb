' Defines the CASC table model, two companion tables (USERDATZUIDBER and USERDATAENIDBER) that
' hang under each CASC record, and a view that exposes the CASC columns under CASC_-prefixed
' names. A CASCTable built from a document creates these companion tables and a CASCST01 table. It
' then links each of them to itself through a relation from CASC.PKEY to the child's REFPKEY.
' CASCRow finds its children by querying the child table's REFPKEY index with its own PKEY, and
' its single-row accessors add a child with a fresh GUID key when none exists, so even reading
' Author or LastModifiedBy can add rows. Author and LastModifiedBy keep their value in both
' VALUEDB and VALUE of the matching companion row. The view wraps each CASCRow in a CASCRowView,
' whose properties read and write through the view columns that CreateColumns maps onto the table
' columns.
Namespace BaseTypes.PO.CASC
  ''' <summary>
  ''' View over the CASC table. Its constructors build a new CASCTable for a document, take an
  ''' existing table, or bind to the CASC rows reached from a parent row through a relation.
  ''' </summary>
  Public Class CASCView
    Inherits ObroFen.Data.Specialized.ModelView

    ' Columns from Table 'CASC'


    Protected _CASC_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' View column wrapping the table's primary key column PKEY. Like the field above, it is filled
    ''' only by CreateColumns.
    ''' </summary>
    Protected _CASC_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds a fresh CASCTable for the document, which also creates the child tables and
    ''' relations, and then views that table.
    ''' </summary>
    Public Sub New(ByVal document As CASCDocument)
      Me.New(New CASCTable(document))
    End Sub

    ''' <summary>
    ''' Views the given table under the name "CASC". CreateColumns fetches the table from _tables
    ''' under the same string key.
    ''' </summary>
    Public Sub New(ByVal mt As CASCTable)
      MyBase.New("CASC", mt)
    End Sub

    ''' <summary>
    ''' Binds the view to the CASC rows reached from a parent row view through the given relation.
    ''' The next overload does the same starting from a plain CASCRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As CASCView.CASCRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("CASC", parentRow, relation)
    End Sub


    Public Sub New(ByVal parentRow As CASCView.CASCTable.CASCRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("CASC", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Maps each view column onto a column of the underlying CASCTable. CASCRowView reaches the
    ''' table data only through the fields set here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' DirectCast requires the table stored under "CASC" to be a CASCTable. Any other type raises
      ' InvalidCastException before any column is created.
      Dim t = DirectCast(_tables.Value("CASC"), CASCTable)
      ' Each view column gets the CASC_ prefix on its name and wraps the table column it reads
      ' from. Both remaining constructor arguments are passed as Nothing.
      _CASC_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CASC_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
      ' Adding BEZEICHNUNG first puts it before PKEY in the view, the reverse of the order the
      ' table's AddColumns uses.
      Me.Columns.Add(_CASC_BEZEICHNUNGColumn)
      _CASC_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CASC_PKEY", t.PKEYColumn, Nothing, Nothing)
      Me.Columns.Add(_CASC_PKEYColumn)
    End Sub


    ''' <summary>
    ''' Read-only access used by CASCRowView, which looks the column up through its container view.
    ''' </summary>
    Public ReadOnly Property CASC_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CASC_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property CASC_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CASC_PKEYColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a CASCRowView bound to this view. The CType demands a CASCRow,
    ''' so a row of another table type raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New CASCView.CASCRowView(Me, CType(innerRow, CASCView.CASCTable.CASCRow))
    End Function

    ' Row Types of Table 'CASC'
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CASCView.CASCRowView)
      End Get
    End Property


    ''' <summary>
    ''' CASC Tabelle
    ''' </summary>
    Public Class CASCTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' The column objects are public read-only fields so CASCRow and the view can reach them
      ''' directly instead of looking them up by name. Each constructor creates its own instances.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Called by Clone. It sets up the same two columns as the document constructor but passes no
      ''' document and creates no child tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CASC")
        ' PKEY is the only column in this table flagged as the primary key.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Order matters here. Columns must be in Columns before the relations look up PKEY by name,
      ''' and the child tables must exist before MyBase.Column can resolve their REFPKEY columns by
      ''' table name.
      ''' </summary>
      Public Sub New(ByVal document As CASCDocument)
        MyBase.New("CASC", document)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        AddColumns()
        ' Creates CASCST01, USERDATZUIDBER and USERDATAENIDBER under this table; the three
        ' relations below depend on them.
        CreateChildTables()
        ' Each relation joins CASC.PKEY to the child's REFPKEY. CASCRow's accessors use the same
        ' pair when they query the child index with their own PKEY.
        CreateRelation("CASC_CASCST01", Me.Columns.Column("PKEY"), MyBase.Column("CASCST01", "REFPKEY"), True)
        CreateRelation("CASC_USERDATZUIDBER", Me.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("CASC_USERDATAENIDBER", Me.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        InitClass()
      End Sub


      ''' <summary>
      ''' Clones through the protected constructor, so the copy gets its own new column objects
      ''' rather than sharing this table's fields.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CASCView.CASCTable())
      End Function


      ''' <summary>
      ''' Shared by both constructors. The order of the Add calls fixes the order of the columns in
      ''' Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(BEZEICHNUNGColumn)
      End Sub


      ''' <summary>
      ''' The new tables are not kept in these locals beyond this method. Each receives this table
      ''' as its parent through its constructor, and the relation setup that follows finds them by
      ''' table name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim dmyCASCST01Table = New CASCST01View.CASCST01Table(Me)
        Dim dmyUSERDATZUIDBERTable = New CASCView.USERDATZUIDBERTable(Me)
        Dim dmyUSERDATAENIDBERTable = New CASCView.USERDATAENIDBERTable(Me)
      End Sub


      ''' <summary>
      ''' Returns a view over this whole table through CASCView's table constructor. Neither
      ''' argument is used.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New CASCView(Me)
      End Function


      ''' <summary>
      ''' New CASC rows start with the shared initial primary key value of the base table type. The
      ''' companion tables instead seed their key from the row's RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function


      ''' <summary>
      ''' Builds and initialises a row but does not add it. Callers add it with AddRow, the same
      ''' two-step pattern the child accessors below follow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New CASCView.CASCTable.CASCRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CASCView.CASCTable.CASCRow)
        End Get
      End Property


      ''' <summary>
      ''' CASC reports Original, while both companion tables report Generated.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Original
        End Get
      End Property


      ''' <summary>
      ''' CASC Zeile 
      ''' </summary>
      Public Class CASCRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' A CASCRow belongs to one CASCTable. Every typed property casts _container back to
        ''' CASCTable to reach the column fields.
        ''' </summary>
        Public Sub New(ByVal table As CASCTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Primärschlüssel
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' Reads and writes go through the owning table's column object, so a row whose
            ' container is not a CASCTable fails at this cast.
            Return Me.Get(Of String)(CType(_container, CASCTable).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, CASCTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(CType(_container, CASCTable).BEZEICHNUNGColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, CASCTable).BEZEICHNUNGColumn, Value)
          End Set
        End Property


        ''' <summary>
        ''' Sachverhalt 1
        ''' </summary>
        Default Public ReadOnly Property CASCST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As CASCST01View.CASCST01Table.CASCST01Row
          Get
            ' Default indexed property: row(i) returns the i-th CASCST01 child whose REFPKEY
            ' equals this row's PKEY. With ensureRow False, a missing index gives Nothing. With
            ' ensureRow True, missing children are appended until index i exists. For example,
            ' with no children and i = 2 it adds rows with IDX 0, 1 and 2 and returns the last
            ' one.
            Dim row As CASCST01View.CASCST01Table.CASCST01Row
            Dim childTable As CASCST01View.CASCST01Table = CType(GetSafeChildTableProperties("CASCST01"), CASCST01View.CASCST01Table)
            ' Queries the child table's index on REFPKEY using this row's PKEY as the single key
            ' value. An empty result means this record has no CASCST01 children yet.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' rowIndex is zero-based, so a Count of 3 serves indexes 0 to 2.
            If rows.Count > rowIndex Then
              row = CType(rows(rowIndex), CASCST01View.CASCST01Table.CASCST01Row)
            ElseIf ensureRow Then
              ' The loop condition re-reads rows.Count after each AddRow. The loop therefore
              ' relies on that collection growing as rows with this REFPKEY are added.
              Do
                row = CType(childTable.NewRow(), CASCST01View.CASCST01Table.CASCST01Row)
                ' Each new child gets a GUID formatted as 32 hex digits without hyphens, replacing
                ' any key set when the row was created.
                row.PKEY = Guid.NewGuid().ToString("N")
                ' REFPKEY ties the child to this row, so it matches the index query above.
                row.REFPKEY = PKEY
                ' IDX takes the count before this row is added, so new children are numbered
                ' consecutively after the existing ones.
                row.IDX = rows.Count
                childTable.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Returns every CASCST01 child for this PKEY from the same index query. Unlike the indexed
        ''' accessor, it never adds rows.
        ''' </summary>
        Public ReadOnly Property CASCST01_Rows() As IEnumerable(Of CASCST01View.CASCST01Table.CASCST01Row)
          Get
            Dim childTable As CASCST01View.CASCST01Table = CType(GetSafeChildTableProperties("CASCST01"), CASCST01View.CASCST01Table)
            Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of CASCST01View.CASCST01Table.CASCST01Row)()
          End Get
        End Property


        ''' <summary>
        ''' USERDAT ZUI DBER zu CASC Beschreibung
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' Returns the first USERDATZUIDBER child for this PKEY, or creates and adds one when
            ' there is none. Every read, including those made by Author and Author_DESC, can
            ' therefore add a row. If several rows match, only the first is used.
            Dim row As CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As CASCView.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), CASCView.USERDATZUIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' The new row gets a GUID as PKEY and this row's PKEY as REFPKEY, the key the lookup
              ' above queries on. IDX is left untouched.
              row = CType(childTable.NewRow(), CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property


        ''' <summary>
        ''' Returns VALUEDB of the USERDATZUIDBER companion row, creating that row first if it is
        ''' missing.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block evaluates USERDATZUIDBER_Row once, so the compare and both writes
            ' apply to the same companion row.
            With USERDATZUIDBER_Row
              ' Writes only when Compare.String reports a difference from the stored VALUEDB. It
              ' then sets VALUEDB and VALUE to the same value, so Author and Author_DESC agree
              ' after any set made here.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB. The two can differ when either column is written
        ''' directly on the companion row.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' USERDAT AEND IDBER zu CASC Beschreibung
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' Same find-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
            ' table.
            Dim row As CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As CASCView.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), CASCView.USERDATAENIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = CType(childTable.NewRow(), CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property


        ''' <summary>
        ''' Mirrors Author on the USERDATAENIDBER companion row. It reads VALUEDB, and a differing
        ''' value is written to both VALUEDB and VALUE.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER companion row; reading it may add that row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property


      End Class

    End Class


    ''' <summary>
    ''' USERDAT ZUI DBER
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Companion table under CASC. REFPKEY carries the parent CASC PKEY that the relation and
      ''' CASCRow's lookups match on.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Integer column and is created with 0, where the string columns pass
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Form used by Clone. It creates the same columns but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches to the given CASCTable as its parent. The columns are built exactly as in the
      ''' Clone constructor, so a column change must be made in both constructors and in AddColumns.
      ''' </summary>
      Public Sub New(ByVal parentTable As CASCView.CASCTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Clones through the parameterless constructor, giving the copy its own column objects.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CASCView.USERDATZUIDBERTable())
      End Function


      ''' <summary>
      ''' The order of the Add calls fixes the column order in Columns, starting with PKEY, REFPKEY
      ''' and IDX.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub


      ''' <summary>
      ''' Seeds the primary key from the row's RowIdentifier. CASCRow.USERDATZUIDBER_Row then
      ''' overwrites it with a GUID for the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      ''' <summary>
      ''' Builds and initialises a row without adding it; AddRow is a separate step.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CASCView.USERDATZUIDBERTable.USERDATZUIDBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Generated
        End Get
      End Property


      ''' <summary>
      ''' USERDAT ZUI DBER Zeile 
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' Every property casts _container to USERDATZUIDBERTable, so the row must belong to that
        ''' table.
        ''' </summary>
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Primärschlüssel
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Referenz Primärschlüssel
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            ' Must equal the parent CASC row's PKEY for CASCRow's index lookups to find this row.
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Index
        ''' </summary>
        Public Property IDX() As Integer
          Get
            ' Not set by CASCRow.USERDATZUIDBER_Row, so rows it creates keep whatever value the
            ' column gives them.
            Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set
            Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Container-Schlüssel (CxK)
        ''' </summary>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDFIC
        ''' </summary>
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDQMODE
        ''' </summary>
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDINFOCONDPARAM
        ''' </summary>
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDDB
        ''' </summary>
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' translatable value for export
        ''' </summary>
        Public Property VALUE() As String
          Get
            ' Author_DESC reads this column, and the Author setter writes it together with
            ' VALUEDB.
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEFIC
        ''' </summary>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEQMODE
        ''' </summary>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEINFOCONDPARAM
        ''' </summary>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            ' Backs CASCRow.Author: the getter returns it, and the setter compares against it
            ' before writing.
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property


      End Class

    End Class


    ''' <summary>
    ''' USERDAT AEND IDBER
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Second companion table with the same columns as USERDATZUIDBER. REFPKEY holds the parent
      ''' CASC PKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Form used by Clone: same columns, no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Attaches to the given CASCTable as its parent. Columns must be kept identical to the Clone
      ''' constructor and to AddColumns.
      ''' </summary>
      Public Sub New(ByVal parentTable As CASCView.CASCTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True
        }
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub


      ''' <summary>
      ''' Clones through the parameterless constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CASCView.USERDATAENIDBERTable())
      End Function


      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub


      ''' <summary>
      ''' Seeds the primary key from RowIdentifier. CASCRow.USERDATAENIDBER_Row replaces it with a
      ''' GUID for the rows it adds.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function


      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CASCView.USERDATAENIDBERTable.USERDATAENIDBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Generated, as opposed to CASC's Original.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Generated
        End Get
      End Property


      ''' <summary>
      ''' USERDAT AEND IDBER Zeile 
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' Properties cast _container to USERDATAENIDBERTable, so the row must belong to that
        ''' table.
        ''' </summary>
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Primärschlüssel
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Referenz Primärschlüssel
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            ' Must equal the parent CASC row's PKEY for the lookup in CASCRow.USERDATAENIDBER_Row
            ' to find it.
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Index
        ''' </summary>
        Public Property IDX() As Integer
          Get
            ' Left unset by CASCRow.USERDATAENIDBER_Row.
            Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set
            Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Container-Schlüssel (CxK)
        ''' </summary>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDFIC
        ''' </summary>
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDQMODE
        ''' </summary>
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDINFOCONDPARAM
        ''' </summary>
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDDB
        ''' </summary>
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' translatable value for export
        ''' </summary>
        Public Property VALUE() As String
          Get
            ' LastModifiedBy_DESC reads this column, and the LastModifiedBy setter writes it
            ' alongside VALUEDB.
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEFIC
        ''' </summary>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEQMODE
        ''' </summary>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEINFOCONDPARAM
        ''' </summary>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            ' Backs CASCRow.LastModifiedBy: it is compared before any write and returned by the
            ' getter.
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property


      End Class

    End Class

    ''' <summary>
    ''' Row of View 'CASC'
    ''' </summary>
    Partial Public Class CASCRowView
      Inherits ObroFen.Data.ModelRowView


      ''' <summary>
      ''' The DisplayName attribute shows the plain table column name, while the property keeps the
      ''' CASC_ prefix of the view column it goes through.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property CASC_BEZEICHNUNG() As String
        Get
          ' Casts _container to CASCView, so the row view must belong to a CASCView whose
          ' CreateColumns has run. Before that, the column field is Nothing.
          Return Me.Get(Of String)(CType(_container, CASCView).CASC_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, CASCView).CASC_BEZEICHNUNGColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Writes go through the view column onto the table's primary key column PKEY.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property CASC_PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, CASCView).CASC_PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, CASCView).CASC_PKEYColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
