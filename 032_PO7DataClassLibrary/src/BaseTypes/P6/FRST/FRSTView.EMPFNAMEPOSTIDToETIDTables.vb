Namespace BaseTypes.P6.FRST
Partial Public Class FRSTView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class EMPFNAMEPOSTIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Typed row for the EMPFNAMEPOSTID table. Each property gets its column by casting the
        ''' row's _container to EMPFNAMEPOSTIDTable. It then passes that column object to the base
        ''' Get(Of T) or Set(Of T). A row whose container is a different table type fails that cast
        ''' on the first property access, so it never reads a column from the wrong table.
        ''' </summary>
        Public Class EMPFNAMEPOSTIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Rows are normally created by the table's NewRow, which passes itself in here. The
            ''' table given here becomes the container that every property below casts back to
            ''' EMPFNAMEPOSTIDTable, so it must be an EMPFNAMEPOSTIDTable.
            ''' </summary>
            Public Sub New(table As EMPFNAMEPOSTIDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Primary key of the row. NewRow has already filled it with the row's RowIdentifier,
            ''' so setting it afterwards replaces that generated value rather than supplying the
            ''' first one.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' This is the row's only Integer property. Get and Set use Integer as the type
            ''' argument to match the ModelColumn(Of Integer) that the table constructors build for
            ''' IDX; the string properties use String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTIDTable), EMPFNAMEPOSTIDTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Protected parameterless constructor, called by Clone. It builds the same eight columns
        ''' as the public constructor but passes only the table name to the base. The columns must
        ''' be created before AddColumns runs, otherwise Nothing would be added to the collection.
        ''' InitClass is called last so that it runs with the full column set already registered.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EMPFNAMEPOSTID")
            ' IsPKey is set only on this column. Each column gets an empty ModelColumnFilter
            ' array, so none of them is created with any filter.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' IDX is built with 0 as its second argument, while every string column gets Nothing
            ' in that position.
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that passes the parent FRSTTable to the base along with the table
        ''' name. Its column setup repeats the parameterless constructor line for line. When a
        ''' column is added or changed, both constructors must be edited the same way, or cloned
        ''' tables will differ from the originals.
        ''' </summary>
        Public Sub New(parentTable As FRSTTable)
            MyBase.New("EMPFNAMEPOSTID", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates a fresh instance through the protected parameterless constructor, so the copy
        ''' gets its own newly built column objects. It then hands that instance to InitClone and
        ''' returns the result as the base ModelTable type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EMPFNAMEPOSTIDTable)
        End Function

        ''' <summary>
        ''' Registers the column fields in a fixed order: PKEY, REFPKEY, IDX, and then the VALUE
        ''' columns. That order becomes the order of the base Columns collection. A column created
        ''' in a constructor but not added here would not be part of the table. Both constructors
        ''' call this method after all fields are assigned.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Writes the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn,
        ''' then returns the same row object. For example, a new row whose RowIdentifier is R leaves
        ''' NewRow with R already stored in that column.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Pairs creating a row with InitRow, so a row from here always comes back with its key
        ''' already filled. The row class constructed here must stay in step with RowType below.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New EMPFNAMEPOSTIDRow(Me))
        End Function

        ''' <summary>
        ''' Reports the nested row class. NewRow constructs this same type, so a change to one
        ''' requires the same change to the other.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EMPFNAMEPOSTIDRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies the table as a ValueList. All three tables in this file return this same
        ''' kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ValueList
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Table for EMPFNAMEPOSTNR. It has the same column layout as EMPFNAMEPOSTID plus a ninth
    ''' string column, VALUE1. Its column fields are ReadOnly, so they can be assigned only in the
    ''' constructors, and both constructors assign all nine before calling AddColumns and InitClass.
    ''' </summary>
    Public Class EMPFNAMEPOSTNRTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The fields are public so the row class can pass the column objects straight to Get and
        ''' Set. InitRow instead goes through the base PrimaryKeyColumn.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' This column is added here but not in EMPFNAMEPOSTIDTable. AddColumns also gives it a
        ''' "ColFunction" extended property, which none of the other columns in this file receive.
        ''' </summary>
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Typed row for EMPFNAMEPOSTNRTable. It follows the same pattern as the other row classes,
        ''' but every property casts _container to EMPFNAMEPOSTNRTable. A row created for another
        ''' table type fails that cast when any property is used.
        ''' </summary>
        Public Class EMPFNAMEPOSTNRRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' NewRow passes the owning table in here. The properties rely on that container being
            ''' an EMPFNAMEPOSTNRTable.
            ''' </summary>
            Public Sub New(table As EMPFNAMEPOSTNRTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Holds the key that InitRow fills from the row identifier when the table creates the
            ''' row.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Integer counterpart of IDX in the first table. It is read and written with Integer
            ''' as the type argument to match its ModelColumn(Of Integer).
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 reads and writes through VALUE1Column, the column that AddColumns tags with
            ''' ColFunction "PKEY". The property itself does nothing different from the other string
            ''' properties.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, EMPFNAMEPOSTNRTable), EMPFNAMEPOSTNRTable).VALUE1Column, Value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Parameterless constructor used by Clone. It has the same structure as the EMPFNAMEPOSTID
        ''' version, with VALUE1Column created as the ninth column. Every ReadOnly field must be
        ''' assigned before AddColumns runs, because AddColumns adds the fields as they are at that
        ''' point.
        ''' </summary>
        Protected Sub New()
            MyBase.New("EMPFNAMEPOSTNR")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that takes the parent FRSTTable. Its column list must match the
        ''' parameterless constructor, including VALUE1Column, so that a clone has the same columns
        ''' and the same ColFunction entry.
        ''' </summary>
        Public Sub New(parentTable As FRSTTable)
            MyBase.New("EMPFNAMEPOSTNR", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clones through the protected constructor. Because that constructor also calls
        ''' AddColumns, the new instance gets the ColFunction entry on its own VALUE1 column before
        ''' InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New EMPFNAMEPOSTNRTable)
        End Function

        ''' <summary>
        ''' Adds the nine columns in declaration order. After that, it sets an extended property on
        ''' VALUE1Column, once the column is already in the collection.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
            ' The "ColFunction" entry with the value "PKEY" is set only on this table's VALUE1
            ' column. ETIDTable builds a VALUE1 column the same way, but its AddColumns sets no
            ' extended property, so the two VALUE1 columns differ only in this entry. This line
            ' runs for both constructors and therefore for clones as well.
            VALUE1Column.ExtendedProperties("ColFunction") = "PKEY"
        End Sub

        ''' <summary>
        ''' Stores the row's RowIdentifier in the base PrimaryKeyColumn and returns the row
        ''' unchanged apart from that value. This is the same logic as in the other two tables.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds an EMPFNAMEPOSTNRRow bound to this table and passes it through InitRow, so the
        ''' key is set before the caller receives the row.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New EMPFNAMEPOSTNRRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EMPFNAMEPOSTNRRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports the ValueList kind, as both other tables in this file do.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ValueList
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Table for ETID. It has the same nine columns as EMPFNAMEPOSTNRTable and is built in the same
    ''' order, but AddColumns adds no ColFunction entry to VALUE1. Its ReadOnly column fields are
    ''' assigned in both constructors before AddColumns and InitClass run.
    ''' </summary>
    Public Class ETIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Typed row for ETIDTable. Every property casts _container to ETIDTable before reading or
        ''' writing, so the row only works inside an ETIDTable.
        ''' </summary>
        Public Class ETIDRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table passed in here is the container that all of this row's properties cast
            ''' back to ETIDTable.
            ''' </summary>
            Public Sub New(table As ETIDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Key column value. NewRow sets it from the row identifier, and assigning it later
            ''' overwrites that value.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).PKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).REFPKEYColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(CType(_container, ETIDTable), ETIDTable).IDXColumn)
                End Get
                Set
                    Me.Set(Of Integer)(DirectCast(CType(_container, ETIDTable), ETIDTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes VALUE1Column. Unlike the EMPFNAMEPOSTNR table, this table gives
            ''' that column no extended property.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUE1Column)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(CType(_container, ETIDTable), ETIDTable).VALUE1Column, Value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Parameterless constructor that Clone relies on. It builds the nine columns with only the
        ''' table name passed to the base, then calls AddColumns and InitClass in that order, so
        ''' InitClass runs with every column registered.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ETID")
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor that takes the parent table. Its column setup must stay identical to
        ''' the parameterless constructor so that clones match the original.
        ''' </summary>
        Public Sub New(parentTable As FRSTTable)
            MyBase.New("ETID", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the copy through the protected constructor, which gives it fresh column objects,
        ''' and lets InitClone finish the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ETIDTable)
        End Function

        ''' <summary>
        ''' Adds the nine columns in the same order as EMPFNAMEPOSTNRTable but sets no ColFunction
        ''' entry afterwards. This one line is the only difference between the two tables' column
        ''' setup.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
            MyBase.Columns.Add(VALUE1Column)
        End Sub

        ''' <summary>
        ''' Copies RowIdentifier into the base PrimaryKeyColumn so that each new ETID row starts
        ''' with a key value.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates an ETIDRow bound to this table and runs InitRow on it before returning it to the
        ''' caller.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New ETIDRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row class that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ETIDRow)
            End Get
        End Property

        ''' <summary>
        ''' ValueList, the same kind that both other tables in this file report.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ValueList
            End Get
        End Property
    End Class

    Partial Public Class FRINSTTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class

End Class
End Namespace
