' Builds a combined view named "AKTE_AKTEST24" over an AKTEST24 data table and its C01TEXTEID
' child table, with typed row classes for both tables and for the view. AKTEST24Table, when built
' with a parent AKTE table, also creates the C01TEXTEID child table and relates its PKEY to the
' child's REFPKEY. The view wraps columns of both tables in its own column objects, so one
' AKTEST24RowView exposes values from both. Each AKTEST24Row reaches its C01TEXTEID row through
' C01TEXTEID_Row, which creates that row when none exists. The row's C01TEXTEID property writes
' VALUEDB and VALUE together and clears VALUE1 and VALUE2 when the stored value changes.
Option Strict Off
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST24View
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' The view's own columns, filled by CreateColumns; each wraps one column of AKTEST24 or
    ''' C01TEXTEID, and the prefix of the field name tells which table it comes from. They stay
    ''' Nothing until CreateColumns runs, and both the read-only properties below and
    ''' AKTEST24RowView read them.
    ''' </summary>
    Protected _AKTEST24_C01TEXTEVALUEColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUEColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUE1Column As ModelColumn(Of String, String)
    Protected _C01TEXTEID_VALUE2Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view directly over an AKTEST24 table; the overloads below build it for one parent
    ''' row and relation instead. All five constructors pass the same view name, "AKTE_AKTEST24".
    ''' </summary>
    Public Sub New(mt As AKTEST24View.AKTEST24Table)
        MyBase.New("AKTE_AKTEST24", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads take both the row-view form and the plain-row form of AKTE and
    ''' AKTEST24 rows, matching the branches in AKTEST24Table.CreateView that choose among them.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST24", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST24", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST24View.AKTEST24RowView, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST24", parentRow, relation)
    End Sub

    Public Sub New(parentRow As AKTEST24View.AKTEST24Table.AKTEST24Row, relation As ModelRelation)
        MyBase.New("AKTE_AKTEST24", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches both source tables from _tables by the names "AKTEST24" and "C01TEXTEID"; CType
    ''' throws if an entry holds another type. Each source column is wrapped in a ModelColumn named
    ''' table_column and added to the view's Columns in the order below. For example, the C01TEXTEID
    ''' table's VALUEDB becomes "C01TEXTEID_VALUEDB".
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tblAKTEST24 As AKTEST24View.AKTEST24Table = CType(_tables.Value("AKTEST24"), AKTEST24View.AKTEST24Table)
        Dim tblC01TEXTEID As AKTEST24View.C01TEXTEIDTable = CType(_tables.Value("C01TEXTEID"), AKTEST24View.C01TEXTEIDTable)

        _AKTEST24_C01TEXTEVALUEColumn = New ModelColumn(Of String, String)("AKTEST24_C01TEXTEVALUE", tblAKTEST24.C01TEXTEVALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_AKTEST24_C01TEXTEVALUEColumn)
        _C01TEXTEID_VALUEColumn = New ModelColumn(Of String, String)("C01TEXTEID_VALUE", tblC01TEXTEID.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUEColumn)
        _C01TEXTEID_VALUEFICColumn = New ModelColumn(Of String, String)("C01TEXTEID_VALUEFIC", tblC01TEXTEID.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUEFICColumn)
        _C01TEXTEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("C01TEXTEID_VALUEQMODE", tblC01TEXTEID.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUEQMODEColumn)
        _C01TEXTEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("C01TEXTEID_VALUEINFOCONDPARAM", tblC01TEXTEID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUEINFOCONDPARAMColumn)
        _C01TEXTEID_VALUEDBColumn = New ModelColumn(Of String, String)("C01TEXTEID_VALUEDB", tblC01TEXTEID.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUEDBColumn)
        _C01TEXTEID_VALUE1Column = New ModelColumn(Of String, String)("C01TEXTEID_VALUE1", tblC01TEXTEID.VALUE1Column, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUE1Column)
        _C01TEXTEID_VALUE2Column = New ModelColumn(Of String, String)("C01TEXTEID_VALUE2", tblC01TEXTEID.VALUE2Column, Nothing, Nothing)
        MyBase.Columns.Add(_C01TEXTEID_VALUE2Column)
    End Sub

    ''' <summary>
    ''' Exposes the column objects created in CreateColumns; AKTEST24RowView reads and writes its
    ''' values through these, so renaming or removing one here breaks the matching row-view
    ''' property.
    ''' </summary>
    Public ReadOnly Property AKTEST24_C01TEXTEVALUEColumn As ModelColumn(Of String, String)
        Get
            Return _AKTEST24_C01TEXTEVALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property C01TEXTEID_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _C01TEXTEID_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps a raw row in the typed row view; the cast requires the inner row to be an AKTEST24Row,
    ''' so a row of any other table throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST24RowView(Me, CType(innerRow, AKTEST24Table.AKTEST24Row))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(AKTEST24RowView)
        End Get
    End Property


    ''' <summary>
    ''' Typed table "AKTEST24" with the key column PKEY, the reference columns REFPKEY and
    ''' REFPKEYMAIN, IDX and the text value C01TEXTEVALUE. Only the constructor that takes a parent
    ''' AKTE table builds the C01TEXTEID child table and its relation.
    ''' </summary>
    Public Class AKTEST24Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly C01TEXTEVALUEColumn As ModelColumn(Of String)
#End Region 'Columns

        ''' <summary>
        ''' Used by Clone: creates and adds the same columns as the parent-table constructor, but
        ''' builds no child tables and no AKTEST24_C01TEXTEID relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST24")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            C01TEXTEVALUEColumn = New ModelColumn(Of String)("C01TEXTEVALUE")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters here. The columns are added before CreateRelation looks up PKEY by name,
        ''' and CreateChildTables runs before it so that the C01TEXTEID table's REFPKEY column can
        ''' be found. InitClass runs last, once the columns, the child table and the relation all
        ''' exist.
        ''' </summary>
        Public Sub New(parentTable As AKTEView.AKTETable)
            MyBase.New("AKTEST24", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            C01TEXTEVALUEColumn = New ModelColumn(Of String)("C01TEXTEVALUE")

            AddColumns()
            CreateChildTables()
            ' Relates each AKTEST24 row's PKEY to the C01TEXTEID rows whose REFPKEY holds the same
            ' value; C01TEXTEID_Row searches on the same pair of columns through its REFPKEY
            ' index.
            MyBase.CreateRelation("AKTEST24_C01TEXTEID", MyBase.Columns.Column("PKEY"), MyBase.Column("C01TEXTEID", "REFPKEY"), True)

            InitClass()
        End Sub

        ''' <summary>
        ''' Hands a freshly built, column-only table to InitClone and returns whatever InitClone
        ''' returns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New AKTEST24Table())
        End Function

        ''' <summary>
        ''' The table's Columns collection receives the columns in this order: PKEY, REFPKEY,
        ''' REFPKEYMAIN, IDX, C01TEXTEVALUE.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)

            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(C01TEXTEVALUEColumn)

        End Sub

        ''' <summary>
        ''' Overridable, so a derived table can build a different set of child tables; here the
        ''' C01TEXTEID table is constructed with this table as its parent.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim dChildTable As ObroFen.Data.Specialized.ModelTable

            dChildTable = New AKTEST24View.C01TEXTEIDTable(Me)
        End Sub

        ''' <summary>
        ''' Chooses the view constructor from the runtime type of parentRow. With no parent row, the
        ''' view covers this whole table. AKTE and AKTEST24 rows, whether row views or plain rows,
        ''' give a view tied to that row and parentRelation. Row views are tested before plain rows
        ''' within each pair.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST24View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST24View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST24View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST24RowView Then
                Return New AKTEST24View(CType(parentRow, AKTEST24RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST24Row Then
                Return New AKTEST24View(CType(parentRow, AKTEST24Row), parentRelation)
            Else
                ' Any other parent row type falls back to the base class's CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary-key column, so every row made through
        ''' NewRow already has PKEY set when it is returned.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New AKTEST24Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST24Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as the Data kind, whereas C01TEXTEIDTable reports the View kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Data
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property casts the owning container to AKTEST24Table and reads or writes
        ''' through that table's column object, so the row must belong to an AKTEST24Table or the
        ''' cast throws.
        ''' </summary>
        Public Class AKTEST24Row
            Inherits ObroFen.Data.ModelRow

#Region "Konstruktor"
            Public Sub New(table As AKTEST24Table)
                MyBase.New(table)


            End Sub

#End Region

#Region " Adapterspezifsches "

#Region " Spaltendefinitionen "


#Region "Spalte PKEY"
            ''' <summary>
            ''' InitRow sets PKEY when the row is made. Changing it later means C01TEXTEID_Row no
            ''' longer finds child rows whose REFPKEY holds the old value; instead it creates a new
            ''' child row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(CType(MyBase._container, AKTEST24Table).PKEYColumn)
                End Get
                Set
                    Me.Set(CType(MyBase._container, AKTEST24Table).PKEYColumn, value)
                End Set
            End Property
#End Region

#Region "Spalte REFPKEY"
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(MyBase._container, AKTEST24Table).REFPKEYColumn)
                End Get
                Set
                    Me.Set(CType(MyBase._container, AKTEST24Table).REFPKEYColumn, value)
                End Set
            End Property
#End Region

#Region "Spalte REFPKEYMAIN"
            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(MyBase._container, AKTEST24Table).REFPKEYMAINColumn)
                End Get
                Set
                    Me.Set(CType(MyBase._container, AKTEST24Table).REFPKEYMAINColumn, value)
                End Set
            End Property
#End Region

#Region "Spalte IDX"
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(MyBase._container, AKTEST24Table).IDXColumn)
                End Get
                Set
                    Me.Set(CType(MyBase._container, AKTEST24Table).IDXColumn, value)
                End Set
            End Property
