' Defines a view over DECIST01 rows that flattens two value tables, ADRSFUNCTION and ADRSID, into
' ten string columns, along with the table and row classes that hold the data underneath.
' DECIST01Table builds the two child tables and links its PKEY to each child's REFPKEY. Its
' CreateView picks a DECIST01View constructor from the runtime type of the parent row. Each
' DECIST01Row reaches its child row through the REFPKEY index and creates one on first access;
' assigning a new value writes it into both VALUEDB and VALUE. The view's CreateColumns expects
' both child tables to be reachable by name in _tables, and DECIST01RowView reads and writes the
' flattened columns through the view's column fields.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports PatConstants

Namespace BaseTypes.PM.DECI

    ''' <summary>
    ''' Presents DECIST01 data as a view whose own columns are drawn from the ADRSFUNCTION and
    ''' ADRSID child tables. Every constructor registers the view under the name "DECI_DECIST01",
    ''' and NewRow wraps each inner row in a DECIST01RowView.
    ''' </summary>
    Public Class DECIST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Ten view columns follow, five per child table, each typed ModelColumn(Of String,
        ''' String). In this class they are assigned only by CreateColumns and stay Nothing until it
        ''' has run, so the public column properties and DECIST01RowView depend on that call.
        ''' </summary>
        Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRSID group mirrors the ADRSFUNCTION group above field for field, pointing at the
        ''' same five value columns of the other child table.
        ''' </summary>
        Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a root view directly over a DECIST01Table; DECIST01Table.CreateView takes this
        ''' path when it is given no parent row.
        ''' </summary>
        Public Sub New(mt As DECIST01Table)
            MyBase.New("DECI_DECIST01", mt)
        End Sub

        ''' <summary>
        ''' Builds a view nested under a DECI row view through the given relation. This overload and
        ''' the next three differ only in the parent type, so CreateView can choose one with a
        ''' TypeOf test on the parent row.
        ''' </summary>
        Public Sub New(parentRow As DECIView.DECIRowView,
           relation As ModelRelation)
            MyBase.New("DECI_DECIST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but for a plain DECI table row rather than its row view.
        ''' </summary>
        Public Sub New(parentRow As DECIView.DECITable.DECIRow,
           relation As ModelRelation)
            MyBase.New("DECI_DECIST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a DECIST01 view be nested under another DECIST01 row view, so this type can act as
        ''' its own parent in a view hierarchy.
        ''' </summary>
        Public Sub New(parentRow As DECIST01RowView,
           relation As ModelRelation)
            MyBase.New("DECI_DECIST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the previous overload for a raw DECIST01Row.
        ''' </summary>
        Public Sub New(parentRow As DECIST01Table.DECIST01Row,
           relation As ModelRelation)
            MyBase.New("DECI_DECIST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the ten flattened columns, each named after its child table and source column.
        ''' For example, "ADRSFUNCTION_VALUEDB" is bound to ADRSFUNCTIONTable.VALUEDBColumn. Each
        ''' column is added to Columns right after it is created.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Both child tables are fetched from _tables by table name, and DirectCast throws if
            ' an entry holds another table type. If a lookup yields Nothing, the first member
            ' access, such as st_ADRSFUNCTION.VALUEColumn, fails with a NullReferenceException.
            ' These names must therefore match those passed to the ADRSFUNCTIONTable and
            ' ADRSIDTable base constructors.
            Dim st_ADRSFUNCTION As ADRSFUNCTIONTable =
                DirectCast(_tables.Value("ADRSFUNCTION"), ADRSFUNCTIONTable)
            Dim st_ADRSID As ADRSIDTable =
                DirectCast(_tables.Value("ADRSID"), ADRSIDTable)

            ' The second constructor argument is the source column in the child table, which ties
            ' this view column to ADRSFUNCTION data rather than to a DECIST01 column.
            _ADRSFUNCTION_VALUEColumn =
                New ModelColumn(Of String, String)(
                    "ADRSFUNCTION_VALUE",
                    st_ADRSFUNCTION.VALUEColumn)
            Columns.Add(_ADRSFUNCTION_VALUEColumn)
            _ADRSFUNCTION_VALUEFICColumn =
                New ModelColumn(Of String, String)(
                    "ADRSFUNCTION_VALUEFIC",
                    st_ADRSFUNCTION.VALUEFICColumn)
            Columns.Add(_ADRSFUNCTION_VALUEFICColumn)
            _ADRSFUNCTION_VALUEQMODEColumn =
                New ModelColumn(Of String, String)(
                    "ADRSFUNCTION_VALUEQMODE",
                    st_ADRSFUNCTION.VALUEQMODEColumn)
            Columns.Add(_ADRSFUNCTION_VALUEQMODEColumn)
            _ADRSFUNCTION_VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String, String)(
                    "ADRSFUNCTION_VALUEINFOCONDPARAM",
                    st_ADRSFUNCTION.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
            _ADRSFUNCTION_VALUEDBColumn =
                New ModelColumn(Of String, String)(
                    "ADRSFUNCTION_VALUEDB",
                    st_ADRSFUNCTION.VALUEDBColumn)
            Columns.Add(_ADRSFUNCTION_VALUEDBColumn)

            ' The same five columns again for ADRSID, in the same VALUE, VALUEFIC, VALUEQMODE,
            ' VALUEINFOCONDPARAM, VALUEDB order.
            _ADRSID_VALUEColumn =
                New ModelColumn(Of String, String)(
                    "ADRSID_VALUE",
                    st_ADRSID.VALUEColumn)
            Columns.Add(_ADRSID_VALUEColumn)
            _ADRSID_VALUEFICColumn =
                New ModelColumn(Of String, String)(
                    "ADRSID_VALUEFIC",
                    st_ADRSID.VALUEFICColumn)
            Columns.Add(_ADRSID_VALUEFICColumn)
            _ADRSID_VALUEQMODEColumn =
                New ModelColumn(Of String, String)(
                    "ADRSID_VALUEQMODE",
                    st_ADRSID.VALUEQMODEColumn)
            Columns.Add(_ADRSID_VALUEQMODEColumn)
            _ADRSID_VALUEINFOCONDPARAMColumn =
                New ModelColumn(Of String, String)(
                    "ADRSID_VALUEINFOCONDPARAM",
                    st_ADRSID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)
            _ADRSID_VALUEDBColumn =
                New ModelColumn(Of String, String)(
                    "ADRSID_VALUEDB",
                    st_ADRSID.VALUEDBColumn)
            Columns.Add(_ADRSID_VALUEDBColumn)


        End Sub

        ''' <summary>
        ''' The ten read-only properties below expose the protected column fields; they return
        ''' Nothing if read before CreateColumns has assigned them.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row for this view. CType throws an InvalidCastException if the inner row
        ''' is not a DECIST01Row, so the view only works over DECIST01Table rows.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New DECIST01RowView(Me, CType(innerRow, DECIST01Table.DECIST01Row))
        End Function

        ''' <summary>
        ''' Reports DECIST01RowView as the row type, matching the object NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DECIST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table holding the DECIST01 rows themselves: six scalar columns plus two child value
        ''' tables linked on PKEY = REFPKEY. Each DECIST01Row exposes its child values as if they
        ''' were its own properties.
        ''' </summary>
        Public Class DECIST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. It is the key InitRow fills with the row
            ''' identifier, and the parent side of both relations built in the public constructor.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns in this table; no relation created
            ''' in this class uses them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only integer column of the table.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            ''' <summary>
            ''' Builds a table with columns only, without child tables or relations. Clone uses this
            ''' constructor to get a blank instance for InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DECIST01")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a table attached to a DECI parent table, and the order of steps matters here.
            ''' Columns must be registered before the relations refer to PKEY, and the child tables
            ''' must exist before CreateRelation looks up their REFPKEY columns.
            ''' </summary>
            Public Sub New(parentTable As DECIView.DECITable)
                MyBase.New("DECIST01", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of Int32)("IDX")
                AddColumns()
                ' Must run before the two CreateRelation calls, because those calls find the child
                ' REFPKEY columns through Me.Column by child table name.
                CreateChildTables()
                ' Links this table's PKEY to ADRSFUNCTION.REFPKEY. The child column is found by
                ' table and column name as strings, so renaming either one breaks this lookup.
                CreateRelation("DECIST01_ADRSFUNCTION", Columns.Column("PKEY"), Me.Column("ADRSFUNCTION", "REFPKEY"), True)
                CreateRelation("DECIST01_ADRSID", Columns.Column("PKEY"), Me.Column("ADRSID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a blank table through the protected constructor and passes it to InitClone;
            ''' this constructor calls neither CreateChildTables nor CreateRelation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DECIST01Table())
            End Function

            ''' <summary>
            ''' Registers the six column fields with Columns. Both constructors call it after
            ''' assigning the fields and before InitClass; if the fields were not set first, Nothing
            ''' would be passed to Columns.Add.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.USERDATZUIDBERColumn)
                Columns.Add(Me.USERDATAENIDBERColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.REFPKEYMAINColumn)
                Columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' Creates the two child tables with Me as their parent. The local variables are
            ''' discarded, so later code reaches the tables by name, as CreateRelation and the row
            ''' properties do. An override must still produce tables named "ADRSFUNCTION" and
            ''' "ADRSID", because the relations and the lookups in CreateColumns and the row
            ''' properties use those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tmpADRSFUNCTION As New ADRSFUNCTIONTable(Me)
                Dim tmpADRSID As New ADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. No parent gives a
            ''' root view, each of the four known parent types gets its typed overload, and any
            ''' other type falls back to the base implementation. For example, a DECIST01RowView
            ''' parent passes the first two tests, matches the third, and yields a view nested under
            ''' that row view through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is not used and a root view over this table
                ' is returned.
                If parentRow Is Nothing Then
                    result = New DECIST01View(Me)
                ElseIf TypeOf parentRow Is DECIView.DECIRowView Then
                    result = New DECIST01View(DirectCast(parentRow, DECIView.DECIRowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIView.DECITable.DECIRow Then
                    result = New DECIST01View(DirectCast(parentRow, DECIView.DECITable.DECIRow), parentRelation)
                ElseIf TypeOf parentRow Is DECIST01RowView Then
                    result = New DECIST01View(DirectCast(parentRow, DECIST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST01Table.DECIST01Row Then
                    result = New DECIST01View(DirectCast(parentRow, DECIST01Table.DECIST01Row), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Sets the primary key column, PKEY, to the row's RowIdentifier, so every row from
            ''' NewRow has a key before anyone adds it to the table.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DECIST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DECIST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a child table, while the two value tables below report ValueTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row over DECIST01Table. Every accessor casts _container to DECIST01Table, so
            ''' each property throws InvalidCastException if the row belongs to another table type.
            ''' The ADRSFUNCTION and ADRSID groups present the matching child row's values as
            ''' properties of this row.
            ''' </summary>
            Public Class DECIST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As DECIST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Scalar properties read and write their column through the table's column fields
                ''' rather than looking the column up by name.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DECIST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DECIST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DECIST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DECIST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, DECIST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.[Get](DirectCast(_container, DECIST01Table).IDXColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(DirectCast(_container, DECIST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the ADRSFUNCTION child row whose REFPKEY equals this row's PKEY,
                ''' creating and adding one when none exists, so even reading this property can
                ''' change the child table. When several rows match, the first one in the index
                ''' result is returned.
                ''' </summary>
                Public ReadOnly Property ADRSFUNCTION_Row As ADRSFUNCTIONTable.ADRSFUNCTIONRow
                    Get
                        ' GetSafeChildTableProperties is asked for the child table by name, and
                        ' DirectCast throws if the result is not an ADRSFUNCTIONTable.
                        Dim tmpADRSFUNCTION_tgt As ADRSFUNCTIONTable = DirectCast(Me.GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)
                        ' Finds the child through the index on REFPKEY, keyed by this row's PKEY,
                        ' instead of scanning the child table.
                        Dim tmpADRSFUNCTION_res As ModelRowCollection = tmpADRSFUNCTION_tgt.IndexContainer.GetIndex(tmpADRSFUNCTION_tgt.REFPKEYColumn).Rows(PKEY)
                        If tmpADRSFUNCTION_res.Count <> 0 Then
                            Return CType(tmpADRSFUNCTION_res(0), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                        Else
                            ' Worked case: a row with PKEY "p1" and no child gets a new
                            ' ADRSFUNCTIONRow. InitRow first sets its PKEY to the row identifier,
                            ' and the next line replaces that with a fresh 32-character
                            ' hexadecimal GUID (format "N", no hyphens). Its REFPKEY becomes "p1",
                            ' and it is then added to the child table.
                            Dim ret As ADRSFUNCTIONTable.ADRSFUNCTIONRow = CType(tmpADRSFUNCTION_tgt.NewRow(), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                            ret.PKEY = Guid.NewGuid.ToString("N")
                            ret.REFPKEY = PKEY
                            tmpADRSFUNCTION_tgt.AddRow(ret)
                            Return ret
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the child's VALUEDB. Both accessors go through
                ''' ADRSFUNCTION_Row, so even a read creates the child row if it is missing.
                ''' </summary>
                Public Property ADRSFUNCTION As String
                    Get
                        Return ADRSFUNCTION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ADRSFUNCTION_Row
                            ' Writes only when Compare.String reports that VALUEDB and the new
                            ' value differ, so assigning the current value leaves the child row
                            ' untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' VALUE is overwritten with the same text. After assigning "X",
                                ' both ADRSFUNCTION and ADRSFUNCTION_DESC return "X" until
                                ' something sets VALUE separately.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the view shows under the display name
                ''' ADRSFUNCTION_DESC. Like ADRSFUNCTION, it creates the child row on first read.
                ''' </summary>
                Public ReadOnly Property ADRSFUNCTION_DESC As String
                    Get
                        Return ADRSFUNCTION_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same lookup-or-create logic as ADRSFUNCTION_Row, against the ADRSID child table.
                ''' It searches the REFPKEY index keyed by PKEY and returns the first match.
                ''' Otherwise it adds a new row with a GUID PKEY and REFPKEY = PKEY.
                ''' </summary>
                Public ReadOnly Property ADRSID_Row As ADRSIDTable.ADRSIDRow
                    Get
                        Dim tmpADRSID_tgt As ADRSIDTable = DirectCast(Me.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)
                        Dim tmpADRSID_res As ModelRowCollection = tmpADRSID_tgt.IndexContainer.GetIndex(tmpADRSID_tgt.REFPKEYColumn).Rows(PKEY)
                        If tmpADRSID_res.Count <> 0 Then
                            Return CType(tmpADRSID_res(0), ADRSIDTable.ADRSIDRow)
                        Else
                            Dim ret As ADRSIDTable.ADRSIDRow = CType(tmpADRSID_tgt.NewRow(), ADRSIDTable.ADRSIDRow)
                            ret.PKEY = Guid.NewGuid.ToString("N")
                            ret.REFPKEY = PKEY
                            tmpADRSID_tgt.AddRow(ret)
                            Return ret
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Same rules as ADRSFUNCTION: VALUEDB holds the stored value, and a differing
                ''' assignment writes it to both VALUEDB and VALUE. Any access creates the child row
                ''' if it is missing.
                ''' </summary>
                Public Property ADRSID As String
                    Get
                        Return ADRSID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ADRSID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns ADRSID's VALUE, which equals ADRSID unless VALUE was set separately from
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property ADRSID_DESC As String
                    Get
                        Return ADRSID_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Value table holding the ADRSFUNCTION entries of DECIST01 rows. Each row points to its
        ''' parent through REFPKEY, and DECIST01View draws its five ADRSFUNCTION_* columns from the
        ''' VALUE through VALUEDB columns.
        ''' </summary>
        Public Class ADRSFUNCTIONTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' REFPKEY is the child side of the relation DECIST01Table creates, and the column
            ''' whose index DECIST01Row.ADRSFUNCTION_Row searches.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            ''' <summary>
            ''' VALUE and VALUEDB are written together by DECIST01Row.ADRSFUNCTION. VALUEFIC,
            ''' VALUEQMODE and VALUEINFOCONDPARAM are set only directly or through the view columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Column-only constructor used by Clone; the instance is built without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSFUNCTION")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor called from DECIST01Table.CreateChildTables. The parent goes to the base
            ''' constructor together with the name "ADRSFUNCTION", which CreateColumns and the row
            ''' properties rely on.
            ''' </summary>
            Public Sub New(parentTable As DECIST01Table)
                MyBase.New("ADRSFUNCTION", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Clones through the parentless constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSFUNCTIONTable())
            End Function

            ''' <summary>
            ''' Registration follows the field order: PKEY, REFPKEY, IDX, then the five value
            ''' columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Gives every new row its RowIdentifier as primary key; DECIST01Row.ADRSFUNCTION_Row
            ''' then replaces it with a GUID on the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSFUNCTIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSFUNCTIONRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports ValueTable, unlike DECIST01Table, which reports ChildTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row over ADRSFUNCTIONTable. Each accessor casts _container to
            ''' ADRSFUNCTIONTable, which throws InvalidCastException for a row of any other table.
            ''' </summary>
            Public Class ADRSFUNCTIONRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ADRSFUNCTIONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB holds the stored value that DECIST01Row.ADRSFUNCTION returns and
                ''' compares against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSFUNCTIONTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Value table for ADRSID, built like ADRSFUNCTIONTable with the same eight columns and the
        ''' same rules for keys, cloning and row creation. DECIST01Row.ADRSID_Row finds and creates
        ''' its rows.
        ''' </summary>
        Public Class ADRSIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor that Clone uses to get a blank instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Int32)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from DECIST01Table.CreateChildTables. The name "ADRSID" must stay in step
            ''' with the lookups in CreateColumns, CreateRelation and ADRSID_Row.
            ''' </summary>
            Public Sub New(parentTable As DECIST01Table)
                MyBase.New("ADRSID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSIDTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same key rule as the other tables: PKEY starts as RowIdentifier, and ADRSID_Row
            ''' overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ValueTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row over ADRSIDTable. Accessors cast _container to ADRSIDTable and throw
            ''' InvalidCastException for rows of other tables.
            ''' </summary>
            Public Class ADRSIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ADRSIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        Me.Set(DirectCast(_container, ADRSIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs DECIST01Row.ADRSID and is the source of the view column displayed
                ''' as ADRSID.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](DirectCast(_container, ADRSIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class DECIST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each accessor casts _container to DECIST01View, which throws for a row of another
            ''' view, and passes the view column as ModelColumn(Of String) to the base Get or Set.
            ''' The display names differ from the property names: VALUE is shown as
            ''' ADRSFUNCTION_DESC and VALUEDB as ADRSFUNCTION. This matches DECIST01Row, where
            ''' ADRSFUNCTION_DESC returns VALUE and ADRSFUNCTION returns VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSFUNCTION_DESC")>
            Public Property ADRSFUNCTION_VALUE As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEFIC")>
            Public Property ADRSFUNCTION_VALUEFIC As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEQMODE")>
            Public Property ADRSFUNCTION_VALUEQMODE As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")>
            Public Property ADRSFUNCTION_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as ADRSFUNCTION, in line with DECIST01Row.ADRSFUNCTION reading VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSFUNCTION")>
            Public Property ADRSFUNCTION_VALUEDB As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSFUNCTION_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The ADRSID group uses the same display-name scheme, so VALUE is shown as
            ''' ADRSID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID_DESC")>
            Public Property ADRSID_VALUE As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")>
            Public Property ADRSID_VALUEFIC As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")>
            Public Property ADRSID_VALUEQMODE As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")>
            Public Property ADRSID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as ADRSID, matching DECIST01Row.ADRSID, which reads VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID")>
            Public Property ADRSID_VALUEDB As String
                Get
                    Return Me.[Get](CType(DirectCast(_container, DECIST01View).ADRSID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, DECIST01View).ADRSID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class


    End Class

End Namespace
