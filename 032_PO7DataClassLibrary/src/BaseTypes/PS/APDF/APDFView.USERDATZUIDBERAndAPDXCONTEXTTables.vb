' Describes two child tables of an APDF table inside APDFView, plus the column fields and
' constructors of a third, each as a typed column set with a row class over it. Each table's
' column fields are created by instance initializers, registered in a fixed sequence by
' AddColumns, and then InitClass runs, so a table is complete only once its constructor returns.
' New rows come from NewRow, which builds the typed row and has InitRow copy the row's
' RowIdentifier into the primary key column. Every row property reads and writes through the base
' [Get] and [Set], using the column objects of the table instance that owns the row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.APDF
Partial Public Class APDFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Child table named USERDATZUIDBER. Every column needs three things: a field here, an Add call
    ''' in AddColumns and a property in USERDATZUIDBERRow. If the Add call is left out, the column
    ''' is not in Columns, yet the row property still compiles and refers to it.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Only PKEY is flagged IsPKey among this table's columns. These initializers run after
        ''' MyBase.New and before the rest of the constructor body, so each table instance gets its
        ''' own column objects before AddColumns registers them.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only integer column, and its second constructor argument is 0 where the
        ''' string columns pass Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless and protected, so only this class and derived types can build a table
        ''' without a parent; Clone uses it to get a fresh instance. AddColumns has to follow
        ''' MyBase.New, because the column fields are only set once the base constructor returns. It
        ''' comes before InitClass, so InitClass runs with all thirteen columns already registered.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Binds the table to its APDFTable parent under the name USERDATZUIDBER, then takes the
        ''' same two steps as the protected constructor.
        ''' </summary>
        Public Sub New(parentTable As APDFTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty, unparented instance through the protected constructor, with its own
        ''' columns already registered, and hands it to the base InitClone; whatever InitClone
        ''' returns is the clone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Registers each column field with the table in declaration order.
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
        ''' Runs on each row from NewRow: the row's RowIdentifier becomes its primary key value, so
        ''' a new row has a key before any property is set. The same row object that came in is
        ''' returned.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row bound to this table and passes it through InitRow. The declared
        ''' return type is the base row type, so callers cast to USERDATZUIDBERRow to use the typed
        ''' properties.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as a child table, which fits the constructor that takes an APDFTable
        ''' parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row: each property casts the base _container to USERDATZUIDBERTable to reach that
        ''' instance's column objects. A container of any other type would make CType throw
        ''' InvalidCastException.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' After NewRow, PKEY holds the value InitRow copied from RowIdentifier; setting it
            ''' overwrites that key.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only Integer property of this row; every other property goes through a string
            ''' column.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VB is case-insensitive, so the setter parameter value has the same name as the
            ''' property VALUE. Inside the setter, the name refers to the parameter, which shadows
            ''' the property.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' APDXCONTEXT child table: it has no ID* columns and adds VALUE1 and VALUE2, whose columns get
    ''' a ColFunction extended property in AddColumns.
    ''' </summary>
    Public Class APDXCONTEXTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        ''' <summary>
        ''' VALUE1 and VALUE2 are plain string columns when declared; their ColFunction tags are
        ''' attached only when AddColumns runs.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

        ''' <summary>
        ''' Same construction order as USERDATZUIDBERTable: the fields are set after MyBase.New,
        ''' then all ten columns are registered, then InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("APDXCONTEXT")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent-bound constructor for the table when it sits under an APDFTable.
        ''' </summary>
        Public Sub New(parentTable As APDFTable)
            MyBase.New("APDXCONTEXT", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The protected constructor runs AddColumns again, so the clone's own VALUE1 and VALUE2
        ''' columns get their ColFunction tags too.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New APDXCONTEXTTable)
        End Function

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
            ' Stores the string GALBETO under the ColFunction key of VALUE1's extended properties.
            ' Each table instance tags its own column object, because the column fields are per
            ' instance.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Columns.Add(VALUE2Column)
            ' VALUE2 is tagged QMODE under the same key; in this table, VALUE1 and VALUE2 are the
            ' only columns given a ColFunction entry.
            VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
        End Sub

        ''' <summary>
        ''' Same key rule as the other table: each new row has its RowIdentifier written into the
        ''' primary key column.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns an APDXCONTEXTRow typed as the base row; cast it to reach VALUE1 and VALUE2.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New APDXCONTEXTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(APDXCONTEXTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property

        ''' <summary>
        ''' Row type whose properties resolve their columns by casting _container to
        ''' APDXCONTEXTTable. A container of any other table type fails that cast.
        ''' </summary>
        Public Class APDXCONTEXTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As APDXCONTEXTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, APDXCONTEXTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the VALUE1 column; the row code shown here never consults the
            ''' ColFunction tag.
            ''' </summary>
            Public Property VALUE1 As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2 As String
                Get
                    Return [Get](CType(_container, APDXCONTEXTTable).VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, APDXCONTEXTTable).VALUE2Column, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class BASECONTEXTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Declares the same ten columns as APDXCONTEXTTable, with the same names, types and
        ''' constructor arguments. They belong to a separate class, so the two tables share no
        ''' column objects.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

        ''' <summary>
        ''' Follows the same order as the other tables: the base table is named BASECONTEXT, then
        ''' AddColumns runs, then InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BASECONTEXT")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As APDFTable)
            MyBase.New("BASECONTEXT", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh, unparented BASECONTEXTTable through the protected constructor and lets
        ''' InitClone fill it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BASECONTEXTTable)
        End Function

    End Class
End Class
End Namespace
