' Defines the typed table behind K539View: a base table K539 with four columns and two extension
' tables, USERDATZUIDBER and USERDATAENIDBER, which share one thirteen-column layout. Each
' extension table is tied to K539 by a relation from K539.PKEY to its REFPKEY. The document-bound
' K539Table constructor builds the child tables first and then the relations, which find the child
' REFPKEY columns by table name. K539Row exposes the stored columns plus Author and
' LastModifiedBy. These read and write VALUEDB and VALUE on the one extension row whose REFPKEY
' equals the row's PKEY, and create that row on first access.
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Namespace BaseTypes.P6.K539
Partial Public Class K539View
        ''' <summary>
        ''' Base table named K539. Its column objects are per-instance ReadOnly fields registered by
        ''' AddColumns, and rows and views reach them through these typed fields.
        ''' </summary>
        Public Class K539Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only column marked as primary key. Both relations and the Author and
            ''' LastModifiedBy lookups match extension rows against this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
            ''' <summary>
            ''' INFOLKOS is the only non-string column of K539, and the view maps it with 0 where
            ''' the string columns pass Nothing.
            ''' </summary>
            Public ReadOnly INFOLKOSColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INFOLKOS")
            Public ReadOnly EXTCDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("EXTCD")
            ''' <summary>
            ''' Parameterless form used by Clone. It registers the columns but creates no child
            ''' tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K539")
                Me.AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Order matters here: columns first, then child tables, then relations. CreateRelation
            ''' resolves Me.Column("USERDATZUIDBER", "REFPKEY") and its counterpart by name, and
            ''' those tables are constructed with this table as parent just before.
            ''' </summary>
            Public Sub New(ByVal document As K539Document)
                MyBase.New("K539", document)
                Me.AddColumns()
                Me.CreateChildTables()


                ' One relation per extension table, both from this table's PKEY. The
                ' USERDATZUIDBER_Row and USERDATAENIDBER_Row lookups rely on REFPKEY holding a
                ' K539 PKEY value.
                Me.CreateRelation("K539_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.CreateRelation("K539_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the protected constructor, so the new instance gets K539's
            ''' columns but builds no child tables or relations during construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New K539Table)
            End Function


            ''' <summary>
            ''' Called by both constructors, so cloned and document-bound tables share one column
            ''' layout: PKEY, BEZEICHNUNG, INFOLKOS, EXTCD.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.INFOLKOSColumn)
                Me.Columns.Add(Me.EXTCDColumn)
            End Sub


            ''' <summary>
            ''' Each extension table receives this table as parentTable. The locals are not kept, so
            ''' the tables are reached later only by name, through CreateRelation and
            ''' GetSafeChildTableProperties. The method is Overridable, but the relation names in
            ''' the constructor stay fixed.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim zuidberTable As New USERDATZUIDBERTable(Me)
                Dim aenidberTable As New USERDATAENIDBERTable(Me)

            End Sub


            ''' <summary>
            ''' Ignores parentRelation and parentRow and always returns a K539View over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New K539View(Me)
            End Function 'CreateView
            ''' <summary>
            ''' New K539 rows start with the base class's initialPrimaryKeyValue as PKEY. The
            ''' extension tables instead use the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result
            End Function 'InitRow
            ''' <summary>
            ''' Every row this table creates is a K539Row, matching RowType, so the cast in
            ''' K539View.NewRow holds for rows made here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New K539Row(Me))
            End Function 'NewRow
            '

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(K539Table.K539Row)
                End Get
            End Property
            ''' <summary>
            ''' BaseTable here, versus ExtensionTable on the two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.BaseTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row: each property casts _container to K539Table to reach its column object,
            ''' so these accessors work only while the row belongs to a K539Table.
            ''' </summary>
            Public Class K539Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As K539Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY feeds the REFPKEY lookups below, so set it before reading Author or
                ''' LastModifiedBy. Otherwise the extension row is created with whatever PKEY holds
                ''' at that moment.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, K539Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, K539Table).PKEYColumn, Value)
                    End Set
                End Property
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(CType(Me._container, K539Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, K539Table).BEZEICHNUNGColumn, Value)
                    End Set
                End Property
                Public Property INFOLKOS() As Integer
                    Get
                        Return Me.Get(CType(Me._container, K539Table).INFOLKOSColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(Me._container, K539Table).INFOLKOSColumn, Value)
                    End Set
                End Property
                Public Property EXTCD() As String
                    Get
                        Return Me.Get(CType(Me._container, K539Table).EXTCDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, K539Table).EXTCDColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' Find-or-create accessor that searches USERDATZUIDBER through its REFPKEY index
                ''' using this row's PKEY. If none is found, it creates a row with a new GUID in "N"
                ''' format (32 hex digits, no hyphens) as PKEY, points REFPKEY at this row and adds
                ''' it, so even a read can add a child row. If one or more match, it returns the
                ''' first: two rows sharing REFPKEY "A" yield whichever the index lists first, and
                ''' the other is never reached here.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim t As USERDATZUIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim tRv As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            tRv = CType(t.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Overwrites the RowIdentifier-based key that the extension table's
                            ' InitRow put there.
                            tRv.PKEY = System.Guid.NewGuid.ToString("N")
                            tRv.REFPKEY = Me.PKEY
                            ' AddRow comes after PKEY and REFPKEY are set, so the row enters the
                            ' table already linked to this K539 row.
                            t.AddRow(tRv)
                        Else
                            tRv = CType(rows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Return tRv
                    End Get
                End Property
                ''' <summary>
                ''' Author is stored in USERDATZUIDBER.VALUEDB. Reading it goes through
                ''' USERDATZUIDBER_Row and so may add the extension row.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        ' With evaluates USERDATZUIDBER_Row once, so the comparison and both
                        ' writes hit the same row without repeating the lookup.
                        With Me.USERDATZUIDBER_Row
                            ' Writes only when Compare.String finds the new value different from
                            ' VALUEDB, so assigning the current value leaves both columns
                            ' untouched. When it does write, VALUE is set to the same value as
                            ' VALUEDB.
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which the Author setter keeps equal to VALUEDB. The two differ
                ''' only if VALUE is written directly on the extension row.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create pattern as USERDATZUIDBER_Row, against USERDATAENIDBER. A
                ''' missing row is created with a fresh GUID key and REFPKEY set to this PKEY;
                ''' otherwise the first matching row is returned.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim t As USERDATAENIDBERTable = CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim tRv As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            tRv = CType(t.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' Same GUID key replacement as on the other extension table.
                            tRv.PKEY = System.Guid.NewGuid.ToString("N")
                            tRv.REFPKEY = Me.PKEY
                            t.AddRow(tRv)
                        Else
                            tRv = CType(rows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        Return tRv
                    End Get
                End Property
                ''' <summary>
                ''' Mirrors Author on the USERDATAENIDBER row. Get reads VALUEDB, and set writes
                ''' VALUEDB and VALUE together only when the new value differs from VALUEDB by
                ''' Compare.String.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me.USERDATAENIDBER_Row
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE. Like any use of USERDATAENIDBER_Row, this creates the extension row
                ''' when it is missing.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
            End Class

        End Class
        ''' <summary>
        ''' Extension table with the same column layout as USERDATAENIDBERTable. Rows are tied to a
        ''' K539 row through REFPKEY, and K539Row uses PKEY, REFPKEY, VALUE and VALUEDB of it.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Key of the extension row itself. REFPKEY below holds the owning K539 row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' Used by Clone; takes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from K539Table.CreateChildTables with the owning K539 table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As K539Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function


            ''' <summary>
            ''' Registers the same thirteen columns, in the same order, as
            ''' USERDATAENIDBERTable.AddColumns; both constructors call it.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Defaults the primary key to the row's RowIdentifier. USERDATZUIDBER_Row then
            ''' replaces it with a GUID string for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = CObj(result.RowIdentifier)
                Return result
            End Function 'InitRow
            ''' <summary>
            ''' Every new row is a USERDATZUIDBERRow, which the casts in K539Row.USERDATZUIDBER_Row
            ''' depend on.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function 'NewRow

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ExtensionTable distinguishes this table from the BaseTable K539.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ExtensionTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Like K539Row, each accessor casts _container, here to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by K539Row.Author and read back by Author_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what Author returns and what its setter compares the incoming value
                ''' against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Same thirteen-column layout and behaviour as USERDATZUIDBERTable under the name
        ''' USERDATAENIDBER. K539Row uses it for LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
            ''' <summary>
            ''' Used by Clone; takes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from K539Table.CreateChildTables with the owning K539 table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As K539Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function


            ''' <summary>
            ''' Mirror of USERDATZUIDBERTable.AddColumns, with the same columns in the same order.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key defaults to RowIdentifier until USERDATAENIDBER_Row assigns a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = CObj(result.RowIdentifier)
                Return result
            End Function 'InitRow
            ''' <summary>
            ''' Produces USERDATAENIDBERRow instances, which USERDATAENIDBER_Row casts to.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function 'NewRow

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ExtensionTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row casting _container to USERDATAENIDBERTable. Its VALUE and VALUEDB back
            ''' K539Row.LastModifiedBy and LastModifiedBy_DESC.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Set alongside VALUEDB by LastModifiedBy and returned by LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The LastModifiedBy setter compares the incoming value against this before either
                ''' column is written.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class
