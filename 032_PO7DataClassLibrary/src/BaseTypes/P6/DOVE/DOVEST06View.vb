' Builds a data view that joins rows of the DOVEST06 table with the fields of its BDMERKID child
' table and exposes them as typed columns and row properties. DOVEST06Table creates BDMERKIDTable
' as its child and links the two by a relation from its own PKEY to the child's REFPKEY.
' CreateColumns then wraps three DOVEST06 columns and five BDMERKID columns as view columns,
' looking up both tables by name. DOVEST06Table.CreateView picks a view constructor from the
' runtime type of the parent row, and the view's NewRow wraps each table row in a DOVEST06RowView
' whose properties read and write through those view columns. On the table row, BDMERKID_Row finds
' or creates the child row keyed by the parent's PKEY, and BDMERKID and BDMERKID_DESC read VALUEDB
' and VALUE from it.
Imports ObroFen

Namespace BaseTypes.P6.DOVE

    ' View over the DOVEST06 table
    Public Class DOVEST06View
        Inherits Data.Specialized.ModelView

        ' DOVEST06 columns
        Protected _DOVEST06_BDMERKVALUEColumn As Data.Generic.ModelColumn(Of Boolean?, Boolean?)
        ''' <summary>
        ''' These protected column fields are assigned only in CreateColumns, so they and the
        ''' read-only properties that return them hold Nothing until that override has run.
        ''' </summary>
        Protected _DOVEST06_BDMERKDTColumn As Data.Generic.ModelColumn(Of Date, Date)
        Protected _DOVEST06_BDMERKPERSIDColumn As Data.Generic.ModelColumn(Of String, String)

        ' BDMERKID columns
        Protected _BDMERKID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Each BDMERKID view column below wraps the same-named column of BDMERKIDTable, prefixed
        ''' with BDMERKID_ so it cannot clash with the DOVEST06_ columns in the one view.
        ''' </summary>
        Protected _BDMERKID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BDMERKID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BDMERKID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _BDMERKID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name "DOVE_DOVEST06" to the base; this one builds
        ''' a view over the table itself and is the one CreateView uses when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST06Table)
            MyBase.New("DOVE_DOVEST06", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors differ only in the parent type they accept, so
        ''' CreateView can call the matching overload after a DirectCast; each forwards the row and
        ''' relation unchanged to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As Data.ModelRelation)
            MyBase.New("DOVE_DOVEST06", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As Data.ModelRelation)
            MyBase.New("DOVE_DOVEST06", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepting a DOVEST06RowView or DOVEST06Row as parent lets a DOVEST06 view be opened
        ''' beneath another DOVEST06 row through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEST06RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("DOVE_DOVEST06", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEST06Table.DOVEST06Row, ByVal relation As Data.ModelRelation)
            MyBase.New("DOVE_DOVEST06", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Runs the column setup for this view: both tables are fetched from the base's _tables by
        ''' their table names, and each view column is paired with the table column it reads from
        ''' and then registered in Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys "DOVEST06" and "BDMERKID" must match the names the two tables pass to their
            ' base constructors; a table of another type under either key makes the DirectCast
            ' throw InvalidCastException.
            Dim mainTable As DOVEST06Table = DirectCast(Me._tables.Value("DOVEST06"), DOVEST06Table)
            Dim idTable As BDMERKIDTable = DirectCast(Me._tables.Value("BDMERKID"), BDMERKIDTable)

            ' The view column names are the table name, an underscore and the column name, so
            ' DOVEST06 plus BDMERKVALUE gives "DOVEST06_BDMERKVALUE"; the type arguments match the
            ' wrapped table column, Boolean? here.
            Me._DOVEST06_BDMERKVALUEColumn = New Data.Generic.ModelColumn(Of Boolean?, Boolean?)("DOVEST06_BDMERKVALUE", mainTable.BDMERKVALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._DOVEST06_BDMERKVALUEColumn)
            Me._DOVEST06_BDMERKDTColumn = New Data.Generic.ModelColumn(Of Date, Date)("DOVEST06_BDMERKDT", mainTable.BDMERKDTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._DOVEST06_BDMERKDTColumn)
            Me._DOVEST06_BDMERKPERSIDColumn = New Data.Generic.ModelColumn(Of String, String)("DOVEST06_BDMERKPERSID", mainTable.BDMERKPERSIDColumn, Nothing, Nothing)
            Me.Columns.Add(Me._DOVEST06_BDMERKPERSIDColumn)

            ' From here the columns come from the child table, giving one flat view row that
            ' carries both the DOVEST06 fields and its BDMERKID fields.
            Me._BDMERKID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUE", idTable.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BDMERKID_VALUEColumn)
            Me._BDMERKID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEFIC", idTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BDMERKID_VALUEFICColumn)
            Me._BDMERKID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEQMODE", idTable.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BDMERKID_VALUEQMODEColumn)
            Me._BDMERKID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEINFOCONDPARAM", idTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BDMERKID_VALUEINFOCONDPARAMColumn)
            Me._BDMERKID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("BDMERKID_VALUEDB", idTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._BDMERKID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Typed accessors used by DOVEST06RowView, which casts its container to this view and
        ''' passes the returned column to Get and Set.
        ''' </summary>
        Public ReadOnly Property DOVEST06_BDMERKVALUEColumn As Data.Generic.ModelColumn(Of Boolean?, Boolean?)
            Get
                Return _DOVEST06_BDMERKVALUEColumn
            End Get
        End Property
        Public ReadOnly Property DOVEST06_BDMERKDTColumn As Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _DOVEST06_BDMERKDTColumn
            End Get
        End Property
        Public ReadOnly Property DOVEST06_BDMERKPERSIDColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _DOVEST06_BDMERKPERSIDColumn
            End Get
        End Property

        ''' <summary>
        ''' The BDMERKID accessors cover VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
        ''' VALUEDB; PKEY, REFPKEY and IDX of the child table get no view column.
        ''' </summary>
        Public ReadOnly Property BDMERKID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BDMERKID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BDMERKID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BDMERKID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BDMERKID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BDMERKID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BDMERKID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a DOVEST06RowView bound to this view; the DirectCast throws if
        ''' the inner row is not a DOVEST06Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New DOVEST06RowView(Me, DirectCast(innerRow, DOVEST06Table.DOVEST06Row))
        End Function

        ''' <summary>
        ''' Reports the row view type, matching the object that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(DOVEST06RowView)
            End Get
        End Property

#Region "Tables"

        ''' <summary>
        ''' Table of DOVEST06 records holding keys, an index and the three BDMERK fields; it owns
        ''' BDMERKIDTable as its child and hands out typed DOVEST06Row objects.
        ''' </summary>
        Public Class DOVEST06Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged as the primary key; InitRow fills it from the row identifier of each
            ''' new row, and BDMERKID_Row matches child rows against it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly BDMERKVALUEColumn As New Data.Generic.ModelColumn(Of Boolean?)("BDMERKVALUE", Nothing)
            Public ReadOnly BDMERKDTColumn As New Data.Generic.ModelColumn(Of Date)("BDMERKDT", Nothing)
            Public ReadOnly BDMERKPERSIDColumn As New Data.Generic.ModelColumn(Of String)("BDMERKPERSID", Nothing)

            ''' <summary>
            ''' Used by Clone: this path adds the columns but creates neither the child table nor
            ''' the relation that the public constructor sets up.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEST06")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under a DOVE parent in a fixed order: columns first, then the child
            ''' table, then the relation that joins the two, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("DOVEST06", parentTable)
                AddColumns()
                CreateChildTables()
                ' The relation looks up the BDMERKID table's REFPKEY column by table name, so it
                ' must come after CreateChildTables, which constructs that table with this one as
                ' its parent; it ties this table's PKEY to the child's REFPKEY.
                MyBase.CreateRelation("DOVEST06_BDMERKID", MyBase.Columns.Column("PKEY"), MyBase.Column("BDMERKID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new table made with the parameterless constructor and passed through
            ''' InitClone, so the clone starts with the same seven columns.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New DOVEST06Table())
            End Function

            ''' <summary>
            ''' Registers the seven public column fields with the base column collection, which is
            ''' what makes them reachable by name, as the relation lookup of "PKEY" does.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(BDMERKVALUEColumn)
                MyBase.Columns.Add(BDMERKDTColumn)
                MyBase.Columns.Add(BDMERKPERSIDColumn)
            End Sub

            ''' <summary>
            ''' Constructing BDMERKIDTable with Me as parent is enough to attach it; the local
            ''' variable is not used afterwards.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New BDMERKIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow and casts the row to
            ''' that type before passing it on together with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                Dim view As Data.ModelView
                ' With no parent row the view covers the whole table.
                If parentRow Is Nothing Then
                    view = New DOVEST06View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    view = New DOVEST06View(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    view = New DOVEST06View(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST06RowView Then
                    view = New DOVEST06View(DirectCast(parentRow, DOVEST06RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST06Row Then
                    view = New DOVEST06View(DirectCast(parentRow, DOVEST06Row), parentRelation)
                Else
                    ' Parent rows of any other type fall back to the base class's own view
                    ' creation.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Copies each new row's RowIdentifier into the primary key column, so a row has a PKEY
            ''' as soon as NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed DOVEST06Row bound to this table and sends it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New DOVEST06Row(Me))
            End Function

            ''' <summary>
            ''' Reports DOVEST06Row as the row type, matching NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(DOVEST06Row)
                End Get
            End Property

            ''' <summary>
            ''' DOVEST06 reports the List kind, while its BDMERKID child reports Field.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row of DOVEST06Table; each simple property casts the row's container to
            ''' DOVEST06Table and reads or writes the matching column, so the row must belong to
            ''' such a table.
            ''' </summary>
            Public Class DOVEST06Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As DOVEST06Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The primary key set by InitRow; BDMERKID_Row uses it to find the child row whose
                ''' REFPKEY is equal to it.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, DOVEST06Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, DOVEST06Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, DOVEST06Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, DOVEST06Table).IDXColumn, value)
                    End Set
                End Property
                Public Property BDMERKVALUE() As Boolean?
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).BDMERKVALUEColumn)
                    End Get
                    Set(ByVal value As Boolean?)
                        Me.Set(DirectCast(_container, DOVEST06Table).BDMERKVALUEColumn, value)
                    End Set
                End Property
                Public Property BDMERKDT() As Date
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).BDMERKDTColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(DirectCast(_container, DOVEST06Table).BDMERKDTColumn, value)
                    End Set
                End Property
                Public Property BDMERKPERSID() As String
                    Get
                        Return Me.Get(DirectCast(_container, DOVEST06Table).BDMERKPERSIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, DOVEST06Table).BDMERKPERSIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the BDMERKID child row for this row, adding one first if none exists, so
                ''' even reading this property can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property BDMERKID_Row() As BDMERKIDTable.BDMERKIDRow
                    Get
                        Dim row As BDMERKIDTable.BDMERKIDRow
                        ' The child table is obtained by name through the base method, then cast
                        ' to BDMERKIDTable so its typed columns can be used.
                        Dim table As BDMERKIDTable = DirectCast(MyBase.GetSafeChildTableProperties("BDMERKID"), BDMERKIDTable)
                        ' Uses the index on the child's REFPKEY column and asks for the rows whose
                        ' REFPKEY is equal to this row's PKEY.
                        Dim rows As Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' When more than one child row matches, only the first is used.
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), BDMERKIDTable.BDMERKIDRow)
                        Else
                            ' The new child row goes through BDMERKIDTable.InitRow, which fills
                            ' its primary key from the row identifier before PKEY is overwritten
                            ' below.
                            row = DirectCast(table.NewRow(), BDMERKIDTable.BDMERKIDRow)
                            ' The "N" format writes the new Guid as 32 hexadecimal digits with no
                            ' hyphens or braces.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The row is added only after its REFPKEY is set, so the next read of
                            ' this property finds it through the REFPKEY index instead of creating
                            ' another one.
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the child row returned by BDMERKID_Row, so the
                ''' getter also creates that child row when none exists yet.
                ''' </summary>
                Public Property BDMERKID() As String
                    Get
                        Return BDMERKID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With BDMERKID_Row
                            ' The child row is changed only when Compare.String reports the stored
                            ' VALUEDB and the new value as different; otherwise both fields are
                            ' left as they are.
                            If Not Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the same raw value, so BDMERKID_DESC
                                ' returns the new BDMERKID until something else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the child row; like BDMERKID it goes through BDMERKID_Row and
                ''' can add a child row when read.
                ''' </summary>
                Public ReadOnly Property BDMERKID_DESC() As String
                    Get
                        Return BDMERKID_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table of DOVEST06Table holding the BDMERKID fields; its rows point back to a
        ''' DOVEST06 row through REFPKEY.
        ''' </summary>
        Public Class BDMERKIDTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is this table's primary key; REFPKEY holds the PKEY of the DOVEST06 row it
            ''' belongs to and is the column indexed by BDMERKID_Row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("BDMERKID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passing the parent table to the base is how CreateChildTables attaches this table to
            ''' DOVEST06Table; unlike the parent, this table creates no children or relations of its
            ''' own.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEST06Table)
                MyBase.New("BDMERKID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor, which adds the same eight columns.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New BDMERKIDTable())
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same rule as the parent table: the row identifier becomes the primary key of each
            ''' new row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New BDMERKIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BDMERKIDRow)
                End Get
            End Property

            ''' <summary>
            ''' BDMERKID reports the Field kind, unlike the List kind of its parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row of BDMERKIDTable; each property casts the container to BDMERKIDTable and
            ''' reads or writes one column.
            ''' </summary>
            Public Class BDMERKIDRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As BDMERKIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, BDMERKIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value BDMERKID reads and writes on the parent row, and the one
                ''' compared there before any change is made.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, BDMERKIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, BDMERKIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

#End Region

#Region "Data Row"

        Partial Public Class DOVEST06RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' Each row view property casts its container to DOVEST06View and goes through the view
            ''' column of the same name, so the row view must have been created by that view's
            ''' NewRow.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BDMERKVALUE")> _
            Public Property DOVEST06_BDMERKVALUE() As Boolean?
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).DOVEST06_BDMERKVALUEColumn)
                End Get
                Set(ByVal value As Boolean?)
                    Me.Set(DirectCast(Me._container, DOVEST06View).DOVEST06_BDMERKVALUEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BDMERKDT")> _
            Public Property DOVEST06_BDMERKDT() As Date
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).DOVEST06_BDMERKDTColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(DirectCast(Me._container, DOVEST06View).DOVEST06_BDMERKDTColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BDMERKPERSID")> _
            Public Property DOVEST06_BDMERKPERSID() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).DOVEST06_BDMERKPERSIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).DOVEST06_BDMERKPERSIDColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The display name here is BDMERKID_DESC, the same name as the table row property that
            ''' returns VALUE, even though the property itself is called BDMERKID_VALUE.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BDMERKID_DESC")> _
            Public Property BDMERKID_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).BDMERKID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).BDMERKID_VALUEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BDMERKID_VALUEFIC")> _
            Public Property BDMERKID_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).BDMERKID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).BDMERKID_VALUEFICColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BDMERKID_VALUEQMODE")> _
            Public Property BDMERKID_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).BDMERKID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).BDMERKID_VALUEQMODEColumn, value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BDMERKID_VALUEINFOCONDPARAM")> _
            Public Property BDMERKID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).BDMERKID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).BDMERKID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as BDMERKID, matching the table row property that reads and writes VALUEDB;
            ''' unlike that property, this setter writes only VALUEDB and leaves VALUE unchanged.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BDMERKID")> _
            Public Property BDMERKID_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, DOVEST06View).BDMERKID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, DOVEST06View).BDMERKID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
