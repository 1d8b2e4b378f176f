' Defines the typed model for CNST records: a core table keyed by PKEY, three child tables that
' point back through REFPKEY, and a view that shows the four CNST columns under CNST_-prefixed
' names. Building a CNSTView from a document creates a connected CNSTTable. That table first
' creates its child tables, then links each child's REFPKEY to its own PKEY, and the view's
' CreateColumns wraps each table column in a view column. CNSTRow gives typed access to one record
' and reaches its children through the REFPKEY index, creating child rows on demand. The Author
' and LastModifiedBy properties each store their text in a single row of one dependent table.
' CNSTRowView reads and writes the same data through the view's prefixed columns.
Option Explicit On
Option Infer Off

Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Interfaces
Imports ObroFen.Common


Namespace BaseTypes.PS.CNST


    Partial Public Class CNSTView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column defintions"

        ' the CNST_ columns follow the pattern: {TABLE}_{COLUMN}
        Protected _CNST_AUTHORIZATIONMODEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' These view-column fields stay Nothing until CreateColumns runs. The public Column
        ''' properties below hand them out as they are, so code that reads them earlier gets
        ''' Nothing.
        ''' </summary>
        Protected _CNST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _CNST_CONTEXTColumn As ModelColumn(Of String, String)
        Protected _CNST_PKEYColumn As ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Each call builds its own connected CNSTTable for the document, with its own child tables
        ''' and relations, rather than reusing an existing table.
        ''' </summary>
        Public Sub New(ByVal document As CNSTDocument)
            Me.New(New CNSTTable(document))
        End Sub

        ''' <summary>
        ''' The name "CNST" given here is the same string CreateColumns uses to fetch the table from
        ''' _tables, and the same name CNSTTable passes to its own base constructor.
        ''' </summary>
        Public Sub New(ByVal mt As CNSTTable)
            MyBase.New("CNST", mt)
        End Sub

        ''' <summary>
        ''' The two parent-row overloads differ only in the parent's type: one takes a row view and
        ''' one takes a raw CNSTRow. Both hand the row and the relation to the base class unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As CNSTRowView, ByVal relation As ModelRelation)
            MyBase.New("CNST", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CNSTTable.CNSTRow, ByVal relation As ModelRelation)
            MyBase.New("CNST", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The CType throws an InvalidCastException if the "CNST" entry is not a CNSTTable, so
            ' every view column below refers to a column of that typed table.
            Dim table As CNSTTable = CType(_tables.Value("CNST"), CNSTTable)
            ' ModelColumns of a view reference a ModelColumn of the table they are based On:
            ' this way taggings/FORMATIER/FORMAT/VALUELIST etc. can be retrieved
            ' as needed, as well as Converters and Filters. It also shows the 1:n relationship
            ' that exists between a ModelTable and ModelViews based on it's columns.
            ' define columns
            _CNST_AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer, Integer)("CNST_AUTHORIZATIONMODE", table.AUTHORIZATIONMODEColumn, Nothing)
            ' The view adds its columns alphabetically: AUTHORIZATIONMODE, BEZEICHNUNG, CONTEXT,
            ' PKEY. The table's order is PKEY, BEZEICHNUNG, CONTEXT, AUTHORIZATIONMODE, so a
            ' column position in the view never matches the same position in the table.
            Columns.Add(_CNST_AUTHORIZATIONMODEColumn)

            ' The view column is named "CNST_BEZEICHNUNG", but the table column it wraps is named
            ' just "BEZEICHNUNG". A lookup by name must use the prefixed form on the view and the
            ' bare form on the table.
            _CNST_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("CNST_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing)
            Columns.Add(_CNST_BEZEICHNUNGColumn)

            _CNST_CONTEXTColumn = New ModelColumn(Of String, String)("CNST_CONTEXT", table.CONTEXTColumn, Nothing)
            Columns.Add(_CNST_CONTEXTColumn)

            _CNST_PKEYColumn = New ModelColumn(Of String, String)("CNST_PKEY", table.PKEYColumn, Nothing)
            Columns.Add(_CNST_PKEYColumn)

        End Sub

#Region "Columns"

        ''' <summary>
        ''' Every CNSTRowView property reads and writes through one of these four properties, so
        ''' CreateColumns must have run before any row view is used.
        ''' </summary>
        Public ReadOnly Property CNST_AUTHORIZATIONMODEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _CNST_AUTHORIZATIONMODEColumn
            End Get
        End Property

        Public ReadOnly Property CNST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _CNST_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property CNST_CONTEXTColumn As ModelColumn(Of String, String)
            Get
                Return _CNST_CONTEXTColumn
            End Get
        End Property

        Public ReadOnly Property CNST_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _CNST_PKEYColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps each inner table row in a CNSTRowView tied to this view. The cast accepts only
        ''' CNSTTable.CNSTRow (or a subclass) and throws for a row from any other table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CNSTRowView(Me, CType(innerRow, CNSTTable.CNSTRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type CNSTRowView, not the table's CNSTRow. CNSTTable.RowType returns
        ''' the inner row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CNSTRowView)
            End Get
        End Property

