' Defines typed table classes nested in FRSTView. Each full table builds its own ModelColumn
' objects, registers them with the base ModelTable, and creates rows whose primary key is filled
' from the row's identifier. Both constructors of a table create the columns first and then call
' AddColumns and InitClass, in that order; Clone goes through the protected parameterless
' constructor. NewRow wraps a new typed row in InitRow, and each row property casts the row's
' container back to its owning table type to find the column it hands to Get or Set. The three
' full tables report TableKind.View, while EMPFNAMEPOSTIDTable only receives column field
' declarations here.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.FRST
    Partial Public Class FRSTView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Class BEZPRSNRTable"

        Partial Public Class BEZPRSNRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Clone relies on this protected constructor. It passes only the table name to the
            ''' base constructor and no parent FRSTTable, so a clone starts without the parent link
            ''' that the public constructor sets up.
            ''' </summary>
            Protected Sub New()
                ' The name "BEZPRSNR" passed here must stay in step with the one used in the
                ' public constructor, because the two constructors are written out separately.
                MyBase.New("BEZPRSNR")

                ' The column objects must exist before AddColumns runs, since AddColumns hands
                ' these fields to Columns.Add and would otherwise pass Nothing. PKEY is the only
                ' column of this table flagged IsPKey.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                ' AddColumns runs before InitClass, so InitClass sees a table whose Columns
                ' collection already holds all nine columns and VALUE1's extended property.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This is the constructor for tables that belong to an FRSTTable, passed on to the
            ''' base as parentTable. Apart from that, its body matches the protected constructor
            ''' line for line, so a column added to one must be added to the other as well.
            ''' </summary>
            Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTTable)
                MyBase.New("BEZPRSNR", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The new instance comes from the protected constructor, so it owns freshly built
            ''' column objects rather than this table's. Whatever InitClone returns for that
            ''' instance is the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEZPRSNRTable())
            End Function

            ''' <summary>
            ''' Registers nine columns in a fixed sequence: PKEY first, then REFPKEY, IDX, VALUE,
            ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 last. Both constructors
            ''' call it only after every field is assigned.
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
                ' This runs after VALUE1 has been added to Columns. It gives VALUE1 an extended
                ' property "ColFunction" with the value "PKEY". It is the only extended property
                ' set anywhere in these tables, and C01FELD and C01FELD2 do not set it.
                VALUE1Column.ExtendedProperties("ColFunction") = "PKEY"
            End Sub

            ''' <summary>
            ''' Every row that NewRow creates passes through here. The row's primary-key column is
            ''' set to its RowIdentifier, so a new row already carries a key before the caller sets
            ''' anything.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row is built with Me as its table, which makes this table the row's _container.
            ''' The casts in BEZPRSNRRow's properties depend on that.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BEZPRSNRRow(Me))
            End Function

            ''' <summary>
            ''' This must name the same class that NewRow instantiates, or code that checks RowType
            ''' would expect a different row class than it actually gets.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BEZPRSNRRow)
                End Get
            End Property

            ''' <summary>
            ''' Every table class in this file with a full body reports View here.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row for BEZPRSNRTable. Each property looks up its column by
            ''' casting _container to BEZPRSNRTable, and CType throws InvalidCastException if the
            ''' row belongs to a table of another type.
            ''' </summary>
            Public Class BEZPRSNRRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BEZPRSNRTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' InitRow has already written the key into this column through PrimaryKeyColumn.
                ''' Setting PKEY later overwrites that generated value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes REFPKEY through the base row's Get and Set, using the column
                ''' object this table created.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer-typed column in the table. Its getter and setter go
                ''' through IDXColumn, a ModelColumn(Of Integer), rather than a string column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BEZPRSNRTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The property named VALUE reads through VALUEColumn. Inside the setter, the
                ''' parameter named value is the new value, not the property.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB through its column. Like the other string columns, it
                ''' has no conversion of its own.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is read through the same column object that AddColumns tagged with the
                ''' "ColFunction" extended property.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, BEZPRSNRTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEZPRSNRTable).VALUE1Column, value)
                    End Set
                End Property
            End Class

        End Class

