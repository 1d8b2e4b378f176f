' Defines the AUFBREGSL, BERSL and BEZFAKTNR tables nested in RGKOView. Each is a ModelTable with
' its own typed row class, and the row's properties read and write cells through the table's
' public column fields. A table constructor first creates its ModelColumn objects, then registers
' them in Columns through AddColumns, then calls InitClass, so the order in Columns follows the
' order of the Add calls. NewRow builds a row of the table's own row type and passes it through
' InitRow, which stores the row's RowIdentifier in the primary key cell. Clone creates a fresh
' table with the parameterless constructor and hands it to the base InitClone.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGKO

Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    'Tabellenstruktur AUFBREGSL
    Partial Public Class AUFBREGSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'PKEY -> Identifier
        'REFPKEY -> Referenzfeld zur Hauptdaten
        'VALUE -> Funktionsname (Function), z.B. "Zahlen", "Text", "Datum",...
        'VALUEFIC -> Feldbeschreibung
        'VALUEQMODE -> Spaltenbreite der Query
        'VALUEINFOCONDPARAM  -> Hilfs- und Sprachinformatione
        'VALUEDB  -> Feldnamen in der Datenbank (Kann innerhalb der Datenbank geändert werden)

        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            ' Passes the table name and the owning RGKOTable to ModelTable before any column
            ' exists, so the base is set up before the column fields are filled below.
            MyBase.New("AUFBREGSL", parentTable)

            ' PKEY is the only column flagged IsPKey. IDX is the only Integer column, and all the
            ' others hold strings.
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            ' AddColumns reads the column fields, so it must run after they are assigned. Called
            ' earlier, it would pass Nothing for every column.
            AddColumns()

            ' InitClass runs last, once Columns holds all eight columns in their final order.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty table of the same type with the parameterless constructor, so no parent
        ''' table is passed, and lets the base InitClone fill it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New AUFBREGSLTable())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the VALUE columns.
        ''' Reordering these calls changes each column's position in Columns.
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
        ''' Writes the row's RowIdentifier into the primary key cell, so every row made by NewRow
        ''' has a key before the caller sets anything. The same row object that came in is returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a typed row bound to this table and routes it through InitRow, so the caller
        ''' gets an AUFBREGSLRow that already carries its key, typed as ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AUFBREGSLRow(Me))
        End Function

        ''' <summary>
        ''' Names the row class this table produces. It matches the object NewRow builds, so the two
        ''' must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AUFBREGSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as a mapping table, like BERSL and BEZFAKTNR in this class.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Mappingtable
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties are thin wrappers. Each getter and setter casts the container
        ''' to AUFBREGSLTable to reach the matching column field, then goes through the base Get and
        ''' Set.
        ''' </summary>
        Public Class AUFBREGSLRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table. NewRow passes Me here, so the casts in the properties
            ''' find an AUFBREGSLTable.
            ''' </summary>
            Public Sub New(ByVal table As AUFBREGSLTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' After NewRow this already holds the RowIdentifier, and assigning it replaces that
            ''' key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer property, and its type matches the Integer column it reads
            ''' and writes.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, AUFBREGSLTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).VALUEColumn)
                End Get
                Set(value As String)
                    ' Inside this setter, value is the parameter. Because VB names ignore case, it
                    ' shadows the VALUE property, so the new value is written rather than the
                    ' current one being read.
                    [Set](CType(_container, AUFBREGSLTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter writes into the VALUEDB column of the row's own table, not into any
            ''' column shared across tables.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, AUFBREGSLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AUFBREGSLTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    'Tabellenstruktur BERSL
    Public Class BERSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'PKEY -> Identifier
        'REFPKEY -> Referenzfeld zur Hauptdaten
        'VALUE -> Funktionsname (Function), z.B. "Zahlen", "Text", "Datum",...
        'VALUEFIC -> Feldbeschreibung
        'VALUEQMODE -> Spaltenbreite der Query
        'VALUEINFOCONDPARAM  -> Hilfs- und Sprachinformatione
        'VALUEDB  -> Feldnamen in der Datenbank (Kann innerhalb der Datenbank geändert werden)

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Every column field here is a String column except IDXColumn, which is Integer.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Protected parameterless constructor, used by Clone, that builds the same columns without
        ''' a parent table. The column fields are ReadOnly and can only be assigned inside a
        ''' constructor, so the eight assignments are repeated here instead of living in a shared
        ''' helper.
        ''' </summary>
        Protected Sub New()
            ' Only the table name goes to the base here, and no parent RGKOTable is attached.
            MyBase.New("BERSL")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            ' Must follow the assignments above, because AddColumns reads the fields they set.
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor for a table owned by an RGKOTable. Its columns must match those of
        ''' the protected constructor, or a clone would not share the schema of its source.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
            MyBase.New("BERSL", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is created through the protected constructor, so it gets its own new
        ''' ModelColumn objects and no parent. The base InitClone then fills it from this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BERSLTable())
        End Function

        ''' <summary>
        ''' Same order as the column list above. Both constructors rely on this single method, so a
        ''' column added here appears in clones and parented tables alike.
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
        ''' PKEY is the column flagged IsPKey, and each new row receives its RowIdentifier as its
        ''' initial key value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns a BERSLRow already keyed by InitRow, typed as the base ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BERSLRow(Me))
        End Function

        ''' <summary>
        ''' Must stay equal to the class NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BERSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Same table kind as the other two tables in this class.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Mappingtable
            End Get
        End Property

        ''' <summary>
        ''' Row type for BERSLTable. Every property reaches its column by casting the container to
        ''' BERSLTable, so a BERSLRow only works when it belongs to a BERSLTable.
        ''' </summary>
        Public Class BERSLRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' NewRow passes the creating table here, and that table becomes the container the
            ''' properties cast.
            ''' </summary>
            Public Sub New(ByVal table As BERSLTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' The getter returns whatever InitRow stored unless a caller has replaced it.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BERSLTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BERSLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BERSLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BERSLTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer property over the Integer IDX column. All other properties in this row are
            ''' strings.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BERSLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, BERSLTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, BERSLTable).VALUEColumn)
                End Get
                Set(value As String)
                    ' The parameter value shadows the VALUE property inside this setter, so the
                    ' incoming value is what gets stored.
                    [Set](CType(_container, BERSLTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BERSLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BERSLTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BERSLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BERSLTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BERSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BERSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, BERSLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writes the VALUEDB cell of this row through the typed column field.
                    [Set](CType(_container, BERSLTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    'Tabellenstruktur BEZFAKTNR
    Partial Public Class BEZFAKTNRTable
        Inherits ObroFen.Data.Specialized.ModelTable

        'PKEY -> Identifier
        'REFPKEY -> Referenzfeld zur Hauptdaten
        'VALUE -> Boolean "X", wahr oder falsch
        'VALUEFIC -> Feldbeschreibung
        'VALUEQMODE -> Spaltenbreite der Query
        'VALUEINFOCONDPARAM  -> Hilfs- und Sprachinformatione
        'VALUEDB  -> Feldnamen in der Datenbank (Kann innerhalb der Datenbank geändert werden)

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Besides the eight columns the other tables have, this table adds VALUE1 to VALUE13.
        ''' VALUE9 and VALUE11 are Double, and all the rest are String.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)
        Public ReadOnly VALUE9Column As ModelColumn(Of Double)
        Public ReadOnly VALUE10Column As ModelColumn(Of String)
        Public ReadOnly VALUE11Column As ModelColumn(Of Double)
        Public ReadOnly VALUE12Column As ModelColumn(Of String)
        Public ReadOnly VALUE13Column As ModelColumn(Of String)

        ''' <summary>
        ''' Protected parameterless constructor used by Clone. It repeats all twenty-one ReadOnly
        ''' assignments because those fields can only be set inside a constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BEZFAKTNR")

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
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")
            ' VALUE9 is created as a Double column to match its field declaration. VALUE11 below
            ' is the only other Double.
            VALUE9Column = New ModelColumn(Of Double)("VALUE9")
            VALUE10Column = New ModelColumn(Of String)("VALUE10")
            VALUE11Column = New ModelColumn(Of Double)("VALUE11")
            VALUE12Column = New ModelColumn(Of String)("VALUE12")
            VALUE13Column = New ModelColumn(Of String)("VALUE13")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor for use under an RGKOTable. Its column list and types must stay
        ''' identical to the protected constructor, so the schema of a clone matches its source.
        ''' </summary>
        Public Sub New(ByVal parentTable As RGKOTable)
            MyBase.New("BEZFAKTNR", parentTable)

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
            VALUE3Column = New ModelColumn(Of String)("VALUE3")
            VALUE4Column = New ModelColumn(Of String)("VALUE4")
            VALUE5Column = New ModelColumn(Of String)("VALUE5")
            VALUE6Column = New ModelColumn(Of String)("VALUE6")
            VALUE7Column = New ModelColumn(Of String)("VALUE7")
            VALUE8Column = New ModelColumn(Of String)("VALUE8")
            VALUE9Column = New ModelColumn(Of Double)("VALUE9")
            VALUE10Column = New ModelColumn(Of String)("VALUE10")
            VALUE11Column = New ModelColumn(Of Double)("VALUE11")
            VALUE12Column = New ModelColumn(Of String)("VALUE12")
            VALUE13Column = New ModelColumn(Of String)("VALUE13")

            ' Must come after all twenty-one assignments, because AddColumns reads every one of
            ' those fields.
            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is built without a parent through the protected constructor, then filled by the
        ''' base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New BEZFAKTNRTable())
        End Function

        ''' <summary>
        ''' Adds twenty-one columns: the eight shared columns first, then VALUE1 to VALUE13 in
        ''' numeric order. Appending new columns at the end keeps existing positions unchanged.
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
        ''' Stores the row's RowIdentifier in the primary key cell, the same rule the other two
        ''' tables follow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Produces a keyed BEZFAKTNRRow bound to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BEZFAKTNRRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEZFAKTNRRow)
            End Get
        End Property

        ''' <summary>
        ''' Reported as a mapping table, like the other tables in this file.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Mappingtable
            End Get
        End Property

        Partial Public Class BEZFAKTNRRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed here becomes the container, and every property casts it to
            ''' BEZFAKTNRTable.
            ''' </summary>
            Public Sub New(ByVal table As BEZFAKTNRTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' After NewRow, this returns the RowIdentifier placed by InitRow until a caller sets a
            ''' different key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEZFAKTNRTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEZFAKTNRTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the Integer IDX column, so the property type has to stay Integer.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, BEZFAKTNRTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).VALUEColumn)
                End Get
                Set(value As String)
                    ' As in the other row classes, value here is the setter parameter and shadows
                    ' the VALUE property.
                    [Set](CType(_container, BEZFAKTNRTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEZFAKTNRTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEZFAKTNRTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads the VALUEINFOCONDPARAM cell through the typed column field of the owning
            ''' BEZFAKTNRTable.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BEZFAKTNRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEZFAKTNRTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class

End Namespace
