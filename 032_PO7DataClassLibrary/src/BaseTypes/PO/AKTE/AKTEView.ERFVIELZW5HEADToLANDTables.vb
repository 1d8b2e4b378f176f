' Declares, inside the AKTEView model view, four lookup tables and their typed row classes. Each
' table that declares its own columns builds them in its constructors, registers them in a fixed
' order through AddColumns, and then calls InitClass. A parentTable overload ties the table to an
' AKTETable, and Clone reuses the protected parameterless constructor. New rows come from NewRow,
' which wraps a typed row around the table and passes it through InitRow, so the base primary-key
' column holds the row's RowIdentifier. Row properties hold no data of their own; every getter and
' setter goes through the owning table's column fields via Get and Set.
Option Strict Off
Option Explicit On

Imports ObroFen

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ERFVIELZW5HEADTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Copies the row's RowIdentifier into whatever column the base reports as
        ''' PrimaryKeyColumn, then returns the same row object so that NewRow can hand it back in
        ''' one expression. A row built directly with New, instead of through NewRow, skips this
        ''' step and gets no stamped key.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The row constructor binds the row to this table, and then InitRow stamps the key, in
        ''' that order. The result is typed as ModelRowBase, so callers cast it back to
        ''' ERFVIELZW5HEADRow to reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New ERFVIELZW5HEADRow(Me))
        End Function

        ''' <summary>
        ''' Names the same nested class that NewRow constructs; if either one changes, the other
        ''' must change with it or the two will disagree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ERFVIELZW5HEADTable.ERFVIELZW5HEADRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as LookUp, the same kind that each of the other three tables in this
        ''' view returns.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LookUp
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class ERFVIELZW5HEADRow
            Inherits Data.ModelRow

            ''' <summary>
            ''' Every property below casts the base field _container to ERFVIELZW5HEADTable. If
            ''' _container holds any other table type, CType throws InvalidCastException on the
            ''' first property access.
            ''' </summary>
            Sub New(ByVal table As ERFVIELZW5HEADTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The getter and the setter both resolve the column through the container on each
            ''' call, so the row always uses the column objects of the table it currently sits in.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Stored as a plain String; nothing in this accessor checks that the value matches a
            ''' key in any other table.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the only Integer property of the row. Under Option Strict Off, any
            ''' conversion between what Get returns and Integer happens implicitly, and a value that
            ''' cannot convert fails at run time rather than at compile time.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VB names are case-insensitive, so inside the setter the name value refers to the
            ''' accessor parameter, not to this property. The brackets only escape the identifier.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Set receives the string unchanged. Any validation or change tracking happens in the
            ''' base Set, not in this accessor.
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Follows the same Get/Set pattern as the other properties. A Nothing value passes
            ''' straight through to Set.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE3 exist only on this row class. The GEBZAHLER, LAGORT and LAND rows
            ''' end at VALUEDB, so code shared across these tables cannot rely on them.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(CType(_container, ERFVIELZW5HEADTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, ERFVIELZW5HEADTable).VALUE3Column, value)
                End Set
            End Property

        End Class

    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class GEBZAHLERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column handles are public and ReadOnly. They are assigned once per instance in a
        ''' constructor, and the row properties read them back through _container on every access.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column. It is built with 0 as its second argument, where every
        ''' String column gets Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)


        ''' <summary>
        ''' Used by Clone. It passes only the table name to the base, so no parent table is supplied
        ''' on this path.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GEBZAHLER")
            ' Only PKEY is flagged IsPKey, and every column gets an empty ModelColumnFilter array.
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            ' Every field must already be assigned before AddColumns runs, because it adds
            ' whatever the fields hold at that moment; calling it earlier would add Nothing.
            ' InitClass comes after, so it runs with all eight columns registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Repeats the column setup of the protected constructor but hands parentTable to the base.
        ''' A column added to one constructor must also be added to the other and to AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTETable)
            MyBase.New("GEBZAHLER", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh table through the protected constructor and lets the base InitClone fill
        ''' it. Because the column fields are ReadOnly and set in that constructor, the copy has its
        ''' own column objects.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New GEBZAHLERTable())
        End Function

        ''' <summary>
        ''' Columns are added in declaration order. For example, IDX is the third column added and
        ''' VALUEDB the eighth; any code that reads columns by position depends on this order.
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
        ''' For a new row with RowIdentifier r, the cell in the base PrimaryKeyColumn becomes r
        ''' before NewRow returns the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the row already keyed, typed as ModelRowBase; callers cast it to GEBZAHLERRow to
        ''' reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New GEBZAHLERRow(Me))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow builds, GEBZAHLERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(GEBZAHLERTable.GEBZAHLERRow)
            End Get
        End Property

        ''' <summary>
        ''' LookUp, matching the other tables in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LookUp
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class GEBZAHLERRow
            Inherits Data.ModelRow

            ''' <summary>
            ''' Properties cast _container to GEBZAHLERTable. A row whose container is another table
            ''' type throws InvalidCastException on first access.
            ''' </summary>
            Sub New(ByVal table As GEBZAHLERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' If PKEYColumn is the base primary-key column, this setter overwrites the
            ''' RowIdentifier stamped by InitRow. Nothing here prevents two rows from getting the
            ''' same key.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The column was created with 0 rather than Nothing, which sets this property apart
            ''' from the String properties. Conversion to Integer is implicit under Option Strict
            ''' Off.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, GEBZAHLERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In the setter, value is the parameter, not this property; the brackets just escape
            ''' the name.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes go through the table's column on each call; the row keeps no local
            ''' copy.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The last of the eight columns registered by AddColumns, and the last property of
            ''' this row.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, GEBZAHLERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, GEBZAHLERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class LAGORTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same eight-column layout as GEBZAHLERTable. Each handle is created per instance, so two
        ''' LAGORT tables never share column objects.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' The only Integer column, created with 0; the String columns are created with Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)


        ''' <summary>
        ''' Reached through Clone. The base receives only the table name, with no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LAGORT")
            ' PKEY alone carries IsPKey = True.
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            ' AddColumns must follow the assignments above, and InitClass must follow AddColumns,
            ' so that the registered columns are the real objects rather than Nothing.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The public path for building the table under an AKTETable. Its column block must stay
        ''' identical to the protected constructor's.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTETable)
            MyBase.New("LAGORT", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone comes from the protected constructor, with fresh columns, and is then
        ''' completed by the base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New LAGORTTable())
        End Function

        ''' <summary>
        ''' Registration order is fixed: PKEY first, VALUEDB last, eight columns in all.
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
        ''' Writes RowIdentifier into the base PrimaryKeyColumn and returns the row, so NewRow can
        ''' return it directly.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creation and key stamping happen together here; rows built with New LAGORTRow skip the
        ''' stamp.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New LAGORTRow(Me))
        End Function

        ''' <summary>
        ''' Has to agree with the row type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LAGORTTable.LAGORTRow)
            End Get
        End Property

        ''' <summary>
        ''' LookUp, like every other table in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LookUp
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class LAGORTRow
            Inherits Data.ModelRow

            ''' <summary>
            ''' Every accessor casts _container to LAGORTTable, and CType throws
            ''' InvalidCastException if the container is some other type.
            ''' </summary>
            Sub New(ByVal table As LAGORTTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Overwriting PKEY can change the value stamped at creation if PKEY is the primary-key
            ''' column. Uniqueness is not checked here.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The column was built with 0 instead of Nothing. Any conversion to Integer happens
            ''' implicitly under Option Strict Off.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, LAGORTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, LAGORTTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In the setter, value means the parameter, because VB compares names without regard
            ''' to case; the brackets only escape the identifier.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A plain String pass-through with no checks or trimming in this accessor.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the eighth registered column; there are no VALUE1 to VALUE3 properties on
            ''' this row.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, LAGORTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LAGORTTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    Public Class LANDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Public ReadOnly handles, assigned in each constructor and read back by LANDRow through
        ''' _container.
        ''' </summary>
        Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the Integer column and is created with 0; the String columns get Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)


        ''' <summary>
        ''' The protected constructor that Clone uses. It gives the base only the table name, with
        ''' no parent.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LAND")
            ' Only the PKEY column is marked IsPKey, and no column is given any filter.
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            ' The order matters: assign all fields, then AddColumns, then InitClass, so that no
            ' Nothing column gets registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the new table to parentTable through the base constructor. Keep its column list
        ''' in step with the protected constructor and with AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTETable)
            MyBase.New("LAND", parentTable)
            PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New Data.ModelColumnFilter() {})
            IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0, New Data.ModelColumnFilter() {})
            VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New Data.ModelColumnFilter() {})
            VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New Data.ModelColumnFilter() {})
            VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built by the protected constructor and finished by InitClone, so it owns
        ''' separate column objects.
        ''' </summary>
        Public Overrides Function Clone() As Data.ModelTable
            Return InitClone(New LANDTable())
        End Function

        ''' <summary>
        ''' Adds the eight columns in declaration order, which fixes their positions in Columns.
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
        ''' Puts RowIdentifier into the base primary-key column, then returns the same row instance.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The only shown creation path that stamps a key. The result must be cast to LANDRow to
        ''' reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return InitRow(New LANDRow(Me))
        End Function

        ''' <summary>
        ''' Must match the class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LANDTable.LANDRow)
            End Get
        End Property

        ''' <summary>
        ''' LookUp, the same kind as the three other tables in this view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LookUp
            End Get
        End Property

        '''<summary>
        ''' Represents strongly named DataRow class.
        '''</summary>
        Public Class LANDRow
            Inherits Data.ModelRow

            ''' <summary>
            ''' LANDRow accessors cast _container to LANDTable. Any other container type throws
            ''' InvalidCastException at first access.
            ''' </summary>
            Sub New(ByVal table As LANDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Writing this property can replace the key from InitRow if PKEY is the primary-key
            ''' column. Nothing in this accessor stops duplicate keys.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The one Integer property, backed by a column created with 0. Implicit conversion
            ''' applies because of Option Strict Off.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, LANDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, LANDTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Within the setter, value refers to the parameter, not to this property.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The final column in both registration and property order. This row, like the
            ''' GEBZAHLER and LAGORT rows, ends here without VALUE1 to VALUE3.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, LANDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, LANDTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
