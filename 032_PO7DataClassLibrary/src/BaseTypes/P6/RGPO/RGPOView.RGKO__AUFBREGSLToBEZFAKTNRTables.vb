' Defines three table types nested in RGPOView, each a ModelTable with a fixed set of columns.
' Every table is built the same way: the base constructor gets the table name (plus a parent
' RGKO__RGKOTable in the public constructor), AddColumns registers the ReadOnly column fields, and
' InitClass runs last. NewRow creates a typed row and passes it through InitRow, so the primary
' key column already holds the row's RowIdentifier when the caller gets it. In RGKO__AUFBREGSLRow
' and RGKO__BERSLRow, each property reads and writes through the owning table's column field. The
' first two tables share one eight-column layout; the third adds thirteen VALUEn columns, two of
' them Double.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports ObroFen.Data.Helper
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Types
Imports ObroFen.Data.SQL
Imports PatConstants

Namespace BaseTypes.P6.RGPO

Partial Public Class RGPOView

    Inherits ObroFen.Data.Specialized.ModelView

#Region "Partial Class Definition RGKO__AUFBREGSLTable"

    Partial Public Class RGKO__AUFBREGSLTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Parameterless and Protected, so outside code cannot build a table with no parent; Clone
        ''' uses it to make an empty copy that InitClone then fills.
        ''' </summary>
        Protected Sub New()

            MyBase.New("RGKO__AUFBREGSL")

            ' VB runs instance field initializers right after MyBase.New returns, so every column
            ' field below is already constructed when AddColumns adds it. Moving column creation
            ' into a method called later would make AddColumns add Nothing.
            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Public entry point, tying the table to an RGKO__RGKOTable parent. It uses the same table
        ''' name string as the parameterless constructor, so a clone and its source carry the same
        ''' name.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)

            MyBase.New("RGKO__AUFBREGSL", parentTable)

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' The copy is built through the Protected constructor, not the parent-taking one. Any
        ''' parent link on the copy can only come from InitClone. Because the column fields are
        ''' instance fields, the copy gets its own column objects.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGKO__AUFBREGSLTable())
        End Function

        ''' <summary>
        ''' Columns are added in a fixed order: keys first, then IDX, then the VALUE group. Adding a
        ''' new column field has no effect until it is also listed here.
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
        ''' Called by NewRow for every new row. It fills the base class's PrimaryKeyColumn with the
        ''' row's own RowIdentifier, so a fresh row has a key before any user value is set. The same
        ''' row object is returned, allowing the call to wrap the constructor inline.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Declared as ModelRowBase, but the object is always an RGKO__AUFBREGSLRow. Callers can
        ''' cast it to reach the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New RGKO__AUFBREGSLRow(Me))
        End Function

        ''' <summary>
        ''' Gives the base class the concrete row type. It must match the type built in NewRow, or
        ''' code that depends on RowType will disagree with the rows actually created.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGKO__AUFBREGSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as enumTableKind.Data_Only. RGKO__BERSLTable returns the same value,
        ''' while RGKO__BEZFAKTNRTable does not override this and keeps the base value.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Data_Only
            End Get
        End Property

#Region "Nested type: RGKO__AUFBREGSLRow"

        ''' <summary>
        ''' Typed view over one row of RGKO__AUFBREGSLTable. It has one property per column added in
        ''' AddColumns, and each reads or writes through the matching column field of the owning
        ''' table.
        ''' </summary>
        Public Class RGKO__AUFBREGSLRow

            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Takes the concrete table type, so a row of this class can only be created against an
            ''' RGKO__AUFBREGSLTable. The DirectCast calls in the properties depend on that.
            ''' </summary>
            Public Sub New(ByVal table As RGKO__AUFBREGSLTable)

                MyBase.New(table)

            End Sub

            Public Property PKEY() As String
                Get
                    ' DirectCast throws InvalidCastException if _container is not an
                    ' RGKO__AUFBREGSLTable. Since Option Strict is Off, the value from [Get] is
                    ' converted to the property type at run time, and an incompatible value also
                    ' fails here.
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The only Int32 property in this row. Its column's default is 0, not Nothing, so an
            ''' unset IDX reads as 0.
            ''' </summary>
            Public Property IDX() As Int32
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).IDXColumn)
                End Get
                Set(ByVal Value As Int32)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__AUFBREGSLTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region

#Region "Table Columns"

        ''' <summary>
        ''' PKEY is the column flagged IsPKey. The String columns default to Nothing, and each is
        ''' created with an empty ModelColumnFilter array.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' IDX is the one numeric column in this layout, with a default of 0. The Int32 type here
        ''' must match the IDX row property, or the run-time conversion under Option Strict Off can
        ''' fail.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

#End Region

    End Class

#End Region

#Region "Class Definition RGKO__BERSLTable"

    ''' <summary>
    ''' Not declared Partial, unlike the other two tables, so this block is its whole definition. It
    ''' has the same eight columns, constructors and row handling as RGKO__AUFBREGSLTable, differing
    ''' only in table name and row type.
    ''' </summary>
    Public Class RGKO__BERSLTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Used only through Clone from outside code, since it is Protected. It passes the same
        ''' name, RGKO__BERSL, that the parent-taking constructor uses.
        ''' </summary>
        Protected Sub New()

            MyBase.New("RGKO__BERSL")

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Same build order as the other tables: first the base with name and parent, then
        ''' AddColumns, then InitClass. InitClass therefore sees the columns already registered.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)

            MyBase.New("RGKO__BERSL", parentTable)

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Creates the copy through the Protected constructor and lets InitClone fill it. The
        ''' result is returned as ModelTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGKO__BERSLTable())
        End Function

        ''' <summary>
        ''' Matches the AUFBREGSL column list one for one. The two layouts only stay alike if both
        ''' lists are edited together.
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
        ''' Same keying rule as the other tables: the row's RowIdentifier is written into
        ''' PrimaryKeyColumn when NewRow creates the row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Runs InitRow on the row before returning it, so a row from here never lacks its key
        ''' value.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New RGKO__BERSLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGKO__BERSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns Data_Only, the same value as RGKO__AUFBREGSLTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Data_Only
            End Get
        End Property

