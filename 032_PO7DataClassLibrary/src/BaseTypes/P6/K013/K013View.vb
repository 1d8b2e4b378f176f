' Defines a view over the K013 table, the table itself with five columns, two child tables that
' share one thirteen-column layout, and a typed row class for each. K013View takes the K013Table
' registered under "K013", exposes its columns under names prefixed "K013_", and wraps each inner
' K013Row in a K013RowView. When built for a document, K013Table creates both child tables and
' links its PKEY to their REFPKEY by two named relations. Each K013Row reaches its child row in
' either table by matching REFPKEY to its own PKEY, creating that row on first access.
' LastModifiedBy and Author read and write through those child rows.
#Region "Usings"

Imports System.Linq
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.P6.K013
  ''' <summary>
  ''' View side of K013. It holds one view column per table column, binds each one to the matching
  ''' K013Table column, and turns inner K013Row objects into K013RowView objects for callers.
  ''' </summary>
  Public Class K013View
      Inherits ModelView

#Region "Column Members"

      ''' <summary>
      ''' These five fields are assigned only in CreateColumns. Until it has run, the matching
      ''' read-only properties below return Nothing.
      ''' </summary>
      Protected _K013_BESCHREIBUNGColumn As ModelColumn(Of String, String)
      Protected _K013_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      ''' <summary>
      ''' The only integer column in the view. It is typed Int32 on both generic parameters, where
      ''' the other four use String twice.
      ''' </summary>
      Protected _K013_ISAUFBERColumn As ModelColumn(Of Int32, Int32)
      Protected _K013_PKEYColumn As ModelColumn(Of String, String)
      Protected _K013_SCRIPTColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors & Init"

      ''' <summary>
      ''' Builds a fresh K013Table for the document and hands it to the table overload. That
      ''' K013Table constructor also creates both child tables and their relations, so a view made
      ''' this way always sits on a fully linked table.
      ''' </summary>
      Public Sub New(ByVal document As K013Document)
          Me.New(New K013Table(document))
      End Sub

      ''' <summary>
      ''' The same literal "K013" is the key that CreateColumns reads from _tables. Keep the two in
      ''' step when renaming.
      ''' </summary>
      Public Sub New(ByVal mt As K013Table)
          MyBase.New("K013", mt)
      End Sub

      ''' <summary>
      ''' Builds the view under a parent row view and a relation, rather than directly over a table.
      ''' </summary>
      Public Sub New(ByVal parentRow As K013RowView, ByVal relation As ObroFen.Data.ModelRelation)
          MyBase.New("K013", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Same as the overload above, but the parent is a raw K013Row instead of its row view.
      ''' </summary>
      Public Sub New(ByVal parentRow As K013Table.K013Row, ByVal relation As ObroFen.Data.ModelRelation)
          MyBase.New("K013", parentRow, relation)
      End Sub

      ''' <summary>
      ''' Fetches the K013Table and creates one view column per table column. Each view column gets
      ''' a "K013_" name, the table column it reads from, and Nothing as its third argument. Columns
      ''' are added to the view in alphabetical order (BESCHREIBUNG, BEZEICHNUNG, ISAUFBER, PKEY,
      ''' SCRIPT). The table's own order is different: PKEY comes first there.
      ''' </summary>
      Protected Overrides Sub CreateColumns()
          ' CType throws an InvalidCastException if the entry stored under "K013" is not a
          ' K013Table.
          Dim t As K013Table = CType(Me._tables.Value("K013"), K013Table)
          Me._K013_BESCHREIBUNGColumn = New ModelColumn(Of String, String)("K013_BESCHREIBUNG", t.BESCHREIBUNGColumn, Nothing)
          Me.Columns.Add(Me._K013_BESCHREIBUNGColumn)
          Me._K013_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K013_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing)
          Me.Columns.Add(Me._K013_BEZEICHNUNGColumn)
          Me._K013_ISAUFBERColumn = New ModelColumn(Of Int32, Int32)("K013_ISAUFBER", t.ISAUFBERColumn, Nothing)
          Me.Columns.Add(Me._K013_ISAUFBERColumn)
          Me._K013_PKEYColumn = New ModelColumn(Of String, String)("K013_PKEY", t.PKEYColumn, Nothing)
          Me.Columns.Add(Me._K013_PKEYColumn)
          Me._K013_SCRIPTColumn = New ModelColumn(Of String, String)("K013_SCRIPT", t.SCRIPTColumn, Nothing)
          Me.Columns.Add(Me._K013_SCRIPTColumn)
      End Sub

#End Region

#Region "Column Properties"
      
      Public ReadOnly Property K013_BESCHREIBUNGColumn() As ModelColumn(Of String, String)
          Get
              Return Me._K013_BESCHREIBUNGColumn
          End Get
      End Property

      Public ReadOnly Property K013_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
          Get
              Return Me._K013_BEZEICHNUNGColumn
          End Get
      End Property

      Public ReadOnly Property K013_ISAUFBERColumn() As ModelColumn(Of Int32, Int32)
          Get
              Return Me._K013_ISAUFBERColumn
          End Get
      End Property

      Public ReadOnly Property K013_PKEYColumn() As ModelColumn(Of String, String)
          Get
              Return Me._K013_PKEYColumn
          End Get
      End Property

      Public ReadOnly Property K013_SCRIPTColumn() As ModelColumn(Of String, String)
          Get
              Return Me._K013_SCRIPTColumn
          End Get
      End Property

#End Region

#Region "Row Classes"

      ''' <summary>
      ''' Wraps the inner row in a K013RowView tied to this view. The CType fails if the base hands
      ''' over a row that is not a K013Row.
      ''' </summary>
      Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
          Return New K013RowView(Me, CType(innerRow, K013Table.K013Row))
      End Function

      ''' <summary>
      ''' Reports K013RowView, the type NewRow produces, so the row type and the factory stay
      ''' consistent.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
          Get
              Return GetType(K013RowView)
          End Get
      End Property