#Region "CNST"


        ''' <summary>
        ''' The CNST core table has four columns with PKEY as the key. Its connected form owns the
        ''' CNSTST01, USERDATZUIDBER and USERDATAENIDBER child tables, and each child refers back to
        ''' a CNST row through its REFPKEY column.
        ''' </summary>
        Public Class CNSTTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "columns"

            ' <summary>
            ' table columns (readonly)
            ' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' A ReadOnly field can be assigned only inside a constructor. That is why both
            ''' constructors repeat the same four column creations instead of calling a shared
            ''' helper.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly CONTEXTColumn As ModelColumn(Of String)
            Public ReadOnly AUTHORIZATIONMODEColumn As ModelColumn(Of Integer)


#End Region

            ' <summary>
            ' the normal constructor is protected, since we want you to use the connected constructor
            ' </summary>
            Protected Sub New()
                ' This document-less constructor creates no child tables and no relations. Clone
                ' uses it.
                MyBase.New("CNST")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as key. InitRow writes new keys through
                ' PrimaryKeyColumn, and the child relations all start from this column.
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                CONTEXTColumn = New ModelColumn(Of String)("CONTEXT")
                AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer)("AUTHORIZATIONMODE")
                AddColumns()
                InitClass()
            End Sub

            ' <summary>
            ' use this constructor to create a "connected" table
            ' </summary>
            ' <param name="document"></param>
            Public Sub New(ByVal document As CNSTDocument)
                ' The connected constructor ties the table to a document and builds the whole CNST
                ' family: its columns, then the child tables, then the relations, then InitClass.
                MyBase.New("CNST", document)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                CONTEXTColumn = New ModelColumn(Of String)("CONTEXT")
                AUTHORIZATIONMODEColumn = New ModelColumn(Of Integer)("AUTHORIZATIONMODE")
                AddColumns()
                ' The child tables must exist before the CreateRelation calls below, because each
                ' call looks up a child table's REFPKEY column by table name.
                CreateChildTables()
                ' Each relation matches CNST.PKEY to a child's REFPKEY. For example, a CNST row
                ' whose PKEY is "A" owns every CNSTST01 row whose REFPKEY is "A".
                CreateRelation("CNST_CNSTST01", Columns.Column("PKEY"), Column("CNSTST01", "REFPKEY"), True)
                CreateRelation("CNST_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("CNST_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table made by the protected constructor. That table has the
                ' four columns but no child tables or relations of its own.
                Return InitClone(New CNSTTable)
            End Function

            ''' <summary>
            ''' This method sets the table's column order, PKEY, BEZEICHNUNG, CONTEXT,
            ''' AUTHORIZATIONMODE. Both constructors call it before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(CONTEXTColumn)
                Columns.Add(AUTHORIZATIONMODEColumn)
            End Sub

            ' <summary>
            ' child table creator; implementation must initialize the child table and add the reference to Tables, but not add the relation!
            ' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table is built with this table as its parent. An override must still
                ' create tables named CNSTST01, USERDATZUIDBER and USERDATAENIDBER, because the
                ' connected constructor's relation calls look up those names.
                Dim ct_3 As New CNSTST01View.CNSTST01Table(Me)
                Dim ct_4 As New CNSTView.USERDATZUIDBERTable(Me)
                Dim ct_5 As New CNSTView.USERDATAENIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The view is always built over this table alone, whatever relation or parent row
                ' is passed in.
                Return New CNSTView(Me)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New CNST rows take their key from the base member initialPrimaryKeyValue. The
                ' two dependent tables in this file instead key new rows by their RowIdentifier.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            '''-----------------------------------------------------------------------------
            ''' <summary>
            '''   Creates a new row for this table.
            ''' </summary>
            ''' <returns>The newly created row.</returns>
            '''-----------------------------------------------------------------------------
            Public Overrides Function NewRow() As ModelRowBase
                ' you must provide a unique key. the best way to do this is to assign new GUIDs
                Return InitRow(New CNSTRow(Me))
            End Function

            ''' <summary>
            ''' Reports the inner row type, CNSTRow. The view reports its wrapper type instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CNSTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' CNST is marked as a core table, while both dependent tables defined in this
                    ' file report MastertableDependent.
                    Return PatConstants.enumTableKind.CoreTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one CNST record. Besides the four columns, it reaches the record's
            ''' children through the REFPKEY index of each child table.
            ''' </summary>
            Public Class CNSTRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CNSTTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container to CNSTTable to reach the typed column, so a
                ''' CNSTRow works only while it belongs to a CNSTTable or a subclass of it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, CNSTTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CNSTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](Of String)(CType(_container, CNSTTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CNSTTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property CONTEXT As String
                    Get
                        Return [Get](Of String)(CType(_container, CNSTTable).CONTEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, CNSTTable).CONTEXTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTHORIZATIONMODE is the table's only integer column. The view exposes it
                ''' through a ModelColumn(Of Integer, Integer).
                ''' </summary>
                Public Property AUTHORIZATIONMODE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, CNSTTable).AUTHORIZATIONMODEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, CNSTTable).AUTHORIZATIONMODEColumn, value)
                    End Set
                End Property


                '''-----------------------------------------------------------------------------
                ''' <summary>
                '''   Gets the child row at rowIndex for the relation
                '''   CNST_CNSTST01.
                ''' </summary>
                ''' <returns>A CNSTST01Row.</returns>
                '''-----------------------------------------------------------------------------
                Default Public ReadOnly Property CNSTST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As CNSTST01View.CNSTST01Table.CNSTST01Row
                    Get
                        ' The child table is looked up by its name, "CNSTST01". This is the same
                        ' name that CreateChildTables builds and that the CNST_CNSTST01 relation
                        ' links.
                        Dim childTable As CNSTST01View.CNSTST01Table = GetSafeChildTableProperties("CNSTST01")
                        ' The REFPKEY index returns the child rows whose REFPKEY equals this row's
                        ' current PKEY, without scanning the child table. If PKEY changes, later
                        ' calls find a different set of children.
                        Dim cRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        Dim result As CNSTST01View.CNSTST01Table.CNSTST01Row
                        ' The requested position already exists: with 3 children and rowIndex 1,
                        ' the row at position 1 is returned unchanged.
                        If cRows.Count > rowIndex Then
                            result = CType(cRows(rowIndex), CNSTST01View.CNSTST01Table.CNSTST01Row)
                        Else
                            If ensureRow Then
                                ' The loop can end only because cRows, which comes from the index,
                                ' counts each row as soon as AddRow adds it. For example, with 1
                                ' child and rowIndex 3, the loop adds rows with IDX 1, 2 and 3,
                                ' then returns the IDX 3 row.
                                While cRows.Count <= rowIndex
                                    result = CType(childTable.NewRow, CNSTST01View.CNSTST01Table.CNSTST01Row)
                                    ' we MUST provide a unique primary key here
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    ' The row gets a new GUID key in "N" format (32 hex digits, no
                                    ' hyphens) in place of the key NewRow gave it. REFPKEY is set
                                    ' before AddRow so the index files the row under this parent,
                                    ' and IDX records the row's position among its siblings.
                                    result.REFPKEY = PKEY
                                    result.IDX = cRows.Count
                                    childTable.AddRow(result)
                                End While
                            Else
                                ' With too few children and ensureRow False, nothing is created
                                ' and the result is Nothing, so callers must check for it.
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property


                '''-----------------------------------------------------------------------------
                ''' <summary>
                '''   Gets the rows that have parentRow as parent for the relation
                '''   CNST_CNSTST01.
                ''' </summary>
                ''' <returns>A collection of CNSTST01Rows.</returns>
                '''-----------------------------------------------------------------------------
                Public ReadOnly Property CNSTST01_Rows() As IEnumerable(Of CNSTST01View.CNSTST01Table.CNSTST01Row)
                    Get
                        Dim childTable As CNSTST01View.CNSTST01Table = GetSafeChildTableProperties("CNSTST01")
                        ' The rows come from the same index lookup as the indexer, but nothing is
                        ' ever created here. A CNST row with no CNSTST01 children yields an empty
                        ' sequence.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of CNSTST01View.CNSTST01Table.CNSTST01Row)
                    End Get
                End Property


                '''-----------------------------------------------------------------------------
                ''' <summary>
                '''   Gets the child row for the relation
                '''   CNST_USERDATZUIDBER.
                ''' </summary>
                ''' <returns>A USERDATZUIDBERRow.</returns>
                '''-----------------------------------------------------------------------------
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' This getter treats USERDATZUIDBER as a one-row child. Reading it adds a
                        ' row to the child table whenever this CNST row has none yet.
                        Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim cRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' The new row gets a GUID key and this row's PKEY as its REFPKEY. Unlike
                        ' the CNSTST01 path, IDX is not assigned here.
                        If cRows.Count = 0 Then
                            result = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' we MUST provide a unique primary key here
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        Else
                            ' If several children share this REFPKEY, only the first row in the
                            ' index's collection is ever returned, read or written.
                            result = CType(cRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Return result
                    End Get

                End Property

                Public Property Author As String
                    Get
                        ' Even reading Author goes through USERDATZUIDBER_Row, so a read can add a
                        ' child row when none exists yet.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates USERDATZUIDBER_Row once, so the compare and
                        ' both writes act on the same child row.
                        With USERDATZUIDBER_Row
                            ' When Compare.String reports the stored VALUEDB and the new value as
                            ' matching, nothing is written. For example, with VALUEDB "x" and
                            ' VALUE "y", setting Author to "x" leaves VALUE as "y".
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' Both columns receive the same text, so right after this setter
                                ' runs, Author and Author_DESC return equal strings.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Returns VALUE, not VALUEDB. The two differ only if the child row's
                        ' columns were written by some route other than the Author setter.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                '''-----------------------------------------------------------------------------
                ''' <summary>
                '''   Gets the child row for the relation
                '''   CNST_USERDATAENIDBER.
                ''' </summary>
                ''' <returns>A USERDATAENIDBERRow.</returns>
                '''-----------------------------------------------------------------------------
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' This getter follows the same create-on-read pattern as
                        ' USERDATZUIDBER_Row, but for the USERDATAENIDBER child linked by the
                        ' CNST_USERDATAENIDBER relation.
                        Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim cRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' A missing row is created with a GUID key and this row's PKEY as REFPKEY,
                        ' and IDX is left unassigned. When rows exist, the first one found is
                        ' used.
                        If cRows.Count = 0 Then
                            result = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' we MUST provide a unique primary key here
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        Else
                            result = CType(cRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        Return result
                    End Get

                End Property

                Public Property LastModifiedBy As String
                    Get
                        ' As with Author, a plain read can add a USERDATAENIDBER child row when
                        ' none exists yet.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATAENIDBER_Row
                            ' Nothing is written when Compare.String finds the stored VALUEDB
                            ' matching the new value. Otherwise VALUEDB and VALUE both receive the
                            ' new text.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Returns VALUE, which matches LastModifiedBy after any write through the
                        ' setter above.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

            End Class


        End Class

#End Region


        ''' <summary>
        ''' This dependent child of CNST has thirteen columns. CNSTRow uses it as a single row per
        ''' parent and stores the Author text in its VALUEDB and VALUE columns.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "columns"

            ' <summary>
            ' table columns (readonly)
            ' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only integer column. The CNSTST01 indexer assigns IDX on its own rows,
            ''' but the single-row accessors in CNSTRow leave it unassigned for this table.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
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

            ' <summary>
            ' the normal constructor is protected, since we want you to use the connected constructor
            ' </summary>
            Protected Sub New()
                ' This document-less constructor is used by Clone. It builds the same thirteen
                ' columns but has no parent table.
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ' <summary>
            ' use this constructor to create a "connected" table
            ' </summary>
            ' <param name="parentTable"></param>
            Public Sub New(ByVal parentTable As CNSTTable)
                ' The connected constructor passes the parent CNSTTable to the base class. This
                ' table creates no child tables or relations of its own, so the
                ' CNST_USERDATZUIDBER relation is added by the parent.
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives a table made by the protected constructor, so the new table
                ' has no parent table attached.
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Sets the column order: the key columns first (PKEY, REFPKEY, IDX), then the ID
            ''' group, then the VALUE group.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new row's key defaults to its RowIdentifier. CNSTRow.USERDATZUIDBER_Row then
                ' replaces it with a GUID before calling AddRow.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''-----------------------------------------------------------------------------
            ''' <summary>
            '''   Creates a new row for this table.
            ''' </summary>
            ''' <returns>The newly created row.</returns>
            '''-----------------------------------------------------------------------------
            Public Overrides Function NewRow() As ModelRowBase
                ' you must provide a unique key. the best way to do this is to assign new GUIDs
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' MastertableDependent sets this table apart from the CoreTable kind that
                    ' CNSTTable reports.
                    Return PatConstants.enumTableKind.MastertableDependent
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one USERDATZUIDBER record. Each accessor casts _container to
            ''' USERDATZUIDBERTable to reach the typed column.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning CNST row. It is the column the parent looks
                ''' rows up by through the index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what Author_DESC returns. The Author setter writes it together with
                ''' VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns and what the Author setter compares against
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Defined exactly like USERDATZUIDBERTable, with the same thirteen columns and key rules.
        ''' It is linked through the CNST_USERDATAENIDBER relation and backs LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "columns"

            ' <summary>
            ' table columns (readonly)
            ' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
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

            ' <summary>
            ' the normal constructor is protected, since we want you to use the connected constructor
            ' </summary>
            Protected Sub New()
                ' This document-less constructor is used only by Clone, so the table it builds has
                ' no parent table.
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ' <summary>
            ' use this constructor to create a "connected" table
            ' </summary>
            ' <param name="parentTable"></param>
            Public Sub New(ByVal parentTable As CNSTTable)
                ' The parent CNSTTable is passed to the base class. The relation to CNST is
                ' created by the parent's constructor, not here.
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parent-less protected constructor and is then
                ' completed by the base InitClone.
                Return InitClone(New USERDATAENIDBERTable())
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new row's key defaults to its RowIdentifier. CNSTRow.USERDATAENIDBER_Row
                ' replaces it with a GUID before calling AddRow.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''-----------------------------------------------------------------------------
            ''' <summary>
            '''   Creates a new row for this table.
            ''' </summary>
            ''' <returns>The newly created row.</returns>
            '''-----------------------------------------------------------------------------
            Public Overrides Function NewRow() As ModelRowBase
                ' you must provide a unique key. the best way to do this is to assign new GUIDs
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' This table reports the same MastertableDependent kind as
                    ' USERDATZUIDBERTable.
                    Return PatConstants.enumTableKind.MastertableDependent
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one USERDATAENIDBER record, through accessors that cast _container
            ''' to USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the owning CNST row's PKEY. The REFPKEY index lookup in
                ''' USERDATAENIDBER_Row matches on it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what LastModifiedBy_DESC returns. The LastModifiedBy setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns and what its setter compares against
                ''' before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class


        Partial Public Class CNSTRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute gives this property the bare column name, without the
            ''' CNST_ prefix, to components that read System.ComponentModel display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("AUTHORIZATIONMODE")>
            Public Property CNST_AUTHORIZATIONMODE As Integer
                Get
                    ' The cast to CNSTView reaches the prefixed view column. The DirectCast then
                    ' treats it as a ModelColumn(Of Integer), which succeeds only because the
                    ' two-type view column is also a ModelColumn of its first type argument.
                    Return [Get](Of Integer)(DirectCast(CType(_container, CNSTView).CNST_AUTHORIZATIONMODEColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(CType(_container, CNSTView).CNST_AUTHORIZATIONMODEColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property CNST_BEZEICHNUNG As String
                Get
                    ' Same pattern as CNST_AUTHORIZATIONMODE, for a string column. If _container
                    ' is not a CNSTView, the CType throws before the column is read.
                    Return [Get](Of String)(DirectCast(CType(_container, CNSTView).CNST_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(CType(_container, CNSTView).CNST_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT")>
            Public Property CNST_CONTEXT As String
                Get
                    ' The view column CNST_CONTEXT wraps the table's CONTEXT column, so this
                    ' property reaches the same data that CNSTRow.CONTEXT reads directly.
                    Return [Get](Of String)(DirectCast(CType(_container, CNSTView).CNST_CONTEXTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(CType(_container, CNSTView).CNST_CONTEXTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PKEY")>
            Public Property CNST_PKEY As String
                Get
                    ' The view column CNST_PKEY wraps the table's key column. This value is the
                    ' one each child table's REFPKEY is matched against.
                    Return [Get](Of String)(DirectCast(CType(_container, CNSTView).CNST_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(CType(_container, CNSTView).CNST_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property


        End Class


    End Class

End Namespace
