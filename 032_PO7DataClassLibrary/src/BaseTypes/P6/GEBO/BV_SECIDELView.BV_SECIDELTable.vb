' Defines a view over the BV_SECIDEL table and, nested inside it, that table and its row type. The
' view exposes typed column accessors, and its row factory wraps each table row in a
' BV_SECIDELRowView. The table has three columns of its own: PKEY, REFPKEY and IDX. When it is
' built under a GEBO parent table, it also creates eleven child tables and links its PKEY to each
' child's REFPKEY. Each row reaches its child rows through properties that look up the one child
' row whose REFPKEY equals the row's PKEY. If no such row exists, the property creates and adds
' one, so reading can add rows. Value setters write the same string into the child row's VALUEDB
' and VALUE.
Imports ObroFen.Data
Imports ObroFen.Common.CommonFunctions
Imports Generic = ObroFen.Data.Generic

Namespace BaseTypes.P6.GEBO

    Partial Public Class BV_SECIDELView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        ''' <summary>
        ''' Columns come in groups per child key, normally five (VALUE, FIC, QMODE, INFOCONDPARAM
        ''' and DB), and each getter just returns its backing field. Nothing is created or checked
        ''' here, so a getter returns whatever that field holds at the time of the call.
        ''' </summary>
        Public ReadOnly Property SECIDEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SECIDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SECIDEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SECIDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SECIDEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SECIDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SECIDEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SECIDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SECIDEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _SECIDEL_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Same five-column group as the SECIDEL block, here for the MANKENNZEL key; code that
        ''' iterates groups by suffix must keep the suffixes identical across keys.
        ''' </summary>
        Public ReadOnly Property MANKENNZEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANKENNZEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property MANKENNZEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANKENNZEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property MANKENNZEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANKENNZEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property MANKENNZEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANKENNZEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property MANKENNZEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _MANKENNZEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FAKTEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _FAKTEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FAKTEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _FAKTEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FAKTEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _FAKTEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FAKTEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _FAKTEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FAKTEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _FAKTEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ICDEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ICDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ICDEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ICDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ICDEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ICDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ICDEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ICDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ICDEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ICDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BETRCDEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BETRCDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BETRCDEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BETRCDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRCDEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BETRCDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRCDEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BETRCDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BETRCDEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BETRCDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property WÄHREL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _WÄHREL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WÄHREL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _WÄHREL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WÄHREL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _WÄHREL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property WÄHREL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _WÄHREL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WÄHREL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _WÄHREL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UIDBEABER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The UIDBEABER group has a sixth column, VALUE1, which no other group in this view has;
        ''' code that assumes five columns per group must handle this one separately.
        ''' </summary>
        Public ReadOnly Property UIDBEABER_VALUE1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _UIDBEABER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ABRCDEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ABRCDEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ABRCDEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ABRCDEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ABRCDEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ABRCDEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ABRCDEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ABRCDEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ABRCDEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ABRCDEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property TAXANLEL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXANLEL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TAXANLEL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXANLEL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TAXANLEL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXANLEL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TAXANLEL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXANLEL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TAXANLEL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXANLEL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODEBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDCODEBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODEBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDCODEBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODEBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDCODEBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODEBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDCODEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KNDCODEBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDCODEBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The KNDAKTIVCDBER group is the last in this region and follows the same five-suffix
        ''' pattern as the groups above.
        ''' </summary>
        Public ReadOnly Property KNDAKTIVCDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KNDAKTIVCDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _KNDAKTIVCDBER_VALUEDBColumn
            End Get
        End Property

#End Region ' Columns

#Region "Rows"
        ''' <summary>
        ''' Wraps a table row in a row view bound to this view. CType throws InvalidCastException if
        ''' innerRow is not a BV_SECIDELRow, so this view must only ever receive rows from a
        ''' BV_SECIDELTable.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

            Return New BV_SECIDELRowView(Me, CType(innerRow, BV_SECIDELTable.BV_SECIDELRow))

        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so callers inspecting RowType see
        ''' BV_SECIDELRowView rather than the underlying table row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_SECIDELRowView)
            End Get
        End Property