#End Region

#Region "Tables"

      ''' <summary>
      ''' Table holding K013 rows in five columns: PKEY, BEZEICHNUNG, BESCHREIBUNG, ISAUFBER and
      ''' SCRIPT. Built for a document, it owns the two child tables nested beside it and the
      ''' relations that join them.
      ''' </summary>
      Public Class K013Table
          Inherits ObroFen.Data.Specialized.ModelTable

#Region "Members"

          ''' <summary>
          ''' ReadOnly, so these can be set only in the constructors. Both constructors create all
          ''' five before calling AddColumns, which adds these references to the base collection.
          ''' </summary>
          Public ReadOnly PKEYColumn As ModelColumn(Of String)
          Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
          Public ReadOnly BESCHREIBUNGColumn As ModelColumn(Of String)
          Public ReadOnly ISAUFBERColumn As ModelColumn(Of Int32)
          Public ReadOnly SCRIPTColumn As ModelColumn(Of String)

#End Region

#Region "Constructors & Init"

          ''' <summary>
          ''' Parameterless constructor used by Clone. It gets no document, creates no child tables
          ''' and no relations, and only sets up the five columns.
          ''' </summary>
          Protected Sub New()
              MyBase.New("K013")

              ' PKEY is the only column marked IsPKey. The child-row lookups in K013Row match
              ' child REFPKEY values against this column's value.
              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              Me.PKEYColumn.IsPKey = True
              Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
              Me.BESCHREIBUNGColumn = New ModelColumn(Of String)("BESCHREIBUNG", Nothing)
              ' ISAUFBER defaults to 0, while the four string columns default to Nothing.
              Me.ISAUFBERColumn = New ModelColumn(Of Int32)("ISAUFBER", 0)
              Me.SCRIPTColumn = New ModelColumn(Of String)("SCRIPT", Nothing)
              ' Columns have to be in the base collection before InitClass runs, so AddColumns
              ' comes first.
              AddColumns()
              InitClass()
          End Sub

          ''' <summary>
          ''' Document-bound constructor. It builds the same five columns, then the child tables,
          ''' then the two relations, and runs InitClass last.
          ''' </summary>
          Public Sub New(ByVal document As K013Document)
              MyBase.New("K013", document)

              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              Me.PKEYColumn.IsPKey = True
              Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
              Me.BESCHREIBUNGColumn = New ModelColumn(Of String)("BESCHREIBUNG", Nothing)
              Me.ISAUFBERColumn = New ModelColumn(Of Int32)("ISAUFBER", 0)
              Me.SCRIPTColumn = New ModelColumn(Of String)("SCRIPT", Nothing)
              AddColumns()
              ' Runs before the relations, because CreateRelation looks up the "REFPKEY" column of
              ' each child table by table name.
              CreateChildTables()
              ' Links this table's PKEY to the REFPKEY of USERDATAENIDBER under the relation name
              ' "K013_USERDATAENIDBER". The next line does the same for USERDATZUIDBER.
              Me.CreateRelation("K013_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
              Me.CreateRelation("K013_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
              InitClass()
          End Sub

          ''' <summary>
          ''' The new table comes from the protected constructor, so it starts without child tables
          ''' or relations. InitClone then fills it from this table.
          ''' </summary>
          Public Overrides Function Clone() As ObroFen.Data.ModelTable
              Return Me.InitClone(New K013Table)
          End Function

#End Region

#Region "Column Members"

          ''' <summary>
          ''' Adding order fixes column positions: PKEY first, then BEZEICHNUNG, BESCHREIBUNG,
          ''' ISAUFBER and SCRIPT.
          ''' </summary>
          Protected Sub AddColumns()
              MyBase.Columns.Add(Me.PKEYColumn)
              MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
              MyBase.Columns.Add(Me.BESCHREIBUNGColumn)
              MyBase.Columns.Add(Me.ISAUFBERColumn)
              MyBase.Columns.Add(Me.SCRIPTColumn)
          End Sub

          ''' <summary>
          ''' Builds one table of each child type with this table as parent. The results are not
          ''' kept in fields; later code reaches the child tables by name through MyBase.Column and
          ''' GetSafeChildTableProperties. The method is Overridable, so a subclass can change which
          ''' child tables are created.
          ''' </summary>
          Protected Overridable Sub CreateChildTables()
              Dim cmm0 As USERDATAENIDBERTable
              Dim cmm1 As USERDATZUIDBERTable

              cmm0 = New USERDATAENIDBERTable(Me)
              cmm1 = New USERDATZUIDBERTable(Me)
          End Sub

#End Region

#Region "Views"

          ''' <summary>
          ''' Always returns a K013View over this table through the K013View(K013Table) constructor.
          ''' parentRelation and parentRow are not passed on, so the result is the same whatever
          ''' parent is given.
          ''' </summary>
          Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
              Return New K013View(Me)
          End Function

