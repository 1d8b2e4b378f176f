' Defines the typed tables and rows that the S018 view uses for VZDFID, its child
' VZDFID_VALUEST00, USERDATAENIDBER and USERDATZUIDBER, built on the ObroFen.Data.Specialized
' ModelTable and ModelRow types. Each constructor shown first creates its ModelColumn objects,
' then registers them through AddColumns, and calls InitClass last. The public constructors attach
' a table to its parent, and the protected parameterless ones exist for Clone. VZDFID is the one
' table here that owns a child: its constructor builds a VZDFID_VALUEST00 table and joins its own
' ¤RowIdentifier GUID column to the child's ¤ParentRowIdentifier column. New rows come from
' NewRow, which passes each one through InitRow so its primary key column receives the row's
' RowIdentifier; typed row properties then read and write single columns of the owning table.
#Region "Imports"

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region

Namespace BaseTypes.PO.S018
Partial Public Class S018View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table VZDFID"

    Partial Public Class VZDFIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The parameterless constructor builds only the columns: no parent, no child table and no
        ''' relation. Clone uses it to get a table of the same shape for InitClone to fill.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VZDFID")

            ' Every column object must exist before AddColumns runs, because AddColumns adds these
            ' same instances to Columns, and the row properties later reach them through the same
            ' fields.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' In this table PKEY carries the key flag. In VZDFID_VALUEST00 the ¤RowIdentifier GUID
            ' column carries it instead, so the two tables key their rows differently.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            ' IDX is the only integer column; every other data column in this table holds strings.
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")

            AddColumns()
            ' InitClass runs only after all columns are in Columns, in both constructors.
            InitClass()
        End Sub

        ''' <summary>
        ''' This constructor takes the parent S018Table and builds the full structure: the columns,
        ''' the child VZDFID_VALUEST00 table, and the relation to that child.
        ''' </summary>
        Public Sub New(ByVal parentTable As S018Table)
            MyBase.New("VZDFID", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")
            VALUE3Column = New ModelColumn(Of String)("VALUE3")

            AddColumns()
            ' The order matters here. AddColumns must already have put ¤RowIdentifier into
            ' Columns, and CreateChildTables must already have built the child, or the next line
            ' cannot find its ¤ParentRowIdentifier column by the table name VZDFID_VALUEST00.
            CreateChildTables()
            ' The relation VZDFID_VZDFID_VALUEST00 pairs this table's ¤RowIdentifier with the
            ' child's ¤ParentRowIdentifier, so a child row belongs to the parent row whose GUID it
            ' carries. The extended property Key is set on the relation object that CreateRelation
            ' returns.
            CreateRelation("VZDFID_VZDFID_VALUEST00", Columns.Column("¤RowIdentifier"), Column("VZDFID_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""

            InitClass()
        End Sub

        ''' <summary>
        ''' Clone goes through the parameterless constructor, so the new table starts without a
        ''' parent, a child table or a relation, and anything beyond the columns comes from
        ''' InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VZDFIDTable)
        End Function

        ''' <summary>
        ''' The positions in Columns follow the order of the Add calls: the eight data columns
        ''' first, then ¤RowIdentifier as the ninth, then VALUE1, VALUE2 and VALUE3. Any code that
        ''' reaches columns by index depends on this order.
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

            ' ¤RowIdentifier is created here rather than in the constructors and has no field of
            ' its own. It is found by table and column name, as the next line does and as the
            ' parent-taking constructor does when it builds the relation.
            Columns.Add(New GuidColumn("¤RowIdentifier"))
            Column("VZDFID", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

            Columns.Add(VALUE1Column)
            ' VALUE1 to VALUE3 are each tagged through ColFunction, as CONTEXT, QMODE and
            ' INFOCONDPARAM in that order. Each tag goes on the same instance just added, and the
            ' tags are plain strings, so a misspelling is not caught at compile time.
            VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
            Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            Columns.Add(VALUE3Column)
            VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
        End Sub

        ''--- Add child tables here ---
        Protected Overridable Sub CreateChildTables()
            ' The local variable is never read again; what counts is that the child is built with
            ' this table as its parent. An override must still produce a table named
            ' VZDFID_VALUEST00 with a ¤ParentRowIdentifier column, because the constructor creates
            ' the relation to it right after this call.
            Dim valueTable As New VZDFID_VALUEST00Table(Me)
        End Sub

        ''' <summary>
        ''' Copies the row's RowIdentifier into the column the base reports as PrimaryKeyColumn, so
        ''' a new row has a key before any caller sets one. PKEYColumn is the column flagged IsPKey
        ''' in this table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow is the route that gives a row its initial key. A VZDFIDRow built directly with
        ''' New, through its public constructor, skips InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VZDFIDRow(Me))
        End Function

        ''' <summary>
        ''' This must name the same class that NewRow instantiates, so change the two together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VZDFIDRow)
            End Get
        End Property

        ''' <summary>
        ''' All three tables whose bodies appear here report enumTableKind.IDTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.IDTable
            End Get
        End Property

        ''' <summary>
        ''' The typed row for VZDFID. Each property casts _container to VZDFIDTable and goes through
        ''' the matching column field, so the row must be owned by a VZDFIDTable or the DirectCast
        ''' fails.
        ''' </summary>
        Public Class VZDFIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VZDFIDTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is Integer on both the property and the ModelColumn(Of Integer) created in the
            ''' constructor; the two types must stay in step.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, VZDFIDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Visual Basic names are case-insensitive, so inside this setter the parameter value
            ''' hides the property [VALUE]. Me.Set therefore receives the incoming argument, not a
            ''' read of the property.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).[VALUEColumn])
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).[VALUEColumn], value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 are read and written like any other column; the ColFunction tags
            ''' set in AddColumns play no part in these accessors.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFIDTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFIDTable).VALUE3Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "Table VZDFID_VALUEST00"

    Partial Public Class VZDFID_VALUEST00Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly fields can be assigned only inside this class's constructors, which is why both
        ''' constructors create the column objects before calling AddColumns.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Builds the columns with no parent; Clone uses this constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VZDFID_VALUEST00")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' VZDFIDTable.CreateChildTables calls this with Me. This table creates no children and no
        ''' relation of its own; the link to its parent is built by the VZDFIDTable constructor once
        ''' this constructor returns.
        ''' </summary>
        Public Sub New(ByVal parentTable As VZDFIDTable)
            MyBase.New("VZDFID_VALUEST00", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VZDFID_VALUEST00Table)
        End Function

        Protected Sub AddColumns()
            ' Here the ¤RowIdentifier GUID column is the key, flagged through the With
            ' initializer, while PKEY is not. Added first, it sits at position zero, followed by
            ' ¤ParentRowIdentifier, PKEY and BEZEICHNUNG.
            Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
            Column("VZDFID_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
            ' ¤ParentRowIdentifier is the child side of the relation VZDFID_VZDFID_VALUEST00. It
            ' must exist under exactly this name when the parent constructor builds that relation.
            Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            Column("VZDFID_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
            Columns.Add(PKEYColumn)
            ' PKEY and BEZEICHNUNG are tagged KEY and DESC through ColFunction. These string tags
            ' are stored in ExtendedProperties, so a typo is not caught at compile time.
            PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
            Columns.Add(BEZEICHNUNGColumn)
            BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
        End Sub

        ''' <summary>
        ''' Works the same way as VZDFIDTable.InitRow: the row's RowIdentifier goes into
        ''' PrimaryKeyColumn. ¤ParentRowIdentifier is not filled here, so a new child row is tied to
        ''' a parent row only once something sets that column.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VZDFID_VALUEST00Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(VZDFID_VALUEST00Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.IDTable
            End Get
        End Property

        ''' <summary>
        ''' The typed row for VZDFID_VALUEST00. Its two properties cast _container to
        ''' VZDFID_VALUEST00Table, so the row must be owned by that table.
        ''' </summary>
        Public Class VZDFID_VALUEST00Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VZDFID_VALUEST00Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFID_VALUEST00Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFID_VALUEST00Table).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(DirectCast(_container, VZDFID_VALUEST00Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, VZDFID_VALUEST00Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "Table USERDATAENIDBER"

    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The thirteen column fields form an ID group and a VALUE group with matching suffixes
        ''' (FIC, QMODE, INFOCONDPARAM, DB), after PKEY, REFPKEY and IDX. Being ReadOnly, they are
        ''' assigned only in the constructors.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Builds only the columns, with no parent; Clone relies on it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The parent is an S018Table, as for VZDFID. Unlike VZDFID, this constructor builds no
        ''' child tables and no relation.
        ''' </summary>
        Public Sub New(ByVal parentTable As S018Table)
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Adds exactly the thirteen fields in their declaration order. This table has no
        ''' ¤RowIdentifier GUID column and no ColFunction tags.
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
        ''' Writes the row's RowIdentifier into PrimaryKeyColumn; PKEY is the column flagged IsPKey
        ''' in this table.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The new row is keyed by InitRow before the caller sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.IDTable
            End Get
        End Property

        ''' <summary>
        ''' The typed row for USERDATAENIDBER. Every property casts _container to
        ''' USERDATAENIDBERTable, so the row must be owned by that table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the one Integer property, matching the ModelColumn(Of Integer) built in both
            ''' constructors.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property [ID]() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).[IDColumn])
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).[IDColumn], value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Because names are case-insensitive, the setter's parameter value hides the property
            ''' [VALUE], so Me.Set receives the incoming argument.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).[VALUEColumn])
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).[VALUEColumn], value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "Table USERDATZUIDBER"

    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' USERDATZUIDBER declares the same thirteen column fields, with the same names and types,
        ''' as USERDATAENIDBER. Being ReadOnly, they can be assigned only in a constructor of this
        ''' class.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    End Class

#End Region

    '--- Put your code below this line

End Class
End Namespace
