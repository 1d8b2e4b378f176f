' Defines a model view named "STPJ_STPJST02" over the STPJST02 table and its TXTID child table,
' with typed row classes for each. A STPJST02Table built under a STPJ parent table adds its own
' columns, then creates the TXTID child table, then links its PKEY to TXTID.REFPKEY through the
' relation "STPJST02_TXTID". CreateView picks a view constructor from the runtime type of the
' parent row. The view's CreateColumns looks both tables up by name and exposes one STPJST02
' column and five TXTID columns. STPJST02Row.TXTID_Row finds the TXTID row whose REFPKEY equals
' the row's PKEY, or creates and adds one, so reading TXTID or TXTID_DESC can add a row.
Imports ObroFen

Namespace BaseTypes.PI.STPJ
    ''' <summary>
    ''' Every constructor passes the same view name, "STPJ_STPJST02", to the base class. It differs
    ''' only in what it is rooted on: the table itself, or a parent row plus the relation that leads
    ''' to this view.
    ''' </summary>
    Public Class STPJST02View
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' These fields are filled only by CreateColumns. Until it has run they hold Nothing, and
        ''' so do the matching public properties below.
        ''' </summary>
        Protected _TXTVALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        '/ <copydoc cref="Data.Specialized.ModelView.New(System.String, Data.Specialized.ModelTable)"/>
        Public Sub New(ByVal mt As STPJST02Table)
            ' Builds a view on the whole table with no parent row; CreateView takes this path when
            ' parentRow is Nothing.
            MyBase.New("STPJ_STPJST02", mt)
        End Sub

        '/ <copydoc cref="Data.Specialized.ModelView.New(System.String, Data.ModelRowBase, Data.ModelRelation)"/>
        Public Sub New(parentRow As STPJView.STPJRowView, relation As Data.ModelRelation)
            ' Builds a view rooted on a row view of the STPJ view, reached through the given
            ' relation.
            MyBase.New("STPJ_STPJST02", parentRow, relation)
        End Sub

        '/ <copydoc cref="Data.Specialized.ModelView.New(System.String, Data.ModelRowBase, Data.ModelRelation)"/>
        Public Sub New(parentRow As STPJView.STPJTable.STPJRow, relation As Data.ModelRelation)
            ' Same as the overload above, but the parent is a raw STPJ table row rather than a row
            ' view.
            MyBase.New("STPJ_STPJST02", parentRow, relation)
        End Sub

        '/ <copydoc cref="Data.Specialized.ModelView.New(System.String, Data.ModelRowBase, Data.ModelRelation)"/>
        Public Sub New(parentRow As STPJST02RowView, relation As Data.ModelRelation)
            ' Lets a STPJST02 row view act as the parent of another STPJST02View, reached through
            ' the given relation.
            MyBase.New("STPJ_STPJST02", parentRow, relation)
        End Sub

        '/ <copydoc cref="Data.Specialized.ModelView.New(System.String, Data.ModelRowBase, Data.ModelRelation)"/>
        Public Sub New(parentRow As STPJST02Table.STPJST02Row, relation As Data.ModelRelation)
            ' Raw-row counterpart of the overload above, for a STPJST02Row parent.
            MyBase.New("STPJ_STPJST02", parentRow, relation)
        End Sub

        '/ <copydoc cref="Data.Specialized.ModelView.CreateColumns"/>
        Protected Overrides Sub CreateColumns()

            ' myself
            Dim stpjst02 As STPJST02Table = _tables.Value("STPJST02")


            ' referenced views
            Dim txtid As TXTIDTable = _tables.Value("TXTID")

            ' relevant columns:
            _TXTVALUEColumn = New Data.Generic.ModelColumn(Of String, String)("TXTVALUE", stpjst02.TXTVALUEColumn)
            ' The view column keeps the source name TXTVALUE and is bound to the STPJST02 table's
            ' column of that name.
            Me.Columns.Add(_TXTVALUEColumn)


            ' Each TXTID source column is exposed under a "TXTID_" prefix, for example TXTID.VALUE
            ' becomes TXTID_VALUE. The prefix keeps the names apart from STPJST02's own columns in
            ' the combined view.
            _TXTID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("TXTID_VALUE", txtid.VALUEColumn)
            Me.Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEFIC", txtid.VALUEFICColumn)
            Me.Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEQMODE", txtid.VALUEQMODEColumn)
            Me.Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", txtid.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            _TXTID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEDB", txtid.VALUEDBColumn)
            Me.Columns.Add(_TXTID_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Typed accessors for the view columns built in CreateColumns; STPJST02RowView reads and
        ''' writes through them.
        ''' </summary>
        Public ReadOnly Property TXTVALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

        '/ <copydoc cref="Data.Specialized.ModelView.NewRow"/>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            ' Wraps an inner row of the underlying table in a STPJST02RowView. DirectCast throws
            ' InvalidCastException if the inner row is not a STPJST02Row.
            Return New STPJST02RowView(Me, DirectCast(innerRow, STPJST02Table.STPJST02Row))
        End Function

        '/ <copydoc cref="Data.Specialized.ModelView.RowType"/>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Reports STPJST02RowView, the same type that NewRow produces.
                Return GetType(STPJST02RowView)
            End Get
        End Property


        ''' <summary>
        ''' Base table STPJST02. It owns the typed column fields and creates the TXTID child table
        ''' plus the relation from its PKEY to TXTID.REFPKEY.
        ''' </summary>
        Public Class STPJST02Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Set only in the constructors, since the fields are ReadOnly. PKEY is the only one
            ''' flagged IsPKey, and IDX is the only integer column.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly TXTVALUEColumn As Data.Generic.ModelColumn(Of String)

            '/ <copydoc cref="Data.Specialized.ModelTable.New(System.String)"/>
            Protected Sub New()
                ' Parameterless constructor used by Clone. It builds and adds the same seven
                ' columns but creates no TXTID child table and no STPJST02_TXTID relation.
                MyBase.New("STPJST02")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                TXTVALUEColumn = New Data.Generic.ModelColumn(Of String)("TXTVALUE", Nothing)

                ' The columns must exist before AddColumns runs, because it adds the field
                ' references; a field still Nothing at that point would be added as Nothing.
                Me.AddColumns()

                Me.InitClass()

            End Sub

            '/ <copydoc cref="Data.Specialized.ModelTable.New(System.String, Data.Specialized.ModelTable)"/>
            Public Sub New(ByVal parentTable As STPJView.STPJTable)
                ' Constructor for a table that sits under a STPJ parent table. It is the only path
                ' that creates the TXTID child and the relation.
                MyBase.New("STPJST02", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                TXTVALUEColumn = New Data.Generic.ModelColumn(Of String)("TXTVALUE", Nothing)
                Me.AddColumns()

                ' Must come before CreateRelation, because the relation resolves the TXTID table's
                ' REFPKEY column through Me.Column("TXTID", "REFPKEY").
                CreateChildTables()

                ' Links this table's PKEY to TXTID.REFPKEY under the name "STPJST02_TXTID";
                ' TXTID_Row depends on that same key pairing when it looks up or creates text
                ' rows.
                CreateRelation("STPJST02_TXTID",
                               Me.Columns.Column("PKEY"),
                               Me.Column("TXTID", "REFPKEY"),
                               True)
                Me.InitClass()

            End Sub

            '/ <copydoc cref="Data.Specialized.ModelTable.Clone"/>
            Public Overrides Function Clone() As Data.ModelTable
                ' Clones through the parameterless constructor, so the new instance starts without
                ' a child table or relation; InitClone receives that fresh table.
                Return InitClone(New STPJST02Table)
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: PKEY, the two user columns, REFPKEY, REFPKEYMAIN,
            ''' IDX, TXTVALUE.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a subclass can create a different set of children. The TXTID table
            ''' is constructed with Me as its parent and is later found by the name "TXTID", not
            ''' through this local.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim txtid As TXTIDTable = New TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. The checks run in
            ''' order and the first match wins; a type that matches none of them falls back to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(
                        ByVal parentRelation As Data.ModelRelation,
                        ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                ' A missing parent row yields a view over the whole table.
                If (parentRow Is Nothing) Then Return New STPJST02View(Me)
                ' TryCast cannot return Nothing here, because the TypeOf test on the same line has
                ' already matched the type.
                If (TypeOf parentRow Is STPJView.STPJRowView) Then Return New STPJST02View(TryCast(parentRow, STPJView.STPJRowView), parentRelation)
                If (TypeOf parentRow Is STPJView.STPJTable.STPJRow) Then Return New STPJST02View(TryCast(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
                If (TypeOf parentRow Is STPJST02View.STPJST02RowView) Then Return New STPJST02View(TryCast(parentRow, STPJST02View.STPJST02RowView), parentRelation)
                If (TypeOf parentRow Is STPJST02View.STPJST02Table.STPJST02Row) Then Return New STPJST02View(TryCast(parentRow, STPJST02View.STPJST02Table.STPJST02Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives every new row a primary key before the caller sees it, by copying the row's
            ''' RowIdentifier into the PKEY column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '/ <copydoc cref="Data.ModelTable.NewRow"/>
            Public Overrides Function NewRow() As Data.ModelRowBase
                ' New rows are always routed through InitRow, so a row from this method already
                ' has PKEY set.
                Return InitRow(New STPJST02Row(Me))
            End Function

            '/ <copydoc cref="Data.ModelTable.RowType"/>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(STPJST02Row)
                End Get
            End Property

            '/ <copydoc cref="Data.ModelTable.TableKind"/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports the base-table kind; TXTIDTable reports tkPWTable instead.
                    Return PatConstants.enumTableKind.tkBaseTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of STPJST02. Each property casts _container to STPJST02Table, so the row
            ''' must belong to that table or a subclass of it.
            ''' </summary>
            Public Class STPJST02Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As STPJST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Reads through the table's typed column field rather than by name, so
                        ' renaming a column only needs the constructor to change.
                        Return [Get](DirectCast(_container, STPJST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, STPJST02Table).IDXColumn, value)
                    End Set
                End Property

                Public Property TXTVALUE As String
                    Get
                        Return [Get](DirectCast(_container, STPJST02Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, STPJST02Table).TXTVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the TXTID row tied to this row, or creates one. Because the getter can add
                ''' a row, merely reading TXTID or TXTID_DESC can add a row to the TXTID table.
                ''' </summary>
                Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
                    Get
                        Dim txtidTable As TXTIDTable = GetSafeChildTableProperties("TXTID")
                        ' Looks up rows through the index on REFPKEY, keyed by this row's PKEY.
                        ' Example: PKEY "R1" matches the TXTID rows whose REFPKEY is "R1".
                        Dim rows As Data.Collections.ModelRowCollection = txtidTable.IndexContainer.GetIndex(txtidTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' When several TXTID rows share the same REFPKEY, only the first row in
                        ' the index result is used.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), TXTIDTable.TXTIDRow)
                        Else
                            ' The new row gets its PKEY from TXTID's InitRow first; the next line
                            ' overwrites that value.
                            Dim row As TXTIDTable.TXTIDRow = txtidTable.NewRow
                            ' The "N" format gives 32 hex digits with no hyphens, so every text
                            ' row gets a fresh, unique key.
                            row.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Ties the new text row to this row, so the REFPKEY index finds it on
                            ' later lookups.
                            row.REFPKEY = Me.PKEY
                            txtidTable.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The getter returns the VALUEDB column of the linked text row, creating that row
                ''' if none exists.
                ''' </summary>
                Public Property TXTID As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With TXTID_Row
                            ' Writes only when the comparer reports a difference, so setting an
                            ' equal value changes nothing on the TXTID row.
                            If Not Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' Änderung notwendig
                                .VALUEDB = value
                                ' VALUE receives the same text as VALUEDB, so TXTID_DESC matches
                                ' TXTID right after a write, until something else changes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the VALUE column of the linked row; like TXTID, reading it can create
                ''' that row.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property

            End Class ''STPJST02Row
        End Class ''STPJST02Table
        ''' <summary>
        ''' Child table TXTID. It holds one or more text rows per STPJST02 row, keyed by REFPKEY,
        ''' which points at the parent's PKEY.
        ''' </summary>
        Public Class TXTIDTable

            Inherits Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the same eight columns but has no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TXTID")
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()

                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Builds a table under a STPJST02Table. Unlike the parent table, it creates no child
            ''' tables and no relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As STPJST02Table)
                MyBase.New("TXTID", parentTable)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()

            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clones through the parameterless constructor and hands the fresh table to
                ' InitClone.
                Return InitClone(New TXTIDTable)
            End Function
            ''' <summary>
            ''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, then the five VALUE columns.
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

            End Sub

            ''' <summary>
            ''' Same as the parent table: RowIdentifier becomes the primary key. TXTID_Row replaces
            ''' it with a GUID string afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Every new row passes through InitRow, so it has a PKEY before the caller receives
            ''' it.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New TXTIDRow(Me))
            End Function


            '/ <copydoc cref="Data.ModelTable.RowType"/>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property

            '/ <copydoc cref="Data.ModelTable.TableKind"/>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports tkPWTable, unlike STPJST02Table, which reports tkBaseTable.
                    Return PatConstants.enumTableKind.tkPWTable
                End Get
            End Property

            ''''''''''''''''''''''''''''''' TXTIDRow ''''''''''''''''''''''''''''''
            Public Class TXTIDRow
                Inherits Data.ModelRow


                ''' <summary>
                ''' Typed row of TXTID. Each property casts _container to TXTIDTable, so the row
                ''' must belong to that table.
                ''' </summary>
                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the PKEY of the owning STPJST02 row; TXTID_Row sets it when it creates a
                ''' row and searches on it afterwards.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' STPJST02Row.TXTID_DESC reads this column, and the TXTID setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' STPJST02Row.TXTID reads this column; its setter writes here only when the new
                ''' value differs.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class ''txtidRow
        End Class '' ''TXTIDTable
        ''' <summary>
        ''' Row of STPJST02View. Each property casts _container to STPJST02View and reads or writes
        ''' through the matching view column, so the row view must belong to that view.
        ''' </summary>
        Public Class STPJST02RowView
            Inherits Data.ModelRowView


            ''' <summary>
            ''' Bound to the view column that maps onto STPJST02.TXTVALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTVALUE")>
            Public Property TXTVALUE() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name "TXTID_DESC" matches the row property TXTID_DESC, which likewise
            ''' reads TXTID.VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTID_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps onto TXTID.VALUEFIC through the view column TXTID_VALUEFIC.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTID_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps onto TXTID.VALUEQMODE through the view column TXTID_VALUEQMODE.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Maps onto TXTID.VALUEINFOCONDPARAM through the view column TXTID_VALUEINFOCONDPARAM.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name "TXTID" matches the row property TXTID, which likewise reads
            ''' TXTID.VALUEDB. Unlike that property, this setter writes only VALUEDB and leaves
            ''' VALUE alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID")>
            Public Property TXTID_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, STPJST02View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, STPJST02View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