#Region " K539RowView "

        Partial Public Class K539RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row of K539View: each property casts _container to K539View and reads or writes
            ''' through the view column that wraps the matching K539 table column. DisplayName shows
            ''' the table column name without the K539_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property K539_BEZEICHNUNG() As String
                Get
                    Return Me.Get(CType(Me._container, K539View).K539_BEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(Me._container, K539View).K539_BEZEICHNUNGColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("EXTCD")> _
            Public Property K539_EXTCD() As String
                Get
                    Return Me.Get(CType(Me._container, K539View).K539_EXTCDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(Me._container, K539View).K539_EXTCDColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("INFOLKOS")> _
            Public Property K539_INFOLKOS() As Integer
                Get
                    ' Integer view column, created in CreateColumns with 0 as its last argument
                    ' where the string columns pass Nothing.
                    Return Me.Get(CType(Me._container, K539View).K539_INFOLKOSColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(CType(Me._container, K539View).K539_INFOLKOSColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY is also the value that K539Row's extension-row lookups match against REFPKEY.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property K539_PKEY() As String
                Get
                    Return Me.Get(CType(Me._container, K539View).K539_PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(Me._container, K539View).K539_PKEYColumn, Value)
                End Set
            End Property
        End Class
#End Region

    End Class

End Namespace
