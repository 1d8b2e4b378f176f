' Presents DOVEST03 list rows together with their BESCHRID field row as one flat, bindable view,
' joining the two tables on BESCHRID.REFPKEY = DOVEST03.PKEY. DOVEST03Table builds its columns,
' creates the BESCHRID child table and the relation between them, and picks a view constructor in
' CreateView. The view's CreateColumns maps flattened columns onto both tables, and NewRow wraps
' each table row in a DOVEST03RowView that reads and writes through those columns. DOVEST03Row
' reaches its child through BESCHRID_Row, which adds a BESCHRID row when none exists, so even
' reading BESCHRID or BESCHRID_DESC can change the data.
Imports ID = ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.DOVE

    ''' <summary>
    ''' View named DOVE_DOVEST03 whose rows are DOVEST03RowView objects; the nested table classes
    ''' define the storage it reads from.
    ''' </summary>
    Public Class DOVEST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Flattened view columns, one per exposed source column, assigned in CreateColumns, so the
        ''' matching properties below return Nothing until it has run. The DOVEST03_ prefix marks
        ''' the column taken from the DOVEST03 table, and BESCHRID_ marks those taken from the child
        ''' table.
        ''' </summary>
        Protected _DOVEST03_BESCHRVALUEColumn As ModelColumn(Of String, String)
        Protected _BESCHRID_VALUEColumn As ModelColumn(Of String, String)
        Protected _BESCHRID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BESCHRID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BESCHRID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Carries BESCHRID.VALUEDB, the stored value that DOVEST03Row.BESCHRID reads and writes,
        ''' as opposed to VALUE, which the table row exposes as BESCHRID_DESC.
        ''' </summary>
        Protected _BESCHRID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' View over a whole DOVEST03 table with no parent row; CreateView uses it when parentRow
        ''' is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST03Table)
            MyBase.New("DOVE_DOVEST03", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the parent's static type, so CreateView can
        ''' pass a DOVE row, a DOVE row view, or a DOVEST03 row or row view together with the
        ''' linking relation; all forward the same view name to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST03", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST03", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEST03RowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST03", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEST03Table.DOVEST03Row, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST03", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' Source tables are fetched by the names DOVEST03 and BESCHRID and cast to their
            ' concrete types; a table registered under either name with another type makes
            ' DirectCast throw InvalidCastException.
            Dim tDOVEST03 = DirectCast(_tables.Value("DOVEST03"), DOVEST03Table)
            Dim tBESCHRID = DirectCast(_tables.Value("BESCHRID"), BESCHRIDTable)

            ' Each view column binds by its own name to one source column, and every column gets
            ' the same two Nothing arguments and an empty filter array.
            _DOVEST03_BESCHRVALUEColumn = New ModelColumn(Of String, String)("DOVEST03_BESCHRVALUE", tDOVEST03.BESCHRVALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_DOVEST03_BESCHRVALUEColumn)
            ' The remaining five columns all come from the BESCHRID child table, so one view row
            ' shows the parent's BESCHRVALUE beside its child's values.
            _BESCHRID_VALUEColumn = New ModelColumn(Of String, String)("BESCHRID_VALUE", tBESCHRID.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_BESCHRID_VALUEColumn)
            _BESCHRID_VALUEFICColumn = New ModelColumn(Of String, String)("BESCHRID_VALUEFIC", tBESCHRID.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_BESCHRID_VALUEFICColumn)
            _BESCHRID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BESCHRID_VALUEQMODE", tBESCHRID.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_BESCHRID_VALUEQMODEColumn)
            _BESCHRID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BESCHRID_VALUEINFOCONDPARAM", tBESCHRID.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_BESCHRID_VALUEINFOCONDPARAMColumn)
            _BESCHRID_VALUEDBColumn = New ModelColumn(Of String, String)("BESCHRID_VALUEDB", tBESCHRID.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(_BESCHRID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Accessors that DOVEST03RowView uses to read and write through the matching column.
        ''' </summary>
        Public ReadOnly Property DOVEST03_BESCHRVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST03_BESCHRVALUEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BESCHRID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Turns a table row into a view row; innerRow must be a DOVEST03Row, otherwise the cast
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New DOVEST03RowView(Me, DirectCast(innerRow, DOVEST03Table.DOVEST03Row))
        End Function

        ''' <summary>
        ''' Reports DOVEST03RowView, matching the type NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOVEST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage for DOVEST03 rows, of kind List; its PKEY is the key that each BESCHRID child
        ''' row points back to through REFPKEY.
        ''' </summary>
        Public Class DOVEST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key and is filled with the row identifier by InitRow; IDX
            ''' defaults to 0 and the string columns to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly BESCHRVALUEColumn As New ModelColumn(Of String)("BESCHRVALUE", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Bare constructor used by Clone: it adds the columns but creates no child table and
            ''' no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEST03")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("DOVEST03", parentTable)
                AddColumns()
                ' The child table is created by passing Me as its parent, and this must happen
                ' before the relation below names the BESCHRID table's REFPKEY column.
                CreateChildTables()
                ' Joins this table's PKEY to the child's REFPKEY; BESCHRID_Row relies on the same
                ' pairing when it searches for and creates child rows.
                MyBase.CreateRelation("DOVEST03_BESCHRID", MyBase.Columns.Column("PKEY"), MyBase.Column("BESCHRID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built with the bare constructor, which sets up neither a child table
            ''' nor a relation; everything else is left to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DOVEST03Table())
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(BESCHRVALUEColumn)
            End Sub

            ''' <summary>
            ''' Overridable so a subclass can build other child tables; the base version creates
            ''' only the BESCHRID table, with Me as its parent.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New BESCHRIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow: Nothing gives a view
            ''' over this whole table, the four known DOVE and DOVEST03 row types give a view under
            ''' that parent and relation, and any other type is left to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New DOVEST03View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    result = New DOVEST03View(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    result = New DOVEST03View(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST03RowView Then
                    result = New DOVEST03View(DirectCast(parentRow, DOVEST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST03Row Then
                    result = New DOVEST03View(DirectCast(parentRow, DOVEST03Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Every new row gets its own RowIdentifier as primary key, so a row has a key before
            ''' any other value is set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is created and keyed but not added to the table here; BESCHRID_Row, for
            ''' instance, calls AddRow itself afterwards.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOVEST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(DOVEST03Row)
                End Get
            End Property

            ''' <summary>
            ''' List kind, as opposed to the Field kind of the BESCHRID table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row; every property casts _container to DOVEST03Table, so the row only works
            ''' inside that table type.
            ''' </summary>
            Public Class DOVEST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOVEST03Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' BESCHRID_Row finds the child by this value, so after PKEY changes, a read no
                ''' longer matches a child made under the old key and creates a fresh one.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEST03Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEST03Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, DOVEST03Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, DOVEST03Table).IDXColumn, value)
                    End Set
                End Property

                Public Property BESCHRVALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, DOVEST03Table).BESCHRVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, DOVEST03Table).BESCHRVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create lookup of the child row: the BESCHRID table's REFPKEY index is
                ''' searched with this row's PKEY, and the first match is returned.
                ''' </summary>
                Public ReadOnly Property BESCHRID_Row() As BESCHRIDTable.BESCHRIDRow
                    Get
                        Dim result As BESCHRIDTable.BESCHRIDRow
                        Dim childTable As BESCHRIDTable = DirectCast(MyBase.GetSafeChildTableProperties("BESCHRID"), BESCHRIDTable)
                        ' Example: for a row with PKEY p1 the index returns every BESCHRID row
                        ' whose REFPKEY is p1; with two matches only rows(0) is used.
                        Dim rows As ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), BESCHRIDTable.BESCHRIDRow)
                        Else
                            ' No child yet: a new BESCHRID row is made, its InitRow key is
                            ' replaced by a fresh GUID in N format (32 hex digits, no hyphens), it
                            ' is pointed back at this row through REFPKEY and added to the child
                            ' table, so a plain read adds data.
                            result = DirectCast(childTable.NewRow(), BESCHRIDTable.BESCHRIDRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB; reading it goes through BESCHRID_Row and so may
                ''' create the child row.
                ''' </summary>
                Public Property BESCHRID() As String
                    Get
                        Return BESCHRID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates BESCHRID_Row once, so both assignments land on the same
                        ' child row, which is created first if it is missing.
                        With BESCHRID_Row
                            ' Only a value that ID.Compare.String reports as different is written;
                            ' it then overwrites both VALUEDB and VALUE, so any description held
                            ' in VALUE is replaced by the raw value.
                            If Not ID.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description side of the child: returns VALUE, which the BESCHRID setter resets
                ''' to the stored value; as with BESCHRID, reading may create the child row.
                ''' </summary>
                Public ReadOnly Property BESCHRID_DESC() As String
                    Get
                        Return BESCHRID_Row.VALUE
                    End Get
                End Property

            End Class  ' DOVEST03Row

        End Class  ' DOVEST03Table

        ''' <summary>
        ''' Child field table holding the BESCHRID values of DOVEST03 rows; each row points to its
        ''' owner through REFPKEY.
        ''' </summary>
        Public Class BESCHRIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Bare constructor used by Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BESCHRID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The parent must be a DOVEST03Table; this table defines no child tables of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEST03Table)
                MyBase.New("BESCHRID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BESCHRIDTable())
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
            ''' Same keying rule as DOVEST03Table: the primary key starts as the RowIdentifier,
            ''' though BESCHRID_Row overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and keys a row without adding it to the table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BESCHRIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BESCHRIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Field kind, unlike the List kind of the parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties all cast _container to BESCHRIDTable.
            ''' </summary>
            Public Class BESCHRIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BESCHRIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, BESCHRIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, BESCHRIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what DOVEST03Row exposes as BESCHRID_DESC; the BESCHRID setter copies
                ''' the stored value into it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what DOVEST03Row.BESCHRID reads and writes, and it is the value
                ''' compared before each change there.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, BESCHRIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, BESCHRIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class  ' BESCHRIDRow

        End Class  ' BESCHRIDTable

        Partial Public Class DOVEST03RowView
            Inherits ModelRowView

            ''' <summary>
            ''' View row for one DOVEST03 row; each property casts _container to DOVEST03View and
            ''' goes through the matching view column. The DisplayName attributes reuse the
            ''' DOVEST03Row property names, so BESCHRID_VALUE is shown as BESCHRID_DESC and
            ''' BESCHRID_VALUEDB as BESCHRID.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRVALUE")>
            Public Property DOVEST03_BESCHRVALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).DOVEST03_BESCHRVALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).DOVEST03_BESCHRVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as BESCHRID_DESC because it carries the child's VALUE, the column the table
            ''' row exposes under that name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRID_DESC")>
            Public Property BESCHRID_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BESCHRID_VALUEFIC")>
            Public Property BESCHRID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BESCHRID_VALUEQMODE")>
            Public Property BESCHRID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("BESCHRID_VALUEINFOCONDPARAM")>
            Public Property BESCHRID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Carries VALUEDB, the table row's BESCHRID value, hence the display name; this setter
            ''' itself does no comparison and does not touch VALUE, unlike DOVEST03Row.BESCHRID.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRID")>
            Public Property BESCHRID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, DOVEST03View).BESCHRID_VALUEDBColumn, value)
                End Set
            End Property

        End Class  ' DOVEST03RowView

    End Class  ' DOVEST03View

End Namespace