#End Region

#Region "Row Classes"

          ''' <summary>
          ''' Sets a new K013 row's primary key to the base's initialPrimaryKeyValue, not to the row
          ''' identifier the child tables use. A child row created while PKEY still holds that
          ''' initial value is stored with it as REFPKEY.
          ''' </summary>
          Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
              result(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
              Return result
          End Function

          ''' <summary>
          ''' Creates and initialises the row but does not add it to the table; the caller still has
          ''' to add it.
          ''' </summary>
          Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
              Return Me.InitRow(New K013Row(Me))
          End Function

          Public Overrides ReadOnly Property RowType() As System.Type
              Get
                  Return GetType(K013Table.K013Row)
              End Get
          End Property

          ''' <summary>
          ''' Reports kind none, whereas both child tables report child.
          ''' </summary>
          Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
              Get
                  Return PatConstants.enumTableKind.none
              End Get
          End Property

#End Region

          ''' <summary>
          ''' Typed row of K013Table. Each accessor casts _container to K013Table to find its
          ''' column, so the row must belong to a K013Table.
          ''' </summary>
          Public Class K013Row
              Inherits ObroFen.Data.ModelRow

              Public Sub New(ByVal table As K013Table)
                  MyBase.New(table)
              End Sub

#Region "Column Properties"

              ''' <summary>
              ''' The child-row properties below read the current PKEY each time, so changing PKEY
              ''' points them at a different set of child rows.
              ''' </summary>
              Public Property PKEY() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),K013Table).PKEYColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),K013Table).PKEYColumn, value)
                  End Set
              End Property
              Public Property BEZEICHNUNG() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),K013Table).BEZEICHNUNGColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),K013Table).BEZEICHNUNGColumn, value)
                  End Set
              End Property
              Public Property BESCHREIBUNG() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),K013Table).BESCHREIBUNGColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),K013Table).BESCHREIBUNGColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Integer column whose column default is 0, not Nothing.
              ''' </summary>
              Public Property ISAUFBER() As Int32
                  Get
                      Return MyBase.[Get](Of Int32)(CType((Me._container),K013Table).ISAUFBERColumn)
                  End Get
                  Set(ByVal value As Int32)
                      MyBase.[Set](Of Int32)(CType((Me._container),K013Table).ISAUFBERColumn, value)
                  End Set
              End Property
              Public Property SCRIPT() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),K013Table).SCRIPTColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),K013Table).SCRIPTColumn, value)
                  End Set
              End Property

#End Region

#Region "ChildTables Special Properties"

              ''' <summary>
              ''' Returns the USERDATAENIDBER row whose REFPKEY equals this row's PKEY, creating it
              ''' if none exists. Example: for PKEY "A1", the first read finds no match, builds a
              ''' row with REFPKEY "A1" and a new GUID as PKEY, and adds it; later reads return that
              ''' row. Even a plain read can therefore add a row to the child table.
              ''' </summary>
              Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                  Get
                      Dim rows As ObroFen.Data.Collections.ModelRowCollection
                      Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                      ' Fetches the child table by name and casts it. The CType fails if the name
                      ' resolves to another table type.
                      Dim table As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                      ' Looks up child rows through the index on REFPKEY, keyed by this row's
                      ' current PKEY.
                      rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                      ' With one or more matches, only the first is used. Any further rows with
                      ' the same REFPKEY are ignored here.
                      If rows.Count <> 0 Then
                          result = CType(rows(0),USERDATAENIDBERTable.USERDATAENIDBERRow)
                          Return result
                      Else
                          ' The child table's NewRow first sets the primary key to the row
                          ' identifier. The With block then replaces PKEY with a new GUID
                          ' formatted "N", which is 32 hex digits without hyphens.
                          result = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                          With result
                              .PKEY = Guid.NewGuid.ToString("N")
                              ' REFPKEY takes this row's PKEY, which ties the new row to this
                              ' parent for later lookups.
                              .REFPKEY = PKEY
                          End With
                          ' Without AddRow the new row would stay outside the table, and every
                          ' read would build yet another one.
                          table.AddRow(result)
                          Return result
                      End If
                  End Get
              End Property

              ''' <summary>
              ''' Stored in VALUEDB of the USERDATAENIDBER child row. Reading it goes through
              ''' USERDATAENIDBER_Row, so it creates that child row when it is missing.
              ''' </summary>
              Public Property LastModifiedBy() As String
                  Get
                      Return USERDATAENIDBER_Row.VALUEDB
                  End Get
                  Set(ByVal value As String)
                      With USERDATAENIDBER_Row
                          ' Writes only when the comparison does not report the stored VALUEDB and
                          ' the new value as equal. Example: VALUEDB "x" set to "x" changes
                          ' nothing; set to "y", both VALUEDB and VALUE become "y".
                          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                              .VALUEDB = value
                              .VALUE = value
                          End If
                      End With
                  End Set
              End Property
              ''' <summary>
              ''' Returns VALUE, which the LastModifiedBy setter keeps equal to VALUEDB. It can
              ''' differ only if VALUE is written on the child row directly.
              ''' </summary>
              Public ReadOnly Property LastModifiedBy_DESC() As String
                  Get
                      Return USERDATAENIDBER_Row.VALUE
                  End Get
              End Property

              ''' <summary>
              ''' Same lookup-or-create pattern as USERDATAENIDBER_Row, run against the
              ''' USERDATZUIDBER table, so each K013 row can have its own row in each of the two
              ''' child tables.
              ''' </summary>
              Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                  Get
                      Dim rows As ObroFen.Data.Collections.ModelRowCollection
                      Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                      ' Looked up by the name "USERDATZUIDBER", the same name used as the child
                      ' table in the second CreateRelation call.
                      Dim table As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                      rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                      ' If several child rows share this PKEY as REFPKEY, the first one returned
                      ' by the index is used.
                      If rows.Count <> 0 Then
                          result = CType(rows(0),USERDATZUIDBERTable.USERDATZUIDBERRow)
                          Return result
                      Else
                          ' A fresh child row gets its row identifier as key from InitRow; the
                          ' next lines overwrite it with a GUID and link it to this parent.
                          result = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                          With result
                              .PKEY = Guid.NewGuid.ToString("N")
                              .REFPKEY = PKEY
                          End With
                          ' Adding the row makes it part of the child table. Without this, each
                          ' read would create a new, detached row.
                          table.AddRow(result)
                          Return result
                      End If
                  End Get
              End Property

              ''' <summary>
              ''' Works like LastModifiedBy, but stores the value in the USERDATZUIDBER child row,
              ''' which it creates on first read or write.
              ''' </summary>
              Public Property Author() As String
                  Get
                      Return USERDATZUIDBER_Row.VALUEDB
                  End Get
                  Set(ByVal value As String)
                      With USERDATZUIDBER_Row
                          ' Skips the write when the comparison treats old and new value as equal.
                          ' Otherwise VALUEDB and VALUE get the same new value together.
                          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                              .VALUEDB = value
                              .VALUE = value
                          End If
                      End With
                  End Set
              End Property
              ''' <summary>
              ''' Reads VALUE from the same child row as Author, so it also creates that row when
              ''' missing.
              ''' </summary>
              Public ReadOnly Property Author_DESC() As String
                  Get
                      Return USERDATZUIDBER_Row.VALUE
                  End Get
              End Property

