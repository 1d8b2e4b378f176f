' Defines three configuration tables nested in LKOSView. Each table is built from typed
' ModelColumn fields and has a matching row class with strongly typed accessors. Two tables share
' a thirteen-column layout: a key, a parent reference and an integer index, then an ID group and a
' VALUE group of five string columns each. UZTable keeps only the key, reference, index and VALUE
' group. Each constructor follows the same order: it passes the table name to the base, registers
' the column fields in Columns in declaration order, and runs InitClass last. NewRow builds the
' typed row around its table and passes it through InitRow, which seeds the primary key with the
' row's RowIdentifier; every accessor then reads and writes through the owning table's column
' objects.
Option Explicit On
Option Infer On

Imports ObroFen
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.LKOS
Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView

    Public Partial Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column fields are per-instance ReadOnly objects created by field initializers. VB runs
        ''' these right after MyBase.New and before the rest of the constructor body, so they
        ''' already exist when AddColumns registers them. PKEY is the only column flagged IsPKey,
        ''' the string columns default to Nothing, and none carries a filter.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only non-string column in this table, and it declares 0 rather than Nothing
        ''' as its default.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        ''' <summary>
        ''' ID through IDDB form one group of five string columns; the VALUE columns below repeat
        ''' the same five suffixes.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Hands the table name and the owning LKOSTable to the base constructor. AddColumns must
        ''' run before InitClass so that the Columns collection is complete when InitClass starts.
        ''' </summary>
        Public Sub New(parentTable As LKOSTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone creates an empty instance through the parameterless constructor, which receives no
        ''' parent table, and returns whatever the base InitClone produces from it; the new instance
        ''' gets its own column objects from its field initializers.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Registration order fixes the column order in Columns: key, reference, index, then the ID
        ''' group and the VALUE group. A new column field also needs an Add here, or it never
        ''' appears in Columns.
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
        ''' NewRow calls this on every freshly built row. It writes the row's own RowIdentifier into
        ''' the primary key column, so a new row holds a key value before any caller touches it. It
        ''' returns the same row, so NewRow can hand it straight back.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Binds a new typed row to this table and routes it through InitRow. A row created
        ''' directly with New USERDATAENIDBERRow skips that key seeding.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class; it matches the type NewRow creates, and the two should
        ''' change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies the table as configuration data; the other two tables here report the same
        ''' kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Config
            End Get
        End Property

        ''' <summary>
        ''' Typed view of one row. Each property casts the row's _container to this table type and
        ''' reads or writes through that table's column field, so values are addressed by column
        ''' object rather than by column name.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Right after NewRow this property carries the key InitRow seeded; assigning it
            ''' replaces that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    ' DirectCast throws InvalidCastException if _container is not a
                    ' USERDATAENIDBERTable, so the row only works while it is attached to the
                    ' table type that created it.
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX stays an Integer from column to property; a caller that assigns Nothing stores
            ''' 0, because VB converts Nothing to the type's default.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID and the four ID-suffixed properties below map one to one onto the ID group of
            ''' columns.
            ''' </summary>
            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Inside this setter, VB's case-insensitive names make value refer to the setter
            ''' parameter, not to the VALUE property, so the line stores the incoming string rather
            ''' than recursing.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB maps to the last column that AddColumns registers.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Uses the same thirteen-column layout as USERDATAENIDBERTable under its own table name, with
    ''' a protected parameterless constructor next to the one that takes the parent LKOSTable.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These column objects belong to this table type. Rows of this table cast their container
        ''' to USERDATZUIDBERTable and use these fields, never those of the first table.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Clone uses this constructor. It names the table without a parent and then runs the same
        ''' AddColumns-then-InitClass sequence as the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor for a table attached to its parent LKOSTable. It keeps the same
        ''' order, so Columns is filled before InitClass runs.
        ''' </summary>
        Public Sub New(parentTable As LKOSTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the protected parameterless constructor with fresh column fields
        ''' and no parent passed in; InitClone's result is returned unchanged.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Uses the same registration order as the first table, so matching columns sit at the same
        ''' positions in both tables.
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
        ''' Gives each new row its RowIdentifier as the primary key value, exactly as the other two
        ''' tables do.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Wraps a new USERDATZUIDBERRow around this table and seeds its key through InitRow before
        ''' returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Also reports Config, so all three tables here fall under the same table kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Config
            End Get
        End Property

        ''' <summary>
        ''' Row class for this table. Its accessors cast _container to USERDATZUIDBERTable, so a
        ''' USERDATAENIDBERTable container makes every property throw.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is a plain string column with no key flag and no filter; nothing here checks
            ''' that it matches any other row's key.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter accepts only an Integer, so the column never receives a string or Nothing
            ''' through this property.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ID group here mirrors the first table's ID group column for column.
            ''' </summary>
            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the first row class, value in this setter is the parameter, so the incoming
            ''' string is stored.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the final accessor and the final column registered for this table.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Public Partial Class UZTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' UZ keeps the key, reference and index columns plus the VALUE group, with no ID group, so
        ''' its table registers eight columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Clone uses this parameterless constructor; it passes only the table name and then fills
        ''' Columns before InitClass, like the other constructors.
        ''' </summary>
        Protected Sub New()
            MyBase.New("UZ")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches the table to its parent LKOSTable with the same AddColumns-then-InitClass
        ''' order.
        ''' </summary>
        Public Sub New(parentTable As LKOSTable)
            MyBase.New("UZ", parentTable)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is a fresh UZTable from the protected constructor, with its own eight column
        ''' objects, handed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New UZTable)
        End Function

        ''' <summary>
        ''' Eight registrations in declaration order: key, reference, index, then the five VALUE
        ''' columns.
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
        ''' Seeds the key column with the row's RowIdentifier, as the other tables do.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>
        ''' Builds a UZRow bound to this table and seeds its key through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New UZRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UZRow)
            End Get
        End Property

        ''' <summary>
        ''' UZ is a configuration table as well.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Config
            End Get
        End Property

        Public Partial Class UZRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The constructor only binds the row to its table; the key is seeded in InitRow, which
            ''' only NewRow calls.
            ''' </summary>
            Public Sub New(table As UZTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' The cast targets UZTable, so this row cannot read its values through either
                    ' of the wider tables' columns.
                    Return [Get](DirectCast(_container, UZTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, UZTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, UZTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, UZTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The column default for IDX is 0, and any value written here is an Integer.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, UZTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, UZTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUE accessors here use the same column names as in the wider tables, but they
            ''' resolve against UZTable's own column objects.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, UZTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, UZTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEQMODE is the last accessor declared in UZRow.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, UZTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, UZTable).VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
