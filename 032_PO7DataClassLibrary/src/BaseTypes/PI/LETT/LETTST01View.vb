' Builds a view over the LETTST01 sub-table that shows each row's TITVALUE next to the values of
' one linked row in a TITID code table. LETTST01Table holds the rows, creates a TITIDTable as its
' child, and relates its PKEY to the child's REFPKEY. CreateColumns maps each view column onto a
' column of one of the two tables. LETTST01RowView then reads and writes through those mapped
' columns. On a table row, TITID_Row finds the linked TITID row through a REFPKEY index and
' creates and adds one if none exists, so even reading TITID or TITID_DESC can add a row, while
' setting TITID rewrites VALUEDB and VALUE and clears VALUE1 through VALUE7.
Namespace BaseTypes.PI.LETT

    Partial Public Class LETTST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Column fields of the view, one per exposed value, each wrapping a column of
        ''' LETTST01Table or TITIDTable. CreateColumns assigns them; until it runs they are Nothing,
        ''' and so are the read-only properties that return them.
        ''' </summary>
        Protected _LETTST01_TITVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The TITID_ fields wrap columns of the TITID child table, so a view row carries the
        ''' linked code-table values next to the LETTST01 value.
        ''' </summary>
        Protected _TITID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _TITID_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view over a whole LETTST01Table with no parent row. CreateView chooses this
        ''' overload when it gets no parent row. Every constructor passes the same view name
        ''' "LETT_LETTST01".
        ''' </summary>
        Public Sub New(mt As LETTST01Table)
            MyBase.New("LETT_LETTST01", mt)
        End Sub

        ''' <summary>
        ''' The constructors taking a parent row and a relation differ only in the parent's static
        ''' type. CreateView can then pick one by testing the runtime type of the row it receives.
        ''' Each forwards the row and relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(parentRow As LETTView.LETTRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETT_LETTST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a plain LETTRow parent instead of its row view.
        ''' </summary>
        Public Sub New(parentRow As LETTView.LETTTable.LETTRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETT_LETTST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a LETTST01RowView parent, so a view can be built under a row of this same
        ''' view type.
        ''' </summary>
        Public Sub New(parentRow As LETTST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETT_LETTST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a LETTST01Row parent taken directly from the table.
        ''' </summary>
        Public Sub New(parentRow As LETTST01Table.LETTST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("LETT_LETTST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up both source tables by name in _tables and casts them; CType throws
        ''' InvalidCastException if an entry holds another type. Each view column is then built from
        ''' a name, a source column, two Nothing arguments and an empty filter array, and added to
        ''' Columns straight away. The order of these Add calls is the order of Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim lettTable As LETTST01Table = CType(_tables.Value("LETTST01"), LETTST01Table)
            Dim titTable As TITIDTable = CType(_tables.Value("TITID"), TITIDTable)
            ' The view column name joins the source table name and the source column name, so
            ' TITVALUE of LETTST01 becomes "LETTST01_TITVALUE". This keeps the LETTST01 column
            ' apart from the TITID VALUE columns in one collection.
            _LETTST01_TITVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LETTST01_TITVALUE", lettTable.TITVALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_LETTST01_TITVALUEColumn)
            ' The TITID columns follow the same pattern, for example VALUE of TITIDTable becomes
            ' "TITID_VALUE". The row view later gives some of them other display names.
            _TITID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE", titTable.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUEColumn)
            _TITID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUEFIC", titTable.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUEFICColumn)
            _TITID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUEQMODE", titTable.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUEQMODEColumn)
            _TITID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUEINFOCONDPARAM", titTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUEINFOCONDPARAMColumn)
            _TITID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUEDB", titTable.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUEDBColumn)
            ' VALUE1 through VALUE7 are mapped one by one. These are the columns that
            ' LETTST01Row.TITID clears when the code changes.
            _TITID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE1", titTable.VALUE1Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE1Column)
            _TITID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE2", titTable.VALUE2Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE2Column)
            _TITID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE3", titTable.VALUE3Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE3Column)
            _TITID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE4", titTable.VALUE4Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE4Column)
            _TITID_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE5", titTable.VALUE5Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE5Column)
            _TITID_VALUE6Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE6", titTable.VALUE6Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE6Column)
            _TITID_VALUE7Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("TITID_VALUE7", titTable.VALUE7Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_TITID_VALUE7Column)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the column fields. LETTST01RowView uses them to find the column
        ''' it reads or writes, so they must be filled by CreateColumns before any row view property
        ''' is used.
        ''' </summary>
        Public ReadOnly Property LETTST01_TITVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LETTST01_TITVALUEColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE6Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property TITID_VALUE7Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TITID_VALUE7Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a LETTST01RowView bound to this view. The cast requires the
        ''' inner row to be a LETTST01Row; any other ModelRowBase raises InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LETTST01RowView(Me, CType(innerRow, LETTST01Table.LETTST01Row))
        End Function

        ''' <summary>
        ''' Reports the row view type that NewRow produces, not the table row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LETTST01RowView)
            End Get
        End Property

#Region "Table"

        ''' <summary>
        ''' Sub-table of LETTTable holding one row per LETTST01 entry, with a primary key, two
        ''' reference keys, an index and a TITVALUE. It owns one TITIDTable child, joined from its
        ''' PKEY to the child's REFPKEY.
        ''' </summary>
        Public Class LETTST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow writes the row's RowIdentifier into
            ''' the primary-key column of each new row. The string columns default to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only integer column and defaults to 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly TITVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("TITVALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used only by Clone. Unlike the public constructor, it adds
            ''' the columns but creates no TITID child table and no relation; Clone hands the new
            ''' instance to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LETTST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters here. Columns are added first because CreateRelation looks up
            ''' "PKEY" in Columns. The child table is created next, because the relation also looks
            ''' up the REFPKEY column of "TITID". InitClass runs last, after columns, child and
            ''' relation exist.
            ''' </summary>
            Public Sub New(parentTable As LETTView.LETTTable)
                MyBase.New("LETTST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' The relation "LETTST01_TITID" pairs this table's PKEY with TITID's REFPKEY.
                ' TITID_Row follows the same key pair when it looks up the child row of a given
                ' parent.
                CreateRelation("LETTST01_TITID", Columns.Column("PKEY"), Me.Column("TITID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the copy starts with columns only;
            ''' InitClone fills in the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LETTST01Table)
            End Function

            ''' <summary>
            ''' Adds the column fields to Columns in a fixed order: key, user data, reference keys,
            ''' IDX, then TITVALUE.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TITVALUEColumn)
            End Sub

            ''' <summary>
            ''' The new TITIDTable gets Me as its parent. It is not kept in x: the relation and
            ''' TITID_Row reach it by the name "TITID" through this table. Overridable, so a derived
            ''' table can create other children.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim x = New TITIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a LETTST01View constructor by the runtime type of parentRow, checked in this
            ''' order. With no parent row, the view spans the whole table. A parent of any other
            ''' type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New LETTST01View(Me)
                ElseIf TypeOf parentRow Is LETTView.LETTRowView Then
                    Return New LETTST01View(CType(parentRow, LETTView.LETTRowView), parentRelation)
                ElseIf TypeOf parentRow Is LETTView.LETTTable.LETTRow Then
                    Return New LETTST01View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
                ElseIf TypeOf parentRow Is LETTST01RowView Then
                    Return New LETTST01View(CType(parentRow, LETTST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is LETTST01Table.LETTST01Row Then
                    Return New LETTST01View(CType(parentRow, LETTST01Table.LETTST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row its RowIdentifier as primary key before the row is returned, so
            ''' NewRow never hands out a row without a key value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a LETTST01Row tied to this table and initialises its key through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New LETTST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LETTST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks the table as a sub-table, in contrast to TITIDTable, which reports CodeTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of LETTST01Table. Each property casts _container to LETTST01Table to reach
            ''' its column field, so it only works while the row belongs to such a table.
            ''' </summary>
            Public Class LETTST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LETTST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is also the lookup value TITID_Row uses to find the linked TITID row.
                ''' Changing it after a child row exists means the next lookup searches under the
                ''' new key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to IDX through the integer column, so an unset value comes back as
                ''' that column's default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, LETTST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, LETTST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property TITVALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LETTST01Table).TITVALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, LETTST01Table).TITVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the single TITID row linked to this row and creates it on demand. It
                ''' searches the child table's REFPKEY index for this row's PKEY and takes the first
                ''' match if any exist. Otherwise it creates, keys and adds a new row. Example: for
                ''' PKEY "abc" with no match, it adds a row with REFPKEY "abc", and the next read
                ''' finds that row through the index. Reading this property can therefore change the
                ''' child table.
                ''' </summary>
                Public ReadOnly Property TITID_Row As TITIDTable.TITIDRow
                    Get
                        Dim result As TITIDTable.TITIDRow
                        ' The child table is fetched by the name "TITID" that CreateChildTables
                        ' and the relation use; the cast fails if that entry is not a TITIDTable.
                        Dim childTable As TITIDTable = CType(GetSafeChildTableProperties("TITID"), TITIDTable)
                        ' Builds or reuses an index keyed on REFPKEY alone. Rows(...) with a
                        ' one-element key array returns the child rows whose REFPKEY equals this
                        ' row's PKEY.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            ' With several matches, only the first row the index returns is used;
                            ' the others are never read here.
                            result = CType(rows(0), TITIDTable.TITIDRow)
                        Else
                            ' TITIDTable.NewRow runs InitRow, which writes RowIdentifier into the
                            ' primary-key column. The next line then sets PKEY to a fresh GUID.
                            result = CType(childTable.NewRow(), TITIDTable.TITIDRow)
                            ' The "N" format gives the GUID as 32 hexadecimal digits with no
                            ' hyphens or braces.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' Adding the row makes it visible to the REFPKEY index, so later calls
                            ' return this row instead of creating another.
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The code is stored in VALUEDB of the linked TITID row, which is created first if
                ''' missing, so even a plain read may add a child row.
                ''' </summary>
                Public Property TITID As String
                    Get
                        Return TITID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With TITID_Row
                            ' Writes only when the comparison reports a difference. Setting the
                            ' same code again leaves VALUE and VALUE1 through VALUE7 untouched.
                            ' Example: VALUEDB "A", set "B", gives VALUEDB "B", VALUE "B" and
                            ' VALUE1 to VALUE7 Nothing.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE gets the raw code as well. TITID_DESC reads VALUE, so
                                ' right after this setter it returns the same string as TITID.
                                .VALUE = value
                                ' Clears the seven extra values, so nothing stored for the
                                ' previous code stays on the row under the new code.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                                .VALUE6 = Nothing
                                .VALUE7 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the linked row. Like TITID, it creates and adds that row if it
                ''' does not exist yet.
                ''' </summary>
                Public ReadOnly Property TITID_DESC As String
                    Get
                        Return TITID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region

#Region "TITID"

        ''' <summary>
        ''' Code table under LETTST01Table, reached by the name "TITID". Each row points back to its
        ''' parent through REFPKEY, and TITID_Row uses at most one row per parent. Besides the key
        ''' columns it holds VALUE, VALUEDB, three more named string values and VALUE1 through
        ''' VALUE7.
        ''' </summary>
        Public Class TITIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the flagged primary key. Rows created by TITID_Row get a GUID string here
            ''' after InitRow has first filled the primary-key column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the parent LETTST01 row. Both the relation and the index
            ''' in TITID_Row match on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE6Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE6", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Public ReadOnly VALUE7Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE7", Nothing, New ObroFen.Data.ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor used only by Clone; it adds the columns but links to no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TITID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Registers the table under the name "TITID" with its parent and adds its columns
            ''' before InitClass runs.
            ''' </summary>
            Public Sub New(parentTable As LETTST01Table)
                MyBase.New("TITID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the protected constructor, so the copy has no parent until
                ' InitClone sets it up.
                Return InitClone(New TITIDTable)
            End Function

            ''' <summary>
            ''' Adds all fifteen column fields in declaration order: keys, IDX, the named values,
            ''' VALUEDB, then VALUE1 to VALUE7.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                Columns.Add(VALUE6Column)
                Columns.Add(VALUE7Column)
            End Sub

            ''' <summary>
            ''' Writes RowIdentifier into the primary-key column of each new row, as LETTST01Table
            ''' does.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a TITIDRow tied to this table. TITID_Row casts the result back to TITIDRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New TITIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TITIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Marks this table as a code table, unlike its sub-table parent.
                    Return PatConstants.enumTableKind.CodeTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of TITIDTable. Each property casts _container to TITIDTable, so it only
            ''' works while the row belongs to such a table.
            ''' </summary>
            Public Class TITIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As TITIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TITIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TITIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what LETTST01Row.TITID_DESC returns. The TITID setter overwrites it
                ''' with the new code whenever the code changes.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the code behind LETTST01Row.TITID. It is the value the TITID
                ''' setter compares against before deciding to write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 through VALUE7 are set to Nothing by the TITID setter each time the code
                ''' changes, and are otherwise read and written as they are.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE5Column, value)
                    End Set
                End Property

                Public Property VALUE6 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE6Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE6Column, value)
                    End Set
                End Property

                Public Property VALUE7 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TITIDTable).VALUE7Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TITIDTable).VALUE7Column, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "LETTST01View"

        Partial Public Class LETTST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row of LETTST01View. Each property casts _container to LETTST01View and goes through
            ''' the matching column property, which is Nothing until CreateColumns has run. The
            ''' display name "TITVALUE" drops the table prefix that the property name carries.
            ''' </summary>
            <System.ComponentModel.DisplayName("TITVALUE")> Public Property LETTST01_TITVALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).LETTST01_TITVALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).LETTST01_TITVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "TITID_DESC", the same name as the LETTST01Row property that reads VALUE
            ''' from the linked row.
            ''' </summary>
            <System.ComponentModel.DisplayName("TITID_DESC")> Public Property TITID_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The next two values keep their prefixed column names as display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("TITID_VALUEFIC")> Public Property TITID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUEQMODE")> Public Property TITID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUEINFOCONDPARAM")> Public Property TITID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "TITID", matching LETTST01Row.TITID, which also reads VALUEDB. This setter
            ''' calls Set on the mapped column directly; it does not contain the comparison or the
            ''' clearing of VALUE1 to VALUE7 done in LETTST01Row.TITID.
            ''' </summary>
            <System.ComponentModel.DisplayName("TITID")> Public Property TITID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 through VALUE7 are exposed under their prefixed column names. Writing them
            ''' here sets each value on its own.
            ''' </summary>
            <System.ComponentModel.DisplayName("TITID_VALUE1")> Public Property TITID_VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE2")> Public Property TITID_VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE3")> Public Property TITID_VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE4")> Public Property TITID_VALUE4 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE4Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE5")> Public Property TITID_VALUE5 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE5Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE6")> Public Property TITID_VALUE6 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE6Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE6Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TITID_VALUE7")> Public Property TITID_VALUE7 As String
                Get
                    Return Me.Get(Of String)(CType(_container, LETTST01View).TITID_VALUE7Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, LETTST01View).TITID_VALUE7Column, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