#End Region

#Region "Spalte C01TEXTEVALUE"
            Public Property C01TEXTEVALUE As String
                Get
                    Return Me.Get(CType(MyBase._container, AKTEST24Table).C01TEXTEVALUEColumn)
                End Get
                Set
                    Me.Set(CType(MyBase._container, AKTEST24Table).C01TEXTEVALUEColumn, value)
                End Set
            End Property
#End Region


#End Region '" Spaltendefinitionen "

#Region "Navigation Child Rows"

#Region "Navigation First-Child-Table(C01TEXTEID)"

            '      A-C 04.11.20 Neu Unterstützung für Navigation nur 1 Child-Row
            Public ReadOnly Property C01TEXTEID_Row As AKTEST24View.C01TEXTEIDTable.C01TEXTEIDRow
                Get
                    ' Returns the C01TEXTEID row attached to this row. The child table is fetched
                    ' by name, and its REFPKEY index yields the rows whose REFPKEY equals this
                    ' row's PKEY. The first match is returned even when several match. When none
                    ' matches, a new row is created with a fresh GUID as PKEY and this row's PKEY
                    ' as REFPKEY, and it is added to the child table. Merely reading this
                    ' property, or C01TEXTEID or C01TEXTEID_DESC, can therefore add a row.
                    Dim result As AKTEST24View.C01TEXTEIDTable.C01TEXTEIDRow

                    Dim tblC01TEXTEID As AKTEST24View.C01TEXTEIDTable = DirectCast(MyBase.GetSafeChildTableProperties("C01TEXTEID"), AKTEST24View.C01TEXTEIDTable)
                    Dim refIndex = tblC01TEXTEID.IndexContainer.GetIndex(tblC01TEXTEID.REFPKEYColumn)
                    Dim childrows = refIndex.Rows(PKEY)

                    If childrows.Count <> 0 Then
                        result = DirectCast(childrows(0), AKTEST24View.C01TEXTEIDTable.C01TEXTEIDRow)
                    Else
                        result = tblC01TEXTEID.NewRow
                        ' NewRow has already put the RowIdentifier into PKEY through InitRow; this
                        ' line overwrites it with a GUID in "N" format, which is 32 hex digits
                        ' without hyphens.
                        result.PKEY = Guid.NewGuid.ToString("N")

                        ' REFPKEY must equal the parent's PKEY, otherwise the index lookup above
                        ' would not match this row on a later read, and the relation would not
                        ' link it.
                        result.REFPKEY = PKEY
                        tblC01TEXTEID.AddRow(result)
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Reads the child's VALUEDB, which the view exposes under the display name
            ''' "C01TEXTEID".
            ''' </summary>
            Public Property C01TEXTEID As String
                Get
                    Return C01TEXTEID_Row.VALUEDB
                End Get
                Set(Value As String)
                    ' With evaluates C01TEXTEID_Row once, so the comparison and all four
                    ' assignments act on the same child row, which is created first if none
                    ' exists. A value that Compare.String judges equal to the current VALUEDB
                    ' writes nothing, so VALUE1 and VALUE2 also stay as they are. Example: VALUEDB
                    ' is "A" and "B" is assigned, so VALUEDB and VALUE become "B" and VALUE1 and
                    ' VALUE2 become Nothing; assigning "B" again writes nothing.
                    With Me.C01TEXTEID_Row
                        '     M-C 09.11.20 ID VALUE1 und VALUE2 löschen
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing

                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE. The C01TEXTEID setter gives VALUE the same text as VALUEDB, but the
            ''' two can differ once VALUE is written directly on the child row.
            ''' </summary>
            ReadOnly Property C01TEXTEID_DESC() As String
                Get
                    Return Me.C01TEXTEID_Row.VALUE
                End Get
            End Property