#Region "Nested type: RGKO__BERSLRow"

        ''' <summary>
        ''' Row accessor for RGKO__BERSLTable. Every property casts _container to RGKO__BERSLTable,
        ''' so a row attached to any other table type throws on first property access.
        ''' </summary>
        Public Class RGKO__BERSLRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RGKO__BERSLTable)

                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Reading PKEY right after NewRow returns the RowIdentifier that InitRow stored,
            ''' provided PrimaryKeyColumn is this PKEY column.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Backed by the Int32 IDX column, which defaults to 0. For example, a row created and
            ''' never assigned an IDX reads 0 here, not Nothing.
            ''' </summary>
            Public Property IDX() As Int32
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).IDXColumn)
                End Get
                Set(ByVal Value As Int32)
                    [Set](DirectCast(_container, RGKO__BERSLTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, RGKO__BERSLTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(_container, RGKO__BERSLTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

#End Region

#Region "Table Columns"

        ''' <summary>
        ''' This table creates its own column objects, separate from RGKO__AUFBREGSLTable's, even
        ''' though the names and defaults are the same.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' Same as the other IDX columns: an Int32 with a default of 0 and no filters.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

#End Region

    End Class

#End Region

#Region "Partial Class Definition RGKO__BEZFAKTNRTable"

    Partial Public Class RGKO__BEZFAKTNRTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same construction pattern as the other tables, under the name RGKO__BEZFAKTNR. Its
        ''' column set is the largest of the three.
        ''' </summary>
        Protected Sub New()

            MyBase.New("RGKO__BEZFAKTNR")

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' The parent type is the same RGKO__RGKOTable as for the other two tables. All three
        ''' attach under the same kind of parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKO__RGKOTable)

            MyBase.New("RGKO__BEZFAKTNR", parentTable)

            AddColumns()
            InitClass()

        End Sub

        ''' <summary>
        ''' Clone copies through the Protected constructor, so the copy gets all twenty-one column
        ''' objects afresh before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGKO__BEZFAKTNRTable())
        End Function

        ''' <summary>
        ''' The first eight Columns.Add calls repeat the shared layout. The VALUE1 to VALUE13
        ''' columns follow in numeric order.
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
            ' VALUE1 to VALUE13 are added after VALUEDB, so they come after the shared eight in
            ' column order. VALUE9 and VALUE11 are Double, and all others are String.
            Columns.Add(VALUE1Column)
            Columns.Add(VALUE2Column)
            Columns.Add(VALUE3Column)
            Columns.Add(VALUE4Column)
            Columns.Add(VALUE5Column)
            Columns.Add(VALUE6Column)
            Columns.Add(VALUE7Column)
            Columns.Add(VALUE8Column)
            Columns.Add(VALUE9Column)
            Columns.Add(VALUE10Column)
            Columns.Add(VALUE11Column)
            Columns.Add(VALUE12Column)
            Columns.Add(VALUE13Column)
        End Sub

        ''' <summary>
        ''' Keys each new row with its RowIdentifier, the same rule as the other two tables.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds an RGKO__BEZFAKTNRRow against this table. As with the others, the row must be
        ''' constructed with its own table type.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New RGKO__BEZFAKTNRRow(Me))
        End Function

        ''' <summary>
        ''' There is no TableKind override after this, so this table keeps whatever TableKind the
        ''' ModelTable base returns, unlike the Data_Only pair above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGKO__BEZFAKTNRRow)
            End Get
        End Property

#Region "Table Columns"

        ''' <summary>
        ''' Declared the same way as the other tables' PKEY columns, with IsPKey set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' VALUE9 is Double with a default of 0, so an unset value reads 0 rather than Nothing,
        ''' unlike its String neighbours.
        ''' </summary>
        Public ReadOnly VALUE9Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE9", 0, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' VALUE11 is the second Double column, also defaulting to 0. A row property for it must
        ''' use Double to avoid a run-time conversion.
        ''' </summary>
        Public ReadOnly VALUE11Column As ModelColumn(Of Double) = New ModelColumn(Of Double)("VALUE11", 0, New ObroFen.Data.ModelColumnFilter() {})

        Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ''' <summary>
        ''' VALUE13 is the last column added by AddColumns, which makes it the final column in this
        ''' table's order.
        ''' </summary>
        Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing, New ObroFen.Data.ModelColumnFilter() {})

#End Region

    End Class

#End Region

End Class

End Namespace