#End Region

          End Class

      End Class

      ''' <summary>
      ''' Child table of K013Table with a PKEY, a REFPKEY pointing at the parent's PKEY, and eleven
      ''' further columns. K013Row uses only VALUE and VALUEDB from it, through LastModifiedBy.
      ''' </summary>
      Public Class USERDATAENIDBERTable
          Inherits ObroFen.Data.Specialized.ModelTable

#Region "Members"

          ''' <summary>
          ''' All thirteen are ReadOnly and assigned in both constructors before AddColumns
          ''' registers them.
          ''' </summary>
          Public ReadOnly PKEYColumn As ModelColumn(Of String)
          Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
          Public ReadOnly IDXColumn As ModelColumn(Of Int32)
          Public ReadOnly IDColumn As ModelColumn(Of String)
          Public ReadOnly IDFICColumn As ModelColumn(Of String)
          Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
          Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
          Public ReadOnly IDDBColumn As ModelColumn(Of String)
          Public ReadOnly VALUEColumn As ModelColumn(Of String)
          Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
          Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
          Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
          Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors & Init"

          ''' <summary>
          ''' Used only by Clone. It has no parent table and otherwise builds the same columns as
          ''' the public constructor.
          ''' </summary>
          Protected Sub New()
              MyBase.New("USERDATAENIDBER")

              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              Me.PKEYColumn.IsPKey = True
              Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
              Me.IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
              Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
              Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
              Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
              Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
              Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
              Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
              Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
              Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
              Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
              Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
              AddColumns()
              InitClass()
          End Sub

          ''' <summary>
          ''' Builds the table under the given K013Table, which K013Table.CreateChildTables does
          ''' once per document-bound table.
          ''' </summary>
          Public Sub New(ByVal parentTable As K013Table)
              MyBase.New("USERDATAENIDBER", parentTable)

              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              ' PKEY is the primary key. REFPKEY is a plain column that the parent's relation and
              ' index lookups use.
              Me.PKEYColumn.IsPKey = True
              Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
              ' IDX is the only integer column here and defaults to 0; the string columns default
              ' to Nothing.
              Me.IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
              Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
              Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
              Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
              Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
              Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
              Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
              Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
              Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
              Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
              Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
              AddColumns()
              InitClass()
          End Sub

          ''' <summary>
          ''' Starts from the parameterless constructor, so the copy has no parent of its own until
          ''' InitClone sets one up.
          ''' </summary>
          Public Overrides Function Clone() As ObroFen.Data.ModelTable
              Return Me.InitClone(New USERDATAENIDBERTable)
          End Function

