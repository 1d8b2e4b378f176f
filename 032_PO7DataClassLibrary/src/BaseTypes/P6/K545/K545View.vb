' Defines a view over a table named "K545" with two string columns, PKEY and POSTXT, and two child
' tables whose rows point back to a K545 row through their REFPKEY column. Building a K545View
' from a document first constructs a K545Table. That table creates its columns, builds both child
' tables, and registers a relation from its PKEY to each child's REFPKEY, all before calling
' InitClass. The view's CreateColumns wraps the table's two columns as K545_PKEY and K545_POSTXT,
' and NewRow wraps each inner K545Row in a K545RowView that reads and writes through those
' wrappers. K545Row also exposes LastModifiedBy and Author, whose values live in a child row
' matched by REFPKEY; reading or writing them creates that child row on first access.
Namespace BaseTypes.P6.K545
    Public Class K545View
        Inherits ObroFen.Data.Specialized.ModelView
#Region "   field definitions"
        ''' <summary>
        ''' View-side wrapper that exposes the table's PKEY column under the name "K545_PKEY". It is
        ''' assigned only in CreateColumns, and K545RowView reads it through the K545_PKEYColumn
        ''' property.
        ''' </summary>
        Protected _K545_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' View-side wrapper that exposes the table's POSTXT column under the name "K545_POSTXT",
        ''' assigned alongside the PKEY wrapper in CreateColumns.
        ''' </summary>
        Protected _K545_POSTXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region 'field definitions
#Region "view constructors"
        ''' <summary>
        ''' Builds a fresh K545Table bound to the document and delegates to the table constructor.
        ''' The table's child tables and relations therefore exist before any view column is
        ''' created.
        ''' </summary>
        Public Sub New(document As K545Document)
            Me.New(New K545Table(document))
        End Sub

        ''' <summary>
        ''' Registers the table under the view name "K545". CreateColumns later fetches the table
        ''' from _tables with that same key, and the table itself is also named "K545", so these
        ''' three strings must stay identical.
        ''' </summary>
        Public Sub New(mt As K545View.K545Table)
            MyBase.New("K545", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to a parent row view through the given relation, using the same
        ''' "K545" name the other constructors use.
        ''' </summary>
        Public Sub New(parentRow As K545View.K545RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K545", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but the parent is an inner K545Row instead of its view
        ''' wrapper.
        ''' </summary>
        Public Sub New(parentRow As K545View.K545Table.K545Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("K545", parentRow, relation)
        End Sub
#End Region
#Region "column initialization"
        ''' <summary>
        ''' Fetches the K545Table registered under "K545" and wraps each of its columns in a view
        ''' column with a "K545_" prefixed name. The wrappers are added in the order PKEY, then
        ''' POSTXT.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As K545Table = _tables.Value("K545")
#Region "define view column initialization"

            ' The second argument ties this view column to the table's PKEY column, so values
            ' written through the view land in the underlying K545Row.
            _K545_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K545_PKEY", t.PKEYColumn)
            Columns.Add(_K545_PKEYColumn)
            _K545_POSTXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K545_POSTXT", t.POSTXTColumn)
            Columns.Add(_K545_POSTXTColumn)
#End Region ' initialize view columns
        End Sub
#End Region 'column initialization
#Region "column properties"
        ''' <summary>
        ''' K545RowView casts its container to K545View and reads or writes through this property,
        ''' so the field must already be set by CreateColumns before any row view accesses a value.
        ''' </summary>
        Public ReadOnly Property K545_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K545_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K545_POSTXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _K545_POSTXTColumn
            End Get
        End Property
#End Region 'column properties
#Region "partial class parts"

#Region "overriding rowview factory method..."

        ''' <summary>
        ''' Wraps each inner row in a K545RowView bound to this view. DirectCast throws
        ''' InvalidCastException unless innerRow really is a K545Row, so only rows produced by
        ''' K545Table can pass through here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New K545RowView(Me, DirectCast(innerRow, K545Table.K545Row))
        End Function
#End Region 'overriding rowview factory method...

#End Region 'partial class parts
#Region "IteratedRowType"
        ''' <summary>
        ''' Reports K545RowView, matching the type that NewRow returns, as the element type of this
        ''' view.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K545RowView)
            End Get
        End Property
#End Region 'IteratedRowType