#End Region '"Navigation First-Child-Table(C01TEXTEID)"
#End Region '"Navigation Child Rows"

#End Region '" Adapterspezifisches "

        End Class



    End Class

    ''' <summary>
    ''' Typed child table "C01TEXTEID" holding PKEY, REFPKEY (related to the parent's PKEY), IDX and
    ''' several VALUE columns. Unlike AKTEST24Table, it builds no child tables or relations of its
    ''' own, and it reports itself as the View kind.
    ''' </summary>
    Public Class C01TEXTEIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
#End Region 'Columns

        ''' <summary>
        ''' Used by Clone; it creates exactly the same column set as the parent-table constructor
        ''' below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("C01TEXTEID")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Builds the same columns as the parameterless form but passes parentTable to the base;
        ''' AKTEST24Table.CreateChildTables calls this constructor.
        ''' </summary>
        Public Sub New(parentTable As AKTEST24View.AKTEST24Table)
            MyBase.New("C01TEXTEID", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            VALUE1Column = New ModelColumn(Of String)("VALUE1")
            VALUE2Column = New ModelColumn(Of String)("VALUE2")

            AddColumns()
            InitClass()

        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New C01TEXTEIDTable())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Tags VALUE1 with the extended property "ColFunction" set to "ID1", and VALUE2 with
            ' "ID2". These are the two columns that the AKTEST24Row.C01TEXTEID setter clears when
            ' the value changes.
            VALUE1Column.ExtendedProperties("ColFunction") = "ID1"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "ID2"
        End Sub

        ''' <summary>
        ''' Same keying as AKTEST24Table: the RowIdentifier becomes PKEY. AKTEST24Row.C01TEXTEID_Row
        ''' then replaces it with a GUID for the rows it creates.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New C01TEXTEIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(C01TEXTEIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.View
            End Get
        End Property

        ''' <summary>
        ''' Typed child row; each property casts the container to C01TEXTEIDTable, so the row must
        ''' belong to that table type.
        ''' </summary>
        Public Class C01TEXTEIDRow
            Inherits ObroFen.Data.ModelRow

#Region "Spalten"
            ' Spalten der Tabelle 

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).PKEYColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).PKEYColumn, newValue)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).REFPKEYColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).REFPKEYColumn, newValue)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).IDXColumn)
                End Get
                Set(newValue As Integer)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).IDXColumn, newValue)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUEFICColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUEFICColumn, newValue)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUEQMODEColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUEQMODEColumn, newValue)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUEINFOCONDPARAMColumn, newValue)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUEDBColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUEDBColumn, newValue)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUE1Column)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUE1Column, newValue)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return Me.Get(CType(MyBase._container, C01TEXTEIDTable).VALUE2Column)
                End Get
                Set(newValue As String)
                    Me.Set(CType(MyBase._container, C01TEXTEIDTable).VALUE2Column, newValue)
                End Set
            End Property

#End Region 'Spalten

#Region "Konstruktor"
            Public Sub New(table As C01TEXTEIDTable)
                MyBase.New(table)
            End Sub
#End Region 'Konstruktor

        End Class

    End Class

#Region "View Row Class"
    ''' <summary>
    ''' Row of the combined view. Every property goes through the column objects of the owning
    ''' AKTEST24View, so the container must be an AKTEST24View and CreateColumns must already have
    ''' filled those columns.
    ''' </summary>
    Public Class AKTEST24RowView
        Inherits ObroFen.Data.ModelRowView

        <System.ComponentModel.DisplayName("C01TEXTEVALUE")>
        Public Property AKTEST24_C01TEXTEVALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).AKTEST24_C01TEXTEVALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).AKTEST24_C01TEXTEVALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The labels follow AKTEST24Row rather than the column names. The VALUE column is labelled
        ''' "C01TEXTEID_DESC", like the row's C01TEXTEID_DESC property that returns VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("C01TEXTEID_DESC")>
        Public Property C01TEXTEID_VALUE() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("C01TEXTEID_VALUEFIC")>
        Public Property C01TEXTEID_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("C01TEXTEID_VALUEQMODE")>
        Public Property C01TEXTEID_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("C01TEXTEID_VALUEINFOCONDPARAM")>
        Public Property C01TEXTEID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled "C01TEXTEID" because it carries VALUEDB, the value that the row's C01TEXTEID
        ''' property reads and writes.
        ''' </summary>
        <System.ComponentModel.DisplayName("C01TEXTEID")>
        Public Property C01TEXTEID_VALUEDB() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("C01TEXTEID_VALUE1")>
        Public Property C01TEXTEID_VALUE1() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("C01TEXTEID_VALUE2")>
        Public Property C01TEXTEID_VALUE2() As String
            Get
                Return Me.Get(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, AKTEST24View).C01TEXTEID_VALUE2Column, value)
            End Set
        End Property


    End Class
#End Region 'View Row Class


End Class
End Namespace