#End Region

#Region "Column Members"

          ''' <summary>
          ''' Registration order sets column positions: PKEY first, REFPKEY second, VALUEDB last.
          ''' </summary>
          Protected Sub AddColumns()
              MyBase.Columns.Add(Me.PKEYColumn)
              MyBase.Columns.Add(Me.REFPKEYColumn)
              MyBase.Columns.Add(Me.IDXColumn)
              MyBase.Columns.Add(Me.IDColumn)
              MyBase.Columns.Add(Me.IDFICColumn)
              MyBase.Columns.Add(Me.IDQMODEColumn)
              MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
              MyBase.Columns.Add(Me.IDDBColumn)
              MyBase.Columns.Add(Me.VALUEColumn)
              MyBase.Columns.Add(Me.VALUEFICColumn)
              MyBase.Columns.Add(Me.VALUEQMODEColumn)
              MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
              MyBase.Columns.Add(Me.VALUEDBColumn)
          End Sub

#End Region

#Region "Row Classes"

          ''' <summary>
          ''' Seeds the primary key of each new row with that row's RowIdentifier.
          ''' K013Row.USERDATAENIDBER_Row then overwrites PKEY with a GUID before adding the row.
          ''' </summary>
          Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
              result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
              Return result
          End Function

          ''' <summary>
          ''' The returned row is not yet in the table; USERDATAENIDBER_Row adds it with AddRow
          ''' after setting its keys.
          ''' </summary>
          Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
              Return Me.InitRow(New USERDATAENIDBERRow(Me))
          End Function

          Public Overrides ReadOnly Property RowType() As System.Type
              Get
                  Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
              End Get
          End Property

          ''' <summary>
          ''' Marked as a child table, unlike K013Table, which reports none.
          ''' </summary>
          Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
              Get
                  Return PatConstants.enumTableKind.child
              End Get
          End Property