#End Region
#Region "Class C01FELDTable"

        ''' <summary>
        ''' C01FELDTable has the same layout as BEZPRSNRTable plus a VALUE2 column, making ten
        ''' columns. Unlike BEZPRSNRTable, it sets no extended property on any column.
        ''' </summary>
        Public Class C01FELDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so in VB they can be assigned only inside a constructor.
            ''' That is why both constructors repeat every assignment instead of sharing a helper
            ''' method.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            ''' <summary>
            ''' VALUE2Column is the only column this table has beyond the nine of BEZPRSNRTable.
            ''' </summary>
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            ''' <summary>
            ''' Clone uses this protected constructor. It passes "C01FELD" to the base with no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("C01FELD")

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New ModelColumn(Of String)("VALUE1")
                ' VALUE2 must also be created in the public constructor. If one constructor left
                ' it out, that ReadOnly field would stay Nothing and AddColumns would pass Nothing
                ' to Columns.Add.
                VALUE2Column = New ModelColumn(Of String)("VALUE2")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The body matches the protected constructor, and only the base call differs by taking
            ''' the owning FRSTTable.
            ''' </summary>
            Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTTable)
                MyBase.New("C01FELD", parentTable)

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
            ''' The copy gets new column objects from the protected constructor before InitClone
            ''' processes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New C01FELDTable())
            End Function

            ''' <summary>
            ''' Ten Add calls in a fixed order, with VALUE2 appended last after VALUE1.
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
            End Sub

            ''' <summary>
            ''' Fills the primary-key column with the row's RowIdentifier, so rows created by NewRow
            ''' arrive already keyed.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Passing Me makes this table the row's _container, so the casts in C01FELDRow succeed
            ''' for rows made here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New C01FELDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(C01FELDRow)
                End Get
            End Property

            ''' <summary>
            ''' This table is also reported as a view.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Every accessor casts _container to C01FELDTable. A C01FELDRow placed in a table of
            ''' another type would throw on first property access.
            ''' </summary>
            Public Class C01FELDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As C01FELDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is again the one Integer column here, backed by a ModelColumn(Of Integer).
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, C01FELDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, C01FELDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE2 is the accessor this row has that BEZPRSNRRow lacks. It reads through
                ''' VALUE2Column.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, C01FELDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELDTable).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class

#End Region
#Region "Class C01FELD2Table"

        ''' <summary>
        ''' C01FELD2Table declares exactly the same ten columns as C01FELDTable, and only the table
        ''' name passed to the base differs. The two classes share no code, so a change to one has
        ''' to be copied into the other by hand.
        ''' </summary>
        Public Class C01FELD2Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These are ReadOnly, so each one has to be assigned in both constructors below.
            ''' </summary>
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

            ''' <summary>
            ''' Clone uses this protected constructor. It supplies only "C01FELD2" and no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("C01FELD2")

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
                ' Column creation must come before this call, and AddColumns must come before
                ' InitClass, the same ordering the other tables follow.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to the given FRSTTable. The rest of the body duplicates the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(parentTable As PO7DataClassLibrary.BaseTypes.P6.FRST.FRSTView.FRSTTable)
                MyBase.New("C01FELD2", parentTable)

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
            ''' Returns InitClone's result for a fresh C01FELD2Table with its own column objects.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New C01FELD2Table())
            End Function

            ''' <summary>
            ''' Ten columns are registered in the same sequence as in C01FELDTable, with PKEY first
            ''' and VALUE2 last.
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
            End Sub

            ''' <summary>
            ''' The new row's primary key is set to its RowIdentifier before the row is returned to
            ''' the caller.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The new C01FELD2Row is bound to this table as its container before InitRow keys it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New C01FELD2Row(Me))
            End Function

            ''' <summary>
            ''' This matches the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(C01FELD2Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports View, like the other two full tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' The properties resolve columns by casting _container to C01FELD2Table. A container
            ''' of any other type makes the cast throw.
            ''' </summary>
            Public Class C01FELD2Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As C01FELD2Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The Integer accessor goes through IDXColumn.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, C01FELD2Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, C01FELD2Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE2 is read and written through the VALUE2Column created in both
                ''' constructors.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](CType(_container, C01FELD2Table).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, C01FELD2Table).VALUE2Column, value)
                    End Set
                End Property
            End Class

        End Class

#End Region
#Region "Class EMPFNAMEPOSTIDTable"

        Partial Public Class EMPFNAMEPOSTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Only column fields are given for this table in this file. It has eight of them,
            ''' ending at VALUEDB, with no VALUE1 or VALUE2. Being ReadOnly, they can be assigned
            ''' only inside a constructor of this class.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        End Class

#End Region
    End Class
End Namespace