#End Region ' Rows

        Partial Public Class BV_SECIDELTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the string primary key (IsPKey = True) with a default of Nothing, which
            ''' InitRow overwrites for every new row. Child tables point back to it through their
            ''' own REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is this table's own link to a parent row; like PKEY it defaults to Nothing.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is an integer column defaulting to 0, so a row whose IDX was never set reads
            ''' back 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Builds only this table's three columns and then runs InitClass. Unlike the public
            ''' constructor, it creates no child tables and no relations. Clone uses it to get a
            ''' bare instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_SECIDEL")
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)

                ' AddColumns must run before InitClass, because the readonly column fields are
                ' assigned just above and are only registered in Columns by this call.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for the table as a child of a GEBO table. The order is fixed: columns
            ''' first, then child tables, then relations, then InitClass. Columns("PKEY") needs
            ''' AddColumns to have run, and each relation looks up a child table's REFPKEY by that
            ''' table's name, which needs CreateChildTables to have run.
            ''' </summary>
            Public Sub New(parentTable As GEBOView.GEBOTable)
                MyBase.New("BV_SECIDEL", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)

                AddColumns()
                ' Child tables must exist before the CreateRelation calls below, since each
                ' relation resolves its target column through the child table name given as the
                ' first indexer argument.
                CreateChildTables()

                ' Each of the eleven relations is named "BV_SECIDEL_" plus the child table name.
                ' Each joins this table's PKEY to that child's REFPKEY, and this is the same key
                ' pair the row properties use for lookup. Example: a row with PKEY "X" owns the
                ' SECIDEL row whose REFPKEY is "X".
                CreateRelation("BV_SECIDEL_SECIDEL", Me.Columns("PKEY"), Me("SECIDEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_MANKENNZEL", Me.Columns("PKEY"), Me("MANKENNZEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_FAKTEL", Me.Columns("PKEY"), Me("FAKTEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_ICDEL", Me.Columns("PKEY"), Me("ICDEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_BETRCDEL", Me.Columns("PKEY"), Me("BETRCDEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_WÄHREL", Me.Columns("PKEY"), Me("WÄHREL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_UIDBEABER", Me.Columns("PKEY"), Me("UIDBEABER", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_ABRCDEL", Me.Columns("PKEY"), Me("ABRCDEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_TAXANLEL", Me.Columns("PKEY"), Me("TAXANLEL", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_KNDCODEBER", Me.Columns("PKEY"), Me("KNDCODEBER", "REFPKEY"), True)
                CreateRelation("BV_SECIDEL_KNDAKTIVCDBER", Me.Columns("PKEY"), Me("KNDAKTIVCDBER", "REFPKEY"), True)

                ' InitClass runs last, after all columns, child tables and relations for this
                ' parent-bound table are in place.
                InitClass()
            End Sub
            ''' <summary>
            ''' Creates a bare table through the protected constructor and hands it to InitClone,
            ''' which returns the result. The new instance itself starts without the child tables
            ''' and relations that the public constructor builds.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BV_SECIDELTable)
            End Function

            ''' <summary>
            ''' Registers the three column fields in the fixed order PKEY, REFPKEY, IDX. Both
            ''' constructors call this before anything else that looks columns up by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub
            ''' <summary>
            ''' Builds one child table per related key, eleven in all, each constructed with this
            ''' table as its parent. The relations in the constructor and
            ''' GetSafeChildTableProperties in the row class later find them by name. An override
            ''' that drops or renames a child breaks those name lookups. It is Overridable, but the
            ''' constructor still creates relations for all eleven names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ct As SECIDELTable = New SECIDELTable(Me)
                Dim ct1 As MANKENNZELTable = New MANKENNZELTable(Me)
                Dim ct2 As FAKTELTable = New FAKTELTable(Me)
                Dim ct3 As ICDELTable = New ICDELTable(Me)
                Dim ct4 As BETRCDELTable = New BETRCDELTable(Me)
                Dim ct5 As WÄHRELTable = New WÄHRELTable(Me)
                Dim ct6 As UIDBEABERTable = New UIDBEABERTable(Me)
                Dim ct7 As ABRCDELTable = New ABRCDELTable(Me)
                Dim ct8 As TAXANLELTable = New TAXANLELTable(Me)
                Dim ct9 As KNDCODEBERTable = New KNDCODEBERTable(Me)
                Dim ct10 As KNDAKTIVCDBERTable = New KNDAKTIVCDBERTable(Me)
            End Sub
            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow. Nothing gives a view
            ''' over this table alone. A GEBO row view or GEBO row, or one of this table's own row
            ''' views or rows, each gets a view filtered through parentRelation. Any other row type
            ''' falls through to the base implementation. Example: passing a GEBORow selects the
            ''' third branch and casts it before constructing the view.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New BV_SECIDELView(Me)
                ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then
                    Return New BV_SECIDELView(CType(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then
                    Return New BV_SECIDELView(CType(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_SECIDELRowView Then
                    Return New BV_SECIDELView(CType(parentRow, BV_SECIDELRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_SECIDELTable.BV_SECIDELRow Then
                    Return New BV_SECIDELView(CType(parentRow, BV_SECIDELTable.BV_SECIDELRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the primary key of every new row to its RowIdentifier before the row is
            ''' returned. A row therefore already has a PKEY when the child-row properties copy it
            ''' into a new child's REFPKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow, so a row built by
            ''' this method always carries a PKEY. Callers such as the child-row properties still
            ''' call AddRow on the table themselves.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_SECIDELRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_SECIDELRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as a base view table for code that branches on
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BaseViewTable
                End Get
            End Property

            Partial Public Class BV_SECIDELRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table argument becomes the row's container. The column properties below cast
                ''' _container back to BV_SECIDELTable, so the row must belong to that table type.
                ''' </summary>
                Public Sub New(ByVal table As BV_SECIDELTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"
                ''' <summary>
                ''' Reads and writes through the container's PKEY column. Changing PKEY after child
                ''' rows exist leaves those children's REFPKEY pointing at the old value. The next
                ''' child-row lookup would then miss them and create fresh rows.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, BV_SECIDELTable).PKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(Me._container, BV_SECIDELTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the key of this row's parent; it is plain storage here and nothing
                ''' in this class reads it for lookups.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, BV_SECIDELTable).REFPKEYColumn)
                    End Get
                    Set(Value As String)
                        [Set](CType(Me._container, BV_SECIDELTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to the IDX column; a row that never set it returns the column
                ''' default of 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(Me._container, BV_SECIDELTable).IDXColumn)
                    End Get
                    Set(Value As Integer)
                        [Set](CType(Me._container, BV_SECIDELTable).IDXColumn, Value)
                    End Set
                End Property
#End Region ' Columns

#Region "Child-Tables"
                ''' <summary>
                ''' Looks up child rows through the index on the SECIDEL table's REFPKEY, keyed by
                ''' this row's PKEY. If any match, it returns the first one; "If rows.Count" is True
                ''' for any non-zero count. If none match, it creates a row with a new GUID in "N"
                ''' format (32 hex digits, no hyphens) as PKEY and this row's PKEY as REFPKEY, adds
                ''' it, and returns it. Example: PKEY "A1" with no child row gives a new child with
                ''' REFPKEY "A1", and the next read finds that row.
                ''' </summary>
                Public ReadOnly Property SECIDEL_Row As SECIDELTable.SECIDELRow
                    Get
                        Dim ct As SECIDELTable = CType(GetSafeChildTableProperties("SECIDEL"), SECIDELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), SECIDELTable.SECIDELRow)
                        Else
                            Dim row = CType(ct.NewRow, SECIDELTable.SECIDELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' The getter returns the child row's VALUEDB, creating the child row first if
                ''' needed, so even a read can add a row. The setter writes only when Compare.String
                ''' reports the stored VALUEDB and the new value as different. It then sets both
                ''' VALUEDB and VALUE to that value, so SECIDEL_DESC afterwards returns the same
                ''' string.
                ''' </summary>
                Public Property SECIDEL As String
                    Get
                        Return SECIDEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With SECIDEL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. After the SECIDEL setter the two hold the
                ''' same value, but they can differ if VALUE is written on the child row directly.
                ''' Reading this also creates the child row when none exists.
                ''' </summary>
                Public ReadOnly Property SECIDEL_DESC As String
                    Get
                        Return SECIDEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same lookup-or-create as SECIDEL_Row, against the MANKENNZEL child table.
                ''' Reading this can add a row with a new GUID key to that table.
                ''' </summary>
                Public ReadOnly Property MANKENNZEL_Row As MANKENNZELTable.MANKENNZELRow
                    Get
                        Dim ct As MANKENNZELTable = CType(GetSafeChildTableProperties("MANKENNZEL"), MANKENNZELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), MANKENNZELTable.MANKENNZELRow)
                        Else
                            Dim row = CType(ct.NewRow, MANKENNZELTable.MANKENNZELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Reads MANKENNZEL_Row.VALUEDB; writes go to both VALUEDB and VALUE, and only when
                ''' Compare.String finds the new value different from the stored one.
                ''' </summary>
                Public Property MANKENNZEL As String
                    Get
                        Return MANKENNZEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MANKENNZEL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the MANKENNZEL child row's VALUE, which matches VALUEDB after a write
                ''' through MANKENNZEL.
                ''' </summary>
                Public ReadOnly Property MANKENNZEL_DESC As String
                    Get
                        Return MANKENNZEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same lookup-or-create over the FAKTEL child table, keyed by this row's PKEY;
                ''' the first matching row wins if several exist.
                ''' </summary>
                Public ReadOnly Property FAKTEL_Row As FAKTELTable.FAKTELRow
                    Get
                        Dim ct As FAKTELTable = CType(GetSafeChildTableProperties("FAKTEL"), FAKTELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), FAKTELTable.FAKTELRow)
                        Else
                            Dim row = CType(ct.NewRow, FAKTELTable.FAKTELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' The getter returns FAKTEL_Row.VALUEDB. The setter skips the write when the
                ''' values compare equal; otherwise it sets VALUEDB and VALUE together.
                ''' </summary>
                Public Property FAKTEL As String
                    Get
                        Return FAKTEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FAKTEL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the FAKTEL child row, creating that row when it is missing.
                ''' </summary>
                Public ReadOnly Property FAKTEL_DESC As String
                    Get
                        Return FAKTEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same lookup-or-create over the ICDEL child table; a missing row is added
                ''' with REFPKEY equal to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property ICDEL_Row As ICDELTable.ICDELRow
                    Get
                        Dim ct As ICDELTable = CType(GetSafeChildTableProperties("ICDEL"), ICDELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), ICDELTable.ICDELRow)
                        Else
                            Dim row = CType(ct.NewRow, ICDELTable.ICDELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Value for the ICDEL key, stored in both VALUEDB and VALUE whenever it changes.
                ''' </summary>
                Public Property ICDEL As String
                    Get
                        Return ICDEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ICDEL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the ICDEL child row's VALUE, which can differ from ICDEL only if VALUE
                ''' was set on the child row directly.
                ''' </summary>
                Public ReadOnly Property ICDEL_DESC As String
                    Get
                        Return ICDEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same lookup-or-create over the BETRCDEL child table.
                ''' </summary>
                Public ReadOnly Property BETRCDEL_Row As BETRCDELTable.BETRCDELRow
                    Get
                        Dim ct As BETRCDELTable = CType(GetSafeChildTableProperties("BETRCDEL"), BETRCDELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), BETRCDELTable.BETRCDELRow)
                        Else
                            Dim row = CType(ct.NewRow, BETRCDELTable.BETRCDELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Reads BETRCDEL_Row.VALUEDB; a write that Compare.String finds unchanged leaves
                ''' the child row untouched.
                ''' </summary>
                Public Property BETRCDEL As String
                    Get
                        Return BETRCDEL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BETRCDEL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the BETRCDEL child row's VALUE.
                ''' </summary>
                Public ReadOnly Property BETRCDEL_DESC As String
                    Get
                        Return BETRCDEL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same lookup-or-create over the WÄHREL child table; the non-ASCII name must
                ''' match the string passed to GetSafeChildTableProperties.
                ''' </summary>
                Public ReadOnly Property WÄHREL_Row As WÄHRELTable.WÄHRELRow
                    Get
                        Dim ct As WÄHRELTable = CType(GetSafeChildTableProperties("WÄHREL"), WÄHRELTable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(New Object() {PKEY})
                        If rows.Count Then
                            Return CType(rows(0), WÄHRELTable.WÄHRELRow)
                        Else
                            Dim row = CType(ct.NewRow, WÄHRELTable.WÄHRELRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property


                ''' <summary>
                ''' Value for the WÄHREL key; a changed value is copied into both VALUEDB and VALUE
                ''' of the child row.
                ''' </summary>
                Public Property WÄHREL As String
                    Get
                        Return WÄHREL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With WÄHREL_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value

                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the WÄHREL child row's VALUE, adding that child row first if none is
                ''' linked to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property WÄHREL_DESC As String
                    Get
                        Return WÄHREL_Row.VALUE
                    End Get
                End Property
#End Region ' Child-Tables
            End Class
        End Class


    End Class

End Namespace