#End Region

          ''' <summary>
          ''' Typed row of USERDATAENIDBERTable. Each accessor casts _container to that table type
          ''' to reach its column.
          ''' </summary>
          Public Class USERDATAENIDBERRow
              Inherits ObroFen.Data.ModelRow

              Public Sub New(ByVal table As USERDATAENIDBERTable)
                  MyBase.New(table)
              End Sub

#Region "Column Properties"

              ''' <summary>
              ''' Holds either the RowIdentifier set by InitRow or, for rows made through K013Row, a
              ''' 32-digit GUID string.
              ''' </summary>
              Public Property PKEY() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).PKEYColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).PKEYColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Carries the parent K013 row's PKEY. The parent finds this row by looking up
              ''' REFPKEY in the table's index.
              ''' </summary>
              Public Property REFPKEY() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).REFPKEYColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).REFPKEYColumn, value)
                  End Set
              End Property
              Public Property IDX() As Int32
                  Get
                      Return MyBase.[Get](Of Int32)(CType((Me._container),USERDATAENIDBERTable).IDXColumn)
                  End Get
                  Set(ByVal value As Int32)
                      MyBase.[Set](Of Int32)(CType((Me._container),USERDATAENIDBERTable).IDXColumn, value)
                  End Set
              End Property
              Public Property ID() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).IDColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).IDColumn, value)
                  End Set
              End Property
              Public Property IDFIC() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).IDFICColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).IDFICColumn, value)
                  End Set
              End Property
              Public Property IDQMODE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).IDQMODEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).IDQMODEColumn, value)
                  End Set
              End Property
              Public Property IDINFOCONDPARAM() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                  End Set
              End Property
              Public Property IDDB() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).IDDBColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).IDDBColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Written together with VALUEDB by K013Row.LastModifiedBy and read alone by
              ''' LastModifiedBy_DESC.
              ''' </summary>
              Public Property VALUE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEColumn, value)
                  End Set
              End Property
              Public Property VALUEFIC() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEFICColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEFICColumn, value)
                  End Set
              End Property
              Public Property VALUEQMODE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEQMODEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEQMODEColumn, value)
                  End Set
              End Property
              Public Property VALUEINFOCONDPARAM() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Holds the value LastModifiedBy returns and compares against before writing.
              ''' </summary>
              Public Property VALUEDB() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEDBColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATAENIDBERTable).VALUEDBColumn, value)
                  End Set
              End Property

#End Region

#Region "ChildTables Special Properties"
#End Region

          End Class

      End Class

      ''' <summary>
      ''' Second child table of K013Table. Its column layout is the same as USERDATAENIDBERTable,
      ''' and K013Row reads it through USERDATZUIDBER_Row and Author the same way, so changes to one
      ''' layout usually need to be repeated here.
      ''' </summary>
      Public Class USERDATZUIDBERTable
          Inherits ObroFen.Data.Specialized.ModelTable

