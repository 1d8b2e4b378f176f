' Defines a typed data model and a flattened view over it. BIBLST02Table holds primary records
' keyed by PKEY. Each record owns property rows in two child tables, REFCONTEXT and REFID, which
' point back to it through REFPKEY. The table constructor builds both child tables and links them
' to the parent key with relations, and CreateView picks a view constructor from the kind of
' parent row supplied. BIBLST02View maps ten view columns onto the VALUE, VALUEFIC, VALUEQMODE,
' VALUEINFOCONDPARAM and VALUEDB columns of both child tables, and BIBLST02RowView reads and
' writes them per row. The typed BIBLST02Row instead reaches the child row directly through its
' REFCONTEXT and REFID members, and creates that row when none is linked yet.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common
Imports ObroFen
Imports ObroFen.Attributes

Imports PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLView.BIBLTable

Namespace BaseTypes.PI.BIBL
    Partial Public Class BIBLST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View columns over the REFCONTEXT child table. Each one is assigned only in
        ''' CreateColumns, so it reads as Nothing until that method has run. The REFCONTEXT_ prefix
        ''' keeps these names apart from the REFID set below, which binds to child columns with the
        ''' same names.
        ''' </summary>
        Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The same five columns for the REFID child table, also assigned only in CreateColumns.
        ''' </summary>
        Protected _REFID_VALUEColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds a view over the given table with no parent row, which is the case CreateView uses
        ''' when parentRow is Nothing. Every constructor passes the same view name, BIBL_BIBLST02.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST02Table)
            MyBase.New("BIBL_BIBLST02", mt)
        End Sub
        ''' <summary>
        ''' Builds a view tied by relation to a row of the BIBL parent. This overload and the next
        ''' differ only in whether the parent arrives as a row view or as a raw table row; both are
        ''' cast to ModelRowBase for the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST02", CType(parentRow, ModelRowBase), relation)
        End Sub
        Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST02", CType(parentRow, ModelRowBase), relation)
        End Sub
        ''' <summary>
        ''' These overloads take a row of this same table as parent, and CreateView reaches them
        ''' when parentRow is a BIBLST02 row view or row. The row view is passed on without a cast,
        ''' while the raw row in the next overload is converted to ModelRowBase.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST02RowView, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BIBLST02Table.BIBLST02Row, ByVal relation As ModelRelation)
            MyBase.New("BIBL_BIBLST02", CType(parentRow, ModelRowBase), relation)
        End Sub


        ''' <summary>
        ''' Looks up the two child tables by name and wraps each of their five value columns in a
        ''' view column. The columns are added to Columns in a fixed order, the REFCONTEXT group
        ''' first and then REFID. The names looked up here must match those the child tables receive
        ''' in their constructors, REFCONTEXT and REFID. The CType casts throw if the entries hold
        ''' other table types.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim REFCONTEXTTable1 As REFCONTEXTTable = CType(_tables.Value("REFCONTEXT"), REFCONTEXTTable)
            Dim REFIDTable1 As REFIDTable = CType(_tables.Value("REFID"), REFIDTable)
            ' Each view column pairs a view name, built from the child table prefix plus the child
            ' column name, with the child column it is bound to. For example, REFCONTEXT_VALUEDB
            ' is bound to VALUEDB of REFCONTEXTTable.
            _REFCONTEXT_VALUEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUE", REFCONTEXTTable1.VALUEColumn)
            Columns.Add(_REFCONTEXT_VALUEColumn)
            _REFCONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", REFCONTEXTTable1.VALUEFICColumn)
            Columns.Add(_REFCONTEXT_VALUEFICColumn)
            _REFCONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", REFCONTEXTTable1.VALUEQMODEColumn)
            Columns.Add(_REFCONTEXT_VALUEQMODEColumn)
            _REFCONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", REFCONTEXTTable1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)
            _REFCONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", REFCONTEXTTable1.VALUEDBColumn)
            Columns.Add(_REFCONTEXT_VALUEDBColumn)


            ' REFID gets the same five bindings. REFIDTable has no VALUE1 or VALUE2, and this view
            ' does not expose REFCONTEXT's VALUE1 and VALUE2 either.
            _REFID_VALUEColumn = New ModelColumn(Of String, String)("REFID_VALUE", REFIDTable1.VALUEColumn)
            Columns.Add(_REFID_VALUEColumn)
            _REFID_VALUEFICColumn = New ModelColumn(Of String, String)("REFID_VALUEFIC", REFIDTable1.VALUEFICColumn)
            Columns.Add(_REFID_VALUEFICColumn)
            _REFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("REFID_VALUEQMODE", REFIDTable1.VALUEQMODEColumn)
            Columns.Add(_REFID_VALUEQMODEColumn)
            _REFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", REFIDTable1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)
            _REFID_VALUEDBColumn = New ModelColumn(Of String, String)("REFID_VALUEDB", REFIDTable1.VALUEDBColumn)
            Columns.Add(_REFID_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the view columns. BIBLST02RowView reads and writes through them,
        ''' so CreateColumns must have populated them before any row property is used.
        ''' </summary>
        Public ReadOnly Property REFCONTEXT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property REFCONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _REFCONTEXT_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The REFID accessors follow the same pattern and back the REFID_ properties of
        ''' BIBLST02RowView.
        ''' </summary>
        Public ReadOnly Property REFID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property REFID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _REFID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a BIBLST02RowView. The cast requires the inner row to be a
        ''' BIBLST02Row, which is what BIBLST02Table.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BIBLST02RowView(Me, CType(innerRow, BIBLST02Table.BIBLST02Row))
        End Function
        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Primary table of the model. Its PKEY is the value that rows of the REFCONTEXT and REFID
        ''' child tables store in their REFPKEY column.
        ''' </summary>
        Public Class BIBLST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. BIBLST02Row uses its value to find and
            ''' create the matching child rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' Parameterless constructor used by Clone. It sets up the columns but, unlike the
            ''' public constructor, creates no child tables and declares no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BIBLST02")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor for a table attached to a BIBL parent table. The order of steps
            ''' matters. Columns come first so that PKEY exists. The child tables are built next,
            ''' because each relation looks up its child column by table name through
            ''' Column("REFCONTEXT", "REFPKEY") and Column("REFID", "REFPKEY"). InitClass runs last,
            ''' once the structure is complete.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
                MyBase.New("BIBLST02", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to the child's REFPKEY. REFCONTEXT_Row and REFID_Row
                ' rely on the same pairing when they look up children and when they set REFPKEY on
                ' a new child row.
                CreateRelation("BIBLST02_REFCONTEXT", Columns.Column("PKEY"), Column("REFCONTEXT", "REFPKEY"), True)
                CreateRelation("BIBLST02_REFID", Columns.Column("PKEY"), Column("REFID", "REFPKEY"), True)

                InitClass()
            End Sub
            ''' <summary>
            ''' Clones through the protected constructor, so the new instance starts with columns
            ''' only. Anything else in the copy comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST02Table())
            End Function

            ''' <summary>
            ''' Registers the typed column fields with the table. The fields are created per
            ''' instance, so each table holds its own column objects.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub
            ''' <summary>
            ''' Each child table is constructed with Me as its parent table. The method is
            ''' Overridable, but the relations declared in the constructor still look up the
            ''' REFCONTEXT and REFID tables by name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim refContextChild As New REFCONTEXTTable(Me)
                Dim refIdChild As New REFIDTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives an
            ''' unparented view of this table. Each of the four known row types gives a view tied to
            ''' that row through parentRelation. Any other parent falls back to the base
            ''' implementation. For example, a BIBLView.BIBLRowView parent takes the second branch
            ''' and yields New BIBLST02View(row, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST02View(Me)
                End If
                If TypeOf parentRow Is BIBLView.BIBLRowView Then
                    Return New BIBLST02View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
                End If
                If TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
                    Return New BIBLST02View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                End If
                If TypeOf parentRow Is BIBLST02View.BIBLST02RowView Then
                    Return New BIBLST02View(CType(parentRow, BIBLST02View.BIBLST02RowView), parentRelation)
                End If
                If TypeOf parentRow Is BIBLST02View.BIBLST02Table.BIBLST02Row Then
                    Return New BIBLST02View(CType(parentRow, BIBLST02View.BIBLST02Table.BIBLST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Writes the row identifier into the primary key column of each new row. BIBLST02Row
            ''' depends on PKEY being set, because its child lookups and the REFPKEY of any child it
            ''' creates both use PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Every new row passes through InitRow, so a row returned here already carries a PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BIBLST02Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BIBLST02Row)
                End Get
            End Property
            ''' <summary>
            ''' Marks this as the primary record table; both child tables report Properties instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PrimärSatz
                End Get
            End Property
            ''' <summary>
            ''' Typed row over BIBLST02Table. Each property casts _container to that table to reach
            ''' its column, so DirectCast fails for a row held by any other table type.
            ''' </summary>
            Public Class BIBLST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BIBLST02Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Changing PKEY after child rows exist breaks the link. REFCONTEXT_Row and
                ''' REFID_Row search by the current PKEY, so they would find no match and add new
                ''' child rows.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BIBLST02Table).PKEYColumn)
                    End Get
                    set
                        [Set](Of String)(DirectCast(_container, BIBLST02Table).PKEYColumn, value)
                    End Set
                End Property
 
                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BIBLST02Table).USERDATZUIDBERColumn)
                    End Get
                    set
                        [Set](Of String)(DirectCast(_container, BIBLST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
 
                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BIBLST02Table).USERDATAENIDBERColumn)
                    End Get
                    set
                        [Set](Of String)(DirectCast(_container, BIBLST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
 
                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BIBLST02Table).REFPKEYColumn)
                    End Get
                    set
                        [Set](Of String)(DirectCast(_container, BIBLST02Table).REFPKEYColumn, value)
                    End Set
                End Property
 
                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BIBLST02Table).REFPKEYMAINColumn)
                    End Get
                    set
                        [Set](Of String)(DirectCast(_container, BIBLST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
 
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, BIBLST02Table).IDXColumn)
                    End Get
                    set
                        [Set](Of Integer)(DirectCast(_container, BIBLST02Table).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Get-or-create access to the REFCONTEXT child of this record. If several children
                ''' match, the first one is returned. If none matches, a new child row is added, so
                ''' even a plain read of REFCONTEXT or REFCONTEXT_DESC can add a row to the child
                ''' table.
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_Row As REFCONTEXTTable.REFCONTEXTRow
                    Get
                        ' The child table is fetched under the name REFCONTEXT, the same name it
                        ' receives in its constructor.
                        Dim tbl As REFCONTEXTTable = DirectCast(GetSafeChildTableProperties("REFCONTEXT"), REFCONTEXTTable)
                        ' The REFPKEY index yields every child row whose REFPKEY equals this row's
                        ' PKEY; an empty collection means no child is linked yet.
                        Dim rc As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rc.Count <> 0 Then
                            Return DirectCast(rc(0), REFCONTEXTTable.REFCONTEXTRow)
                        End If
                        Dim nr As REFCONTEXTTable.REFCONTEXTRow = CType(tbl.NewRow(), REFCONTEXTTable.REFCONTEXTRow)
                        ' InitRow has already filled PKEY with the row identifier. That value is
                        ' replaced here by a new GUID in "N" format, which is 32 hexadecimal
                        ' digits without hyphens.
                        nr.PKEY = Guid.NewGuid().ToString("N")
                        ' Setting REFPKEY to this row's PKEY is what lets the index lookup above
                        ' find this row on later reads.
                        nr.REFPKEY = PKEY
                        tbl.AddRow(nr)
                        Return nr
                    End Get
                End Property
                ''' <summary>
                ''' The stored value is kept in VALUEDB of the child row. Both get and set go
                ''' through REFCONTEXT_Row, so either one creates the child row if it is missing.
                ''' </summary>
                Public Property REFCONTEXT As String
                    Get
                        Return REFCONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With REFCONTEXT_Row
                            ' Only a change, as judged by CommonFunctions.Compare.String, is
                            ' written. On a change, VALUE, which REFCONTEXT_DESC returns, is reset
                            ' to the raw value, and VALUE1 and VALUE2 are cleared. For example,
                            ' with VALUEDB "A", VALUE "Alpha" and VALUE1 "x", assigning "B" leaves
                            ' VALUEDB and VALUE both "B" and VALUE1 and VALUE2 Nothing. Assigning
                            ' "A" instead changes nothing at all.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the child row. Right after a changing REFCONTEXT assignment, it
                ''' equals the assigned value.
                ''' </summary>
                Public ReadOnly Property REFCONTEXT_DESC As String
                    Get
                        Return REFCONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create lookup as REFCONTEXT_Row, run against the REFID child table.
                ''' The new child likewise gets a GUID key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
                    Get
                        Dim tbl As REFIDTable = DirectCast(GetSafeChildTableProperties("REFID"), REFIDTable)
                        Dim rc As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rc.Count <> 0 Then
                            Return DirectCast(rc(0), REFIDTable.REFIDRow)
                        End If
                        Dim nr As REFIDTable.REFIDRow = CType(tbl.NewRow(), REFIDTable.REFIDRow)
                        nr.PKEY = Guid.NewGuid().ToString("N")
                        nr.REFPKEY = PKEY
                        tbl.AddRow(nr)
                        Return nr
                    End Get
                End Property
                ''' <summary>
                ''' Works like REFCONTEXT, including the change check and copying the value into
                ''' VALUE. There is nothing to clear, because REFIDTable has no VALUE1 or VALUE2
                ''' columns.
                ''' </summary>
                Public Property REFID As String
                    Get
                        Return REFID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With REFID_Row
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the REFID child row, creating that row first if none is linked.
                ''' </summary>
                Public ReadOnly Property REFID_DESC As String
                    Get
                        Return REFID_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table whose rows hold REFCONTEXT values and link back to their BIBLST02 record
        ''' through REFPKEY. Besides the five value columns the view exposes, it carries VALUE1 and
        ''' VALUE2, which the REFCONTEXT setter clears.
        ''' </summary>
        Public Class REFCONTEXTTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone. The public constructor attaches the table
            ''' to a BIBLST02Table parent under the name REFCONTEXT, which CreateColumns and the
            ''' relation lookup both search for.
            ''' </summary>
            Protected Sub New()
                MyBase.New("REFCONTEXT")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(ByVal parentTable As BIBLST02Table)
                MyBase.New("REFCONTEXT", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFCONTEXTTable())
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
            End Sub
            ''' <summary>
            ''' As in the parent table, each new row's PKEY gets the row identifier; REFCONTEXT_Row
            ''' then overwrites it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFCONTEXTRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(REFCONTEXTRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as a properties table, not a primary record table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Properties
                End Get
            End Property

        ''' <summary>
        ''' Typed row over REFCONTEXTTable. Every accessor casts _container to REFCONTEXTTable, so
        ''' the casts fail for a row held by any other table type.
        ''' </summary>
        Public Class REFCONTEXTRow
            Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As REFCONTEXTTable)
                    MyBase.New(table)
                End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn, value)
            End Set
        End Property

            ''' <summary>
            ''' REFPKEY must equal the owning BIBLST02 row's PKEY, or REFCONTEXT_Row will not find
            ''' this row and will add another.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, value)
            End Set
        End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn)
                End Get
            set
                [Set](Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn, value)
            End Set
        End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn, value)
            End Set
        End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, value)
            End Set
        End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
            End Set
        End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

            ''' <summary>
            ''' VALUEDB holds the stored value behind BIBLST02Row.REFCONTEXT. Writing it directly
            ''' skips that setter's change check and its resets of VALUE, VALUE1 and VALUE2.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, value)
            End Set
        End Property

            ''' <summary>
            ''' BIBLST02Row.REFCONTEXT clears VALUE1 and VALUE2 whenever it changes VALUEDB, so
            ''' values stored here last only until the next changing assignment through that setter.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column, value)
            End Set
        End Property

            Public Property VALUE2() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column, value)
            End Set
        End Property

    End Class
    End Class

        ''' <summary>
        ''' Child table for REFID values, built like REFCONTEXTTable but without VALUE1 and VALUE2.
        ''' Its rows link to their BIBLST02 record through REFPKEY.
        ''' </summary>
        Public Class REFIDTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("REFID")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table under the name REFID, which CreateColumns, the BIBLST02_REFID
            ''' relation and REFID_Row all look up.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLST02Table)
                MyBase.New("REFID", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REFIDTable())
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
            ''' New rows get the row identifier as PKEY; REFID_Row replaces it with a GUID when it
            ''' creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New REFIDRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(REFIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Also a properties table, matching REFCONTEXTTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Properties
                End Get
            End Property

        ''' <summary>
        ''' Typed row over REFIDTable, reached from BIBLST02Row.REFID_Row. Its accessors cast
        ''' _container to REFIDTable.
        ''' </summary>
        Public Class REFIDRow
            Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As REFIDTable)
                    MyBase.New(table)
                End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).PKEYColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).PKEYColumn, value)
            End Set
        End Property

            ''' <summary>
            ''' Must equal the owning BIBLST02 row's PKEY for REFID_Row to find this row.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn, value)
            End Set
        End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, REFIDTable).IDXColumn)
                End Get
            set
                [Set](Of Integer)(DirectCast(_container, REFIDTable).IDXColumn, value)
            End Set
        End Property

            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).VALUEColumn, value)
            End Set
        End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn, value)
            End Set
        End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn, value)
            End Set
        End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

            ''' <summary>
            ''' Holds the stored value behind BIBLST02Row.REFID. A direct write here does not copy
            ''' the value into VALUE the way that setter does.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn)
                End Get
            set
                [Set](Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn, value)
            End Set
        End Property

    End Class
    End Class

        Partial Public Class BIBLST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row of BIBLST02View whose properties read and write through the view columns. This
            ''' property is displayed as REFCONTEXT_DESC and REFCONTEXT_VALUEDB as REFCONTEXT,
            ''' matching the BIBLST02Row properties that return VALUE and VALUEDB. A write here goes
            ''' through this single view column. The change check, the copy into VALUE and the
            ''' clearing of VALUE1 and VALUE2 belong to BIBLST02Row.REFCONTEXT and are not part of
            ''' this path.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_DESC")> Public Property REFCONTEXT_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties keep their column names
            ''' as display names. Neither setter of BIBLST02Row touches these columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")> Public Property REFCONTEXT_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEQMODE")> Public Property REFCONTEXT_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")> Public Property REFCONTEXT_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as REFCONTEXT, the same name as BIBLST02Row's property over VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFCONTEXT")> Public Property REFCONTEXT_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFCONTEXT_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The REFID properties follow the same naming: VALUE displays as REFID_DESC and
            ''' VALUEDB as REFID.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFID_DESC")> Public Property REFID_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFID_VALUEFIC")> Public Property REFID_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFID_VALUEQMODE")> Public Property REFID_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFID_VALUEINFOCONDPARAM")> Public Property REFID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Bound to VALUEDB of the REFID child table through REFID_VALUEDBColumn, which is
            ''' assigned in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("REFID")> Public Property REFID_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, BIBLST02View).REFID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, BIBLST02View).REFID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