#Region "innerClasses"
        ''' <summary>
        ''' Underlying table with PKEY as its primary key and POSTXT as data. When built from a
        ''' document, it also owns two child tables linked to it by REFPKEY.
        ''' </summary>
        Public Class K545Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Marked IsPKey in both constructors. Its value is also what child rows store in
            ''' REFPKEY, so a K545Row finds its child rows through it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly POSTXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Used only by Clone. It creates and adds the two columns and calls InitClass, but it
            ''' builds no child tables and registers no relations itself.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K545")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                POSTXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("POSTXT")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Order matters here: columns are created and added, child tables are built, relations
            ''' are registered, and InitClass runs last. The relations look up each child's REFPKEY
            ''' column by table name, so CreateChildTables must run before them.
            ''' </summary>
            Public Sub New(document As K545Document)
                MyBase.New("K545", document)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                POSTXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("POSTXT")
                AddColumns()
                CreateChildTables()
                ' Relation "K545_USERDATAENIDBER" links this table's PKEY to the REFPKEY column of
                ' the child table named "USERDATAENIDBER". It is found through Me.Column by table
                ' and column name.
                CreateRelation("K545_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Same link for the child table named "USERDATZUIDBER", under the relation name
                ' "K545_USERDATZUIDBER".
                CreateRelation("K545_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a bare instance from the protected constructor to InitClone. That instance
            ''' starts with only PKEY and POSTXT and no child tables of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New K545Table())
            End Function

            ''' <summary>
            ''' Adds the two columns in a fixed order, PKEY first. Both constructors call this right
            ''' after creating the column objects and before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(POSTXTColumn)
            End Sub

            ''' <summary>
            ''' The new tables are not kept in fields. Each receives Me as its parent, and from then
            ''' on the code reaches them only by name, through Me.Column in the constructor and
            ''' GetSafeChildTableProperties in K545Row. The names passed to the child constructors
            ''' must therefore stay equal to the ones used there.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t_USERDATAENIDBER As USERDATAENIDBERTable = New USERDATAENIDBERTable(Me)
                Dim t_USERDATZUIDBER As USERDATZUIDBERTable = New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Both parameters are ignored. The result is always a whole-table K545View over this
            ''' instance, never one scoped to parentRow.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K545View(Me)
            End Function

            ''' <summary>
            ''' Seeds the primary key with initialPrimaryKeyValue. The child tables instead seed
            ''' theirs with the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a K545Row but does not add it to the table; adding it is
            ''' left to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New K545Row(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(K545Row)
                End Get
            End Property
            ''' <summary>
            ''' This table reports PO7mt, while both child tables report PO7dynTab.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PO7mt
                End Get
            End Property
#Region "row definition"
            ''' <summary>
            ''' Typed row for K545Table. Besides its two columns, it gives get-or-create access to
            ''' one row in each child table and exposes value pairs stored there.
            ''' </summary>
            Public Class K545Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As K545Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes through the owning table's PKEY column. DirectCast requires
                ''' _container to be a K545Table.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K545Table).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K545Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property POSTXT As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, K545Table).POSTXTColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, K545Table).POSTXTColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Get-or-create. The getter looks up child rows whose REFPKEY equals this row's
                ''' PKEY through the REFPKEY index and returns the first match. Only when there is
                ''' none does it add a new one. Example: with PKEY "A1" and no match, it adds a row
                ''' with REFPKEY "A1" and a fresh GUID key, and the next call finds that row.
                ''' Because even a read can add a row, changing PKEY afterwards leaves the old child
                ''' orphaned and makes the next access create another.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tbl As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' An index lookup rather than a scan. If several child rows share this
                        ' REFPKEY, only the first one the index returns is used.
                        Dim rowListbyPKey As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rowListbyPKey.Count <> 0 Then
                            Return rowListbyPKey(0)
                        End If
                        ' NewRow's InitRow already set PKEY to the row identifier; it is
                        ' overwritten next with a GUID in "N" format, which is 32 hex digits
                        ' without hyphens.
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = tbl.NewRow()
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        ' The row is added before it is returned, so the REFPKEY index finds it on
                        ' the next lookup and no duplicate is created.
                        tbl.AddRow(row)
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Stored in the VALUEDB column of the USERDATAENIDBER child row. Reading it goes
                ''' through USERDATAENIDBER_Row, so even a read creates that child row when it is
                ''' missing.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim uRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        ' Writes only when Compare.String reports the stored VALUEDB and the new
                        ' value as different, which avoids redundant sets on an unchanged value.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(uRow.VALUEDB, Value) Then
                            uRow.VALUEDB = Value
                            ' VALUE is kept equal to VALUEDB on every change made here, so
                            ' LastModifiedBy_DESC matches LastModifiedBy unless VALUE is written
                            ' directly on the child row.
                            uRow.VALUE = Value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE instead of VALUEDB. It also creates the child row if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same get-or-create rule as USERDATAENIDBER_Row, applied to the child table named
                ''' "USERDATZUIDBER", again matched on REFPKEY equal to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim tbl As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rowListbyPKey As ObroFen.Data.Collections.ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
                        If rowListbyPKey.Count <> 0 Then
                            Return rowListbyPKey(0)
                        End If
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = tbl.NewRow()
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        tbl.AddRow(row)
                        Return row
                    End Get
                End Property
                ''' <summary>
                ''' Same stored pair as LastModifiedBy, kept in the USERDATZUIDBER child row. The
                ''' getter reads VALUEDB, and the setter updates VALUEDB and VALUE together only
                ''' when they differ.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim uRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(uRow.VALUEDB, Value) Then
                            uRow.VALUEDB = Value
                            uRow.VALUE = Value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child row, creating that row first if none
                ''' is linked yet.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class
#End Region 'row definition

        End Class
        ''' <summary>
        ''' Child table of K545Table with thirteen columns. K545Row looks rows up here by REFPKEY
        ''' and expects at most one per K545 row; when several exist, it uses only the first.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Primary key of the child row. Rows created through K545Row get a GUID string here.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Holds the PKEY of the owning K545 row. The relation registered in K545Table targets
            ''' this column, and K545Row queries its index.
            ''' </summary>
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
            ''' Used only by Clone. It builds the same thirteen columns without attaching to a
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches to the given K545Table as parent. Its table name "USERDATAENIDBER" is the
            ''' key that K545Table and K545Row use to find it again.
            ''' </summary>
            Public Sub New(ByVal parentTable As K545View.K545Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clone starts from the parentless constructor and lets InitClone fill in the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATAENIDBERTable())
            End Function
            ''' <summary>
            ''' Fixed order of the thirteen columns, PKEY first and VALUEDB last.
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
            ''' Seeds the primary key with the row's RowIdentifier. K545Row replaces it with a GUID
            ''' right after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Returns an initialised but unattached row; K545Row calls AddRow itself after setting
            ''' PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as PO7dynTab, unlike the parent K545Table's PO7mt.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PO7dynTab
                End Get
            End Property
            ''' <summary>
            ''' Typed row whose properties each cast _container to USERDATAENIDBERTable and go
            ''' through the matching column. They only work on rows created by that table.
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
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The only non-string column, read and written as Integer.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The value that LastModifiedBy_DESC returns. LastModifiedBy's setter keeps it
                ''' equal to VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The value that LastModifiedBy reads, and the one its setter compares before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class
        ''' <summary>
        ''' Second child table of K545Table, with the same thirteen columns as USERDATAENIDBERTable
        ''' but separate rows. K545Row uses it for Author.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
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
            ''' Used only by Clone, so no parent is attached.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches to the given K545Table as parent under the name "USERDATZUIDBER", which
            ''' K545Table and K545Row later use to find it.
            ''' </summary>
            Public Sub New(ByVal parentTable As K545View.K545Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clone starts from the parentless constructor and lets InitClone fill in the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New USERDATZUIDBERTable())
            End Function
            ''' <summary>
            ''' Same fixed column order as the other child table.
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
            ''' Seeds the primary key with RowIdentifier; K545Row overwrites it with a GUID after
            ''' NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as PO7dynTab, like the other child table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PO7dynTab
                End Get
            End Property

            ''' <summary>
            ''' Typed row for USERDATZUIDBERTable. Each property casts _container to that table
            ''' type, so only its own rows can use them.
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
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The value that Author_DESC returns. Author's setter writes it together with
                ''' VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The value that Author reads, and the one its setter compares before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class
        Partial Public Class K545RowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' DisplayName shows "PKEY" instead of the prefixed property name wherever
            ''' DisplayNameAttribute is honoured, such as property grids.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property [K545_PKEY] As String
                Get
                    ' Goes through the view's K545_PKEY column, which maps onto the table's PKEY
                    ' column. _container must be a K545View, and CreateColumns must already have
                    ' run.
                    Return Me.Get(Of String)(CType(_container, K545View).K545_PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K545View).K545_PKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' DisplayName shows "POSTXT" wherever DisplayNameAttribute is honoured.
            ''' </summary>
            <System.ComponentModel.DisplayName("POSTXT")>
            Public Property [K545_POSTXT] As String
                Get
                    ' Goes through the view's K545_POSTXT column, which maps onto the table's
                    ' POSTXT column of the wrapped K545Row.
                    Return Me.Get(Of String)(CType(_container, K545View).K545_POSTXTColumn)
                End Get
                Set
                    Me.Set(Of String)(CType(_container, K545View).K545_POSTXTColumn, Value)
                End Set
            End Property

        End Class
#End Region 'innerClasses

    End Class
End Namespace