#Region "Members"

          Public ReadOnly PKEYColumn As ModelColumn(Of String)
          Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
          Public ReadOnly IDXColumn As ModelColumn(Of Int32)
          Public ReadOnly IDColumn As ModelColumn(Of String)
          Public ReadOnly IDFICColumn As ModelColumn(Of String)
          Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
          Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
          Public ReadOnly IDDBColumn As ModelColumn(Of String)
          Public ReadOnly VALUEColumn As ModelColumn(Of String)
          Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
          Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
          Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
          Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors & Init"

          ''' <summary>
          ''' Parameterless constructor behind Clone. It does not attach the table to any parent.
          ''' </summary>
          Protected Sub New()
              MyBase.New("USERDATZUIDBER")

              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              Me.PKEYColumn.IsPKey = True
              Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
              Me.IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
              Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
              Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
              Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
              Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
              Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
              Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
              Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
              Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
              Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
              Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
              AddColumns()
              InitClass()
          End Sub

          ''' <summary>
          ''' Called from K013Table.CreateChildTables with the parent table. The table name passed
          ''' here is the one the parent's second relation and GetSafeChildTableProperties look up.
          ''' </summary>
          Public Sub New(ByVal parentTable As K013Table)
              MyBase.New("USERDATZUIDBER", parentTable)

              Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
              Me.PKEYColumn.IsPKey = True
              Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
              Me.IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
              Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
              Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
              Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
              Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
              Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
              Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
              Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
              Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
              Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
              Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
              AddColumns()
              InitClass()
          End Sub

          ''' <summary>
          ''' The copy is built through the parameterless constructor, then filled by InitClone.
          ''' </summary>
          Public Overrides Function Clone() As ObroFen.Data.ModelTable
              Return Me.InitClone(New USERDATZUIDBERTable)
          End Function

#End Region

#Region "Column Members"

          ''' <summary>
          ''' Same column order as USERDATAENIDBERTable: PKEY, REFPKEY, IDX, then the ID and VALUE
          ''' groups.
          ''' </summary>
          Protected Sub AddColumns()
              MyBase.Columns.Add(Me.PKEYColumn)
              MyBase.Columns.Add(Me.REFPKEYColumn)
              MyBase.Columns.Add(Me.IDXColumn)
              MyBase.Columns.Add(Me.IDColumn)
              MyBase.Columns.Add(Me.IDFICColumn)
              MyBase.Columns.Add(Me.IDQMODEColumn)
              MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
              MyBase.Columns.Add(Me.IDDBColumn)
              MyBase.Columns.Add(Me.VALUEColumn)
              MyBase.Columns.Add(Me.VALUEFICColumn)
              MyBase.Columns.Add(Me.VALUEQMODEColumn)
              MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
              MyBase.Columns.Add(Me.VALUEDBColumn)
          End Sub

#End Region

