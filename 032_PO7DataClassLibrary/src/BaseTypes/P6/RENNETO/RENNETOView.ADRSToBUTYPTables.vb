' Defines typed model tables nested in RENNETOView, each pairing a set of named, typed column
' objects with a row class whose properties read and write values through those columns. A table
' is built by passing its name, and in the public constructor a RENNETOTable parent, to the base
' ModelTable constructor; AddColumns then registers the column fields, and InitClass runs last. In
' ADRSTable, BEAIDTable and BUTYPTable, NewRow creates the table's own row type and InitRow copies
' the row's RowIdentifier into the primary-key column. Row properties cast their container back to
' the owning table type to reach the column fields, so a row only works inside the table type it
' was built for.
Imports PatConstants
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.RENNETO
Partial Public Class RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ABRCDTable
        Inherits ObroFen.Data.Specialized.ModelTable


        Partial Public Class ABRCDRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Each ABRCDRow property reads or writes through the ABRCDTable column field of the
            ''' same name, which it reaches by casting _container with DirectCast. A row whose
            ''' container is not an ABRCDTable throws InvalidCastException here. A Nothing container
            ''' casts to Nothing and then fails with NullReferenceException when the column field is
            ''' read.
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ABRCDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ABRCDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ABRCDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ABRCDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ABRCDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ABRCDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 follows the same pattern as the other properties and adds nothing beyond the
            ''' column it targets.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ABRCDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ABRCDTable).VALUE1Column, value)
                End Set
            End Property
        End Class

    End Class
    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These are instance fields, so each table object gets its own column instances.
        ''' AddColumns registers these exact instances, and the row properties look values up by the
        ''' same field objects. Only PKEYColumn is flagged IsPKey, which makes it the single key
        ''' column among the eight.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only Integer column and is created with 0 rather than Nothing, so its row
        ''' property returns an Integer value type instead of a string that may be Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' This parameterless constructor is only reached through Clone, so the table it builds has
        ''' no RENNETOTable parent.
        ''' </summary>
        Protected Sub New()
            ' VB runs instance field initializers after the MyBase.New call, so every column field
            ' is already constructed by the time AddColumns runs on the next line.
            MyBase.New("ADRS")
            ' AddColumns comes before InitClass, so whatever InitClass does sees a table with all
            ' eight columns registered.
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>Creates a new ADRSTable based on RENNETOTable.</summary>
        ''' <param name="parentTable">The RENNETOTable.</param>
        Public Sub New(parentTable As RENNETOTable)
            ' This is the only public way to create the table, and it ties the table to its
            ' RENNETOTable parent under the name "ADRS".
            MyBase.New("ADRS", parentTable)
            ' The steps run in the same order as in the parameterless constructor, so both paths
            ' register an identical column set.
            AddColumns()
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' The clone is built through the parameterless constructor. InitClone therefore receives a
        ''' table that already has all its columns but is not attached to an RENNETOTable by this call.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone is declared to return ObroFen.Data.ModelTable, so callers must cast the result
            ' back to ADRSTable to reach the typed column fields.
            Return InitClone(New ADRSTable())
        End Function

        ''' <summary>
        ''' The order of the Add calls sets the column order of the table: PKEY, REFPKEY, IDX, then
        ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, eight columns in all.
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
        ''' Writes the row's RowIdentifier into the key column through the row's default indexer, so
        ''' a fresh row starts with its key equal to its identifier. PKEY is the only column flagged
        ''' IsPKey in this table, so that is the column set here.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' The row is created with Me as its table and then passed through InitRow before it is
        ''' returned. The return type is ModelRowBase, so a caller needs a cast to ADRSRow to use
        ''' the typed properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Dim result As ObroFen.Data.ModelRow = New ADRSRow(Me)
            Return InitRow(result)
        End Function


        ''' <summary>
        ''' The value reported here has to name the same class that NewRow constructs, ADRSRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSRow)
            End Get
        End Property


        ''' <summary>
        ''' ADRSTable, BEAIDTable and BUTYPTable all report enumTableKind.Views as their kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property



        Partial Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The parameter is typed ADRSTable, so only an ADRSTable can be passed in. That
            ''' matches the DirectCast to ADRSTable in every property getter and setter below.
            ''' </summary>
            Public Sub New(table As ADRSTable)
                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Assigning PKEY replaces the value InitRow copied from RowIdentifier when the row was
            ''' created through NewRow.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The getter and setter use Get(Of Integer) and Set(Of Integer) to match the Integer
            ''' type of IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, ADRSTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, ADRSTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE and the four VALUE-prefixed properties after it differ only in the ADRSTable
            ''' column field they target.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, ADRSTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, ADRSTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class BEAIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' BEAIDTable has the same eight columns as ADRSTable plus VALUE1Column, nine in all, and
        ''' again PKEYColumn is the only one flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' VALUE1Column is the column that sets BEAIDTable apart from ADRSTable and BUTYPTable.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

        ''' <summary>
        ''' This constructor is reached only through Clone and leaves the table without an RENNETOTable
        ''' parent.
        ''' </summary>
        Protected Sub New()
            ' The field initializers have already run by the time this base call returns, so
            ' AddColumns can register every column field.
            MyBase.New("BEAID")
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>Creates a new BEAIDTable based on RENNETOTable.</summary>
        ''' <param name="parentTable">The RENNETOTable.</param>
        Public Sub New(parentTable As RENNETOTable)
            ' The table is created under the name "BEAID" and tied to the given RENNETOTable. The
            ' column steps then run in the same order as in the parameterless constructor.
            MyBase.New("BEAID", parentTable)
            AddColumns()
            Me.InitClass()
        End Sub


        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance already has its nine columns from its constructor, and InitClone
            ' receives it in that state. The result is typed as ObroFen.Data.ModelTable, so
            ' callers cast it back to BEAIDTable.
            Return InitClone(New BEAIDTable())
        End Function

        ''' <summary>
        ''' The column order matches ADRSTable, with VALUE1 appended as the ninth and last column.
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
        End Sub

        ''' <summary>
        ''' The key column receives the row's RowIdentifier, the same key rule used by ADRSTable and
        ''' BUTYPTable.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' NewRow builds a BEAIDRow bound to this table and returns it after InitRow has assigned
        ''' the key.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Dim result As ObroFen.Data.ModelRow = New BEAIDRow(Me)
            Return InitRow(result)
        End Function


        ''' <summary>
        ''' This must name BEAIDRow, the class NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BEAIDRow)
            End Get
        End Property


        ''' <summary>
        ''' BEAIDTable reports the same Views kind as the other two complete tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property



        Partial Public Class BEAIDRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' Only a BEAIDTable can be passed in, which matches the DirectCast to BEAIDTable used
            ''' by every property.
            ''' </summary>
            Public Sub New(table As BEAIDTable)
                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Setting PKEY overwrites the RowIdentifier value that InitRow placed there.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX goes through Get(Of Integer) and Set(Of Integer), matching its Integer column.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BEAIDTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BEAIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 is the only property BEAIDRow has beyond the eight that ADRSRow exposes.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BEAIDTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BEAIDTable).VALUE1Column, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class BUTYPTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' BUTYPTable declares the same eight columns as ADRSTable, with PKEYColumn as the only
        ''' column flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' This constructor is only reached through Clone, so the resulting table has no RENNETOTable
        ''' parent.
        ''' </summary>
        Protected Sub New()
            ' The column fields are initialized after this base call, so AddColumns on the next
            ' line can register them.
            MyBase.New("BUTYP")
            AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>Creates a new BUTYPTable based on RENNETOTable.</summary>
        ''' <param name="parentTable">The RENNETOTable.</param>
        Public Sub New(parentTable As RENNETOTable)
            ' The table is created as "BUTYP" under the given RENNETOTable, followed by the same
            ' AddColumns-then-InitClass order used everywhere in this file.
            MyBase.New("BUTYP", parentTable)
            AddColumns()
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' InitClone receives a BUTYPTable that already holds its eight columns. The return type is
        ''' the base ModelTable, so callers cast it back.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BUTYPTable())
        End Function

        ''' <summary>
        ''' The column order is identical to ADRSTable: PKEY, REFPKEY and IDX first, then the five
        ''' VALUE columns.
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
        ''' The row's RowIdentifier becomes its initial key value, the same as in the other two
        ''' complete tables.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' NewRow creates a BUTYPRow owned by this table and returns it through InitRow, so it
        ''' comes back with its key already set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Dim result As ObroFen.Data.ModelRow = New BUTYPRow(Me)
            Return InitRow(result)
        End Function


        ''' <summary>
        ''' This must stay in step with the BUTYPRow type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BUTYPRow)
            End Get
        End Property


        ''' <summary>
        ''' BUTYPTable is also classed as enumTableKind.Views.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Views
            End Get
        End Property



        Partial Public Class BUTYPRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' The BUTYPTable parameter type matches the DirectCast to BUTYPTable in each property
            ''' below.
            ''' </summary>
            Public Sub New(table As BUTYPTable)
                MyBase.New(table)

            End Sub

            ''' <summary>
            ''' Assigning PKEY replaces the identifier-based value that InitRow set when the row was
            ''' created.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX uses Integer accessors to match the Integer column it reads and writes.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, BUTYPTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, BUTYPTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is the last of the eight BUTYPRow properties, matching the last column that
            ''' AddColumns registers.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BUTYPTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BUTYPTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
    Partial Public Class EWSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' EWSLTable declares the same eight column fields as ADRSTable and BUTYPTable, with
        ''' PKEYColumn flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' This constructor is Protected, so only code inside EWSLTable or a derived type can call
        ''' it. It builds the table as "EWSL" with no RENNETOTable parent, then runs AddColumns and
        ''' InitClass in the same order as the other tables.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EWSL")
            AddColumns()
            Me.InitClass()
        End Sub

    End Class

End Class
End Namespace
