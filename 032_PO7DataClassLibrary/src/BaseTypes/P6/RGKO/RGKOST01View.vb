' Presents a list table of RGKOST01 rows, joined with a child IDTable that holds one row per
' parent row, as one flat view whose rows expose columns from both tables. RGKOST01Table adds its
' columns, creates the IDTable child and links the two through the relation "RGKOST01_ID", which
' runs from its PKEY to the child's REFPKEY. CreateColumns then looks both tables up by name and
' maps each view column to a source column. RGKOST01RowView reads and writes through those view
' columns. RGKOST01Row reaches its child through ID_Row, which finds the IDTable row whose REFPKEY
' equals the row's PKEY and creates one when none exists, so reading ID or ID_DESC can add a row
' to the IDTable.
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO
    Partial Public Class RGKOST01View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Gets the RGKOST01_OPSUMBTR column
        ''' </summary>
        Protected _RGKOST01_OPSUMBTRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Gets the RGKOST01_RGSUMBTR column
        ''' </summary>
        Protected _RGKOST01_RGSUMBTRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Gets the ID_VALUE column
        ''' </summary>
        Protected _ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Gets the ID_VALUEFIC column
        ''' </summary>
        Protected _ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Gets the ID_VALUEQMODE column
        ''' </summary>
        Protected _ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Gets the ID_VALUEINFOCONDPARAM column
        ''' </summary>
        Protected _ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Gets the ID_VALUEDB column
        ''' </summary>
        Protected _ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the unfiltered view over a whole RGKOST01Table; every constructor passes the same
        ''' view name "RGKO_RGKOST01" to the base class.
        ''' </summary>
        Public Sub New(mt As RGKOST01Table)
            MyBase.New("RGKO_RGKOST01", mt)
        End Sub

        ''' <summary>
        ''' Builds a view bound to one RGKO parent row view through the given relation; CreateView
        ''' picks this overload when the parent row is an RGKORowView.
        ''' </summary>
        Public Sub New(parentRow As RGKOView.RGKORowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("RGKO_RGKOST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same binding as the overload above, but for a plain RGKO table row rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As RGKOView.RGKOTable.RGKORow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("RGKO_RGKOST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent that is itself an RGKOST01 row view, reached from the third type
        ''' check in CreateView.
        ''' </summary>
        Public Sub New(parentRow As RGKOST01RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("RGKO_RGKOST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent RGKOST01Row. The four parent overloads differ only in the parent's
        ''' static type, so supporting another parent kind needs both a constructor here and a
        ''' branch in CreateView.
        ''' </summary>
        Public Sub New(parentRow As RGKOST01Table.RGKOST01Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("RGKO_RGKOST01", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Fetches the two source tables by the names they were built with, "RGKOST01" and "ID", so
        ''' renaming either table breaks these lookups. A table of another type stored under that
        ''' name makes the DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim _RGKOST01 As RGKOST01Table = DirectCast(Me._tables.Value("RGKOST01"), RGKOST01Table)
            Dim _ID As IDTable = DirectCast(Me._tables.Value("ID"), IDTable)

            ' Each view column is named after the source table, an underscore and the source
            ' column, for example "RGKOST01_OPSUMBTR" for OPSUMBTRColumn of table RGKOST01. The
            ' view keeps both the typed field and the entry in Columns. The Decimal columns pass
            ' 0D as the last argument and the String columns pass Nothing, the same values the
            ' source columns were declared with.
            Me._RGKOST01_OPSUMBTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("RGKOST01_OPSUMBTR", _RGKOST01.OPSUMBTRColumn, Nothing, 0D)
            Me.Columns.Add(Me._RGKOST01_OPSUMBTRColumn)
            Me._RGKOST01_RGSUMBTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("RGKOST01_RGSUMBTR", _RGKOST01.RGSUMBTRColumn, Nothing, 0D)
            Me.Columns.Add(Me._RGKOST01_RGSUMBTRColumn)
            ' The five ID columns all come from the child IDTable, so a view row shows the
            ' RGKOST01 amounts and the ID values side by side.
            Me._ID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VALUE", _ID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ID_VALUEColumn)
            Me._ID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VALUEFIC", _ID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ID_VALUEFICColumn)
            Me._ID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VALUEQMODE", _ID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ID_VALUEQMODEColumn)
            Me._ID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", _ID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ID_VALUEINFOCONDPARAMColumn)
            Me._ID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VALUEDB", _ID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._ID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each of these accessors returns a field filled by CreateColumns, so it returns Nothing
        ''' if read before CreateColumns has run; RGKOST01RowView goes through them for every Get
        ''' and Set.
        ''' </summary>
        Public ReadOnly Property RGKOST01_OPSUMBTRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
            Get
                Return Me._RGKOST01_OPSUMBTRColumn
            End Get
        End Property

        Public ReadOnly Property RGKOST01_RGSUMBTRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
            Get
                Return Me._RGKOST01_RGSUMBTRColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ID_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in the view's row type. innerRow must be an RGKOST01Row, otherwise the
        ''' DirectCast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New RGKOST01RowView(Me, DirectCast(innerRow, RGKOST01Table.RGKOST01Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, whereas RGKOST01Table.RowType reports the
        ''' plain table row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RGKOST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the RGKOST01 rows and owns the IDTable child; TableKind reports it as a List.
        ''' </summary>
        Public Class RGKOST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Instance field initializers run right after the base constructor call, so these
            ''' column objects exist by the time AddColumns adds them. PKEY is the only column
            ''' marked as primary key, and InitRow fills it.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly OPSUMBTRColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPSUMBTR", 0D)
            Public ReadOnly RGSUMBTRColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("RGSUMBTR", 0D)

            ''' <summary>
            ''' Used by Clone. It adds the columns but, unlike the constructor that takes a parent,
            ''' creates no IDTable child and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RGKOST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. Columns must be added before CreateRelation resolves PKEY, and
            ''' CreateChildTables must have built the "ID" table before CreateRelation resolves that
            ''' table's REFPKEY column by name. InitClass runs last, once columns, child and
            ''' relation are in place.
            ''' </summary>
            Public Sub New(parentTable As RGKOView.RGKOTable)
                MyBase.New("RGKOST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' Pairs each row's PKEY with child rows whose REFPKEY holds the same value; ID_Row
                ' later looks up the same pairing through an index on REFPKEY.
                MyBase.CreateRelation("RGKOST01_ID", MyBase.Columns.Column("PKEY"), MyBase.Column("ID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the protected constructor, so it already carries the six
            ''' columns when InitClone receives it to finish the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RGKOST01Table())
            End Function

            ''' <summary>
            ''' Both constructors call this straight after the base constructor, so every instance,
            ''' clones included, has the same six columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(OPSUMBTRColumn)
                MyBase.Columns.Add(RGSUMBTRColumn)
            End Sub

            ''' <summary>
            ''' The new IDTable is not stored in any field; its only link to this table is the Me
            ''' passed as parent, and later code reaches it by the name "ID". The method is
            ''' Overridable, but CreateRelation and ID_Row still expect an IDTable under that name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New IDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a constructor by the parent row's runtime type, tested in order. No parent
            ''' gives the whole-table view; then come RGKO row view, RGKO row, RGKOST01 row view and
            ''' RGKOST01Row, and any other type goes to the base implementation. For example, an
            ''' RGKORowView parent takes the second branch and yields a view bound through
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim view As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    view = New RGKOST01View(Me)
                ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                    view = New RGKOST01View(DirectCast(parentRow, RGKOView.RGKORowView), parentRelation)
                ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                    view = New RGKOST01View(DirectCast(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
                ElseIf TypeOf parentRow Is RGKOST01RowView Then
                    view = New RGKOST01View(DirectCast(parentRow, RGKOST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is RGKOST01Row Then
                    view = New RGKOST01View(DirectCast(parentRow, RGKOST01Row), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so each row made by
            ''' NewRow has a PKEY before it is added; ID_Row depends on PKEY to find the row's
            ''' child.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Always returns an RGKOST01Row that has already passed through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RGKOST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RGKOST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports List here, whereas IDTable reports Field.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one RGKOST01 row. Every property casts _container to RGKOST01Table,
            ''' so the row must belong to such a table or each access throws InvalidCastException.
            ''' </summary>
            Public Class RGKOST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RGKOST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGKOST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGKOST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGKOST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGKOST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, RGKOST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, RGKOST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, RGKOST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, RGKOST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property OPSUMBTR As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGKOST01Table).OPSUMBTRColumn)
                    End Get
                    Set(value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGKOST01Table).OPSUMBTRColumn, value)
                    End Set
                End Property

                Public Property RGSUMBTR As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, RGKOST01Table).RGSUMBTRColumn)
                    End Get
                    Set(value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, RGKOST01Table).RGSUMBTRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the child IDTable row whose REFPKEY equals this row's PKEY by querying the
                ''' index on REFPKEY; when several rows match, the first in the returned collection
                ''' wins. When none matches, it creates, keys and links a new row, so the property
                ''' never returns Nothing but can add a row during a read.
                ''' </summary>
                Public ReadOnly Property ID_Row As IDTable.IDRow
                    Get
                        Dim result As IDTable.IDRow
                        Dim childTable As IDTable = DirectCast(MyBase.GetSafeChildTableProperties("ID"), IDTable)
                        ' The index is requested over REFPKEY alone and Rows gets the single key
                        ' value PKEY, so the key array must hold exactly one value, in the same
                        ' position as its column.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = DirectCast(rows(0), IDTable.IDRow)
                        Else
                            result = DirectCast(childTable.NewRow(), IDTable.IDRow)
                            ' NewRow has already set PKEY from RowIdentifier through InitRow; this
                            ' line replaces it with a fresh Guid in "N" format, which is 32 hex
                            ' digits without hyphens.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY before AddRow lets the next ID_Row read find this
                            ' row through the index instead of creating another one.
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the child row, creating that row first if it is missing.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return ID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ID_Row
                            ' Writes only when the compare reports a difference, so assigning the
                            ' current VALUEDB again leaves VALUE untouched. For example, with
                            ' VALUEDB "A" and VALUE "x", setting "A" keeps VALUE "x", while
                            ' setting "B" writes "B" to both.
                            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                ' VALUEDB and VALUE receive the same value, so right after a
                                ' change ID and ID_DESC return the same string.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the child row, which the ID setter overwrites on each change;
                ''' like ID, reading it can create the child row.
                ''' </summary>
                Public ReadOnly Property ID_DESC As String
                    Get
                        Return ID_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table of RGKOST01Table holding the ID values. Each row points back to its parent
        ''' row through REFPKEY, and TableKind reports it as a Field.
        ''' </summary>
        Public Class IDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone; this constructor links the table to no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from RGKOST01Table.CreateChildTables. The name "ID" given here is the one
            ''' that CreateColumns, CreateRelation and ID_Row use to find this table.
            ''' </summary>
            Public Sub New(parentTable As RGKOST01Table)
                MyBase.New("ID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built from the parameterless constructor, so it is not given a parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New IDTable())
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
            ''' Same rule as in the parent table: a new row's PKEY is its RowIdentifier until ID_Row
            ''' replaces it with a Guid string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(IDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Field
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one ID row; each property casts _container to IDTable, so the row
            ''' must belong to such a table.
            ''' </summary>
            Public Class IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As IDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, IDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, IDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column that RGKOST01Row.ID reads and compares, while ID_DESC
                ''' reads VALUE instead.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, IDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, IDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class RGKOST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName drops the table prefix, so the property RGKOST01_OPSUMBTR is shown as
            ''' "OPSUMBTR".
            ''' </summary>
            <System.ComponentModel.DisplayName("OPSUMBTR")>
            Public Property RGKOST01_OPSUMBTR As Decimal
                Get
                    ' Goes through the view's own column, which CreateColumns mapped to the source
                    ' OPSUMBTR column; _container must be an RGKOST01View or the cast throws.
                    Return Me.[Get](Of Decimal)(DirectCast(_container, RGKOST01View).RGKOST01_OPSUMBTRColumn)
                End Get
                Set(value As Decimal)
                    Me.[Set](Of Decimal)(DirectCast(_container, RGKOST01View).RGKOST01_OPSUMBTRColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RGSUMBTR")>
            Public Property RGKOST01_RGSUMBTR As Decimal
                Get
                    Return Me.[Get](Of Decimal)(DirectCast(_container, RGKOST01View).RGKOST01_RGSUMBTRColumn)
                End Get
                Set(value As Decimal)
                    Me.[Set](Of Decimal)(DirectCast(_container, RGKOST01View).RGKOST01_RGSUMBTRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "ID_DESC", the same name as the table row property that reads VALUE, even
            ''' though this property is named ID_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_DESC")>
            Public Property ID_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VALUEFIC")>
            Public Property ID_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VALUEQMODE")>
            Public Property ID_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VALUEINFOCONDPARAM")>
            Public Property ID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "ID", matching RGKOST01Row.ID, which also reads VALUEDB. This setter goes
            ''' through the view column alone, without the compare-and-copy steps of RGKOST01Row.ID.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property ID_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, RGKOST01View).ID_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