#Region "Row Classes"

          ''' <summary>
          ''' Gives every new row its RowIdentifier as primary key. The Author path replaces it with
          ''' a GUID before adding the row.
          ''' </summary>
          Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
              result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
              Return result
          End Function

          ''' <summary>
          ''' Does not add the row; K013Row.USERDATZUIDBER_Row does that after setting PKEY and
          ''' REFPKEY.
          ''' </summary>
          Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
              Return Me.InitRow(New USERDATZUIDBERRow(Me))
          End Function

          Public Overrides ReadOnly Property RowType() As System.Type
              Get
                  Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
              End Get
          End Property

          ''' <summary>
          ''' Reports child, matching USERDATAENIDBERTable.
          ''' </summary>
          Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
              Get
                  Return PatConstants.enumTableKind.child
              End Get
          End Property

#End Region

          ''' <summary>
          ''' Typed row of USERDATZUIDBERTable, with the same thirteen accessors as
          ''' USERDATAENIDBERRow but cast to this table type.
          ''' </summary>
          Public Class USERDATZUIDBERRow
              Inherits ObroFen.Data.ModelRow

              Public Sub New(ByVal table As USERDATZUIDBERTable)
                  MyBase.New(table)
              End Sub

#Region "Column Properties"

              Public Property PKEY() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).PKEYColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).PKEYColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Set to the parent's PKEY when K013Row creates the row; the parent's lookup matches
              ''' on this column.
              ''' </summary>
              Public Property REFPKEY() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).REFPKEYColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).REFPKEYColumn, value)
                  End Set
              End Property
              Public Property IDX() As Int32
                  Get
                      Return MyBase.[Get](Of Int32)(CType((Me._container),USERDATZUIDBERTable).IDXColumn)
                  End Get
                  Set(ByVal value As Int32)
                      MyBase.[Set](Of Int32)(CType((Me._container),USERDATZUIDBERTable).IDXColumn, value)
                  End Set
              End Property
              Public Property ID() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).IDColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).IDColumn, value)
                  End Set
              End Property
              Public Property IDFIC() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).IDFICColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).IDFICColumn, value)
                  End Set
              End Property
              Public Property IDQMODE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).IDQMODEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).IDQMODEColumn, value)
                  End Set
              End Property
              Public Property IDINFOCONDPARAM() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                  End Set
              End Property
              Public Property IDDB() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).IDDBColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).IDDBColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Written alongside VALUEDB by the Author setter and returned by Author_DESC.
              ''' </summary>
              Public Property VALUE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEColumn, value)
                  End Set
              End Property
              Public Property VALUEFIC() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEFICColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEFICColumn, value)
                  End Set
              End Property
              Public Property VALUEQMODE() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEQMODEColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEQMODEColumn, value)
                  End Set
              End Property
              Public Property VALUEINFOCONDPARAM() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                  End Set
              End Property
              ''' <summary>
              ''' Backs the Author property and is the value its setter compares before writing.
              ''' </summary>
              Public Property VALUEDB() As String
                  Get
                      Return MyBase.[Get](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEDBColumn)
                  End Get
                  Set(ByVal value As String)
                      MyBase.[Set](Of String)(CType((Me._container),USERDATZUIDBERTable).VALUEDBColumn, value)
                  End Set
              End Property

#End Region

#Region "ChildTables Special Properties"
#End Region

          End Class

      End Class


#End Region

#Region "RowViewClasses"

      ''' <summary>
      ''' Row wrapper used by K013View. Each property casts _container to K013View and reads or
      ''' writes through that view's "K013_" columns, not the table's columns directly.
      ''' </summary>
      Public Class K013RowView
          Inherits ObroFen.Data.ModelRowView

          ''' <summary>
          ''' DisplayName carries the table column name without the "K013_" prefix, so anything that
          ''' reads System.ComponentModel display names shows "BESCHREIBUNG" rather than the
          ''' property name.
          ''' </summary>
          <System.ComponentModel.DisplayName("BESCHREIBUNG")> _
          Public Property K013_BESCHREIBUNG() As String
              Get
                  Return MyBase.Get(Of String)(CType((Me._container),K013View).K013_BESCHREIBUNGColumn)
              End Get
              Set(ByVal value As String)
                  MyBase.Set(Of String)(CType((Me._container),K013View).K013_BESCHREIBUNGColumn, value)
              End Set
          End Property
          <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
          Public Property K013_BEZEICHNUNG() As String
              Get
                  Return MyBase.Get(Of String)(CType((Me._container),K013View).K013_BEZEICHNUNGColumn)
              End Get
              Set(ByVal value As String)
                  MyBase.Set(Of String)(CType((Me._container),K013View).K013_BEZEICHNUNGColumn, value)
              End Set
          End Property
          ''' <summary>
          ''' Integer property routed through the view's Int32 column; the underlying table column
          ''' defaults to 0.
          ''' </summary>
          <System.ComponentModel.DisplayName("ISAUFBER")> _
          Public Property K013_ISAUFBER() As Int32
              Get
                  Return MyBase.Get(Of Int32)(CType((Me._container),K013View).K013_ISAUFBERColumn)
              End Get
              Set(ByVal value As Int32)
                  MyBase.Set(Of Int32)(CType((Me._container),K013View).K013_ISAUFBERColumn, value)
              End Set
          End Property
          ''' <summary>
          ''' Exposes the K013 primary key for reading and writing through the view. A new value
          ''' also changes which child rows K013Row will find for this row.
          ''' </summary>
          <System.ComponentModel.DisplayName("PKEY")> _
          Public Property K013_PKEY() As String
              Get
                  Return MyBase.Get(Of String)(CType((Me._container),K013View).K013_PKEYColumn)
              End Get
              Set(ByVal value As String)
                  MyBase.Set(Of String)(CType((Me._container),K013View).K013_PKEYColumn, value)
              End Set
          End Property
          <System.ComponentModel.DisplayName("SCRIPT")> _
          Public Property K013_SCRIPT() As String
              Get
                  Return MyBase.Get(Of String)(CType((Me._container),K013View).K013_SCRIPTColumn)
              End Get
              Set(ByVal value As String)
                  MyBase.Set(Of String)(CType((Me._container),K013View).K013_SCRIPTColumn, value)
              End Set
          End Property
      End Class

#End Region

  End Class
End Namespace
