' Defines four nested tables, LANDSL, NAMEAGANID, STATUSAKT and STATUSSACH, inside the P5AKTEView
' model view, each reporting its kind as VIEW and holding the same eight-column layout of key,
' parent reference, index and several string value columns. Each table's constructors build typed
' ModelColumn fields, register them through AddColumns and then call InitClass. NewRow builds a
' table-specific row and passes it through InitRow, which stamps the row's identifier into the
' primary key column. The nested row classes expose typed properties that cast their container
' back to the owning table to find the column to read or write.
Option Explicit On
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class LANDSLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Registers the column fields with the base Columns collection; the order of these Add
        ''' calls fixes each column's position, with PKEY first and VALUEDB last, so reordering them
        ''' changes positional access.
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
        ''' Writes the row's own RowIdentifier into the base class's PrimaryKeyColumn and returns
        ''' the same row instance, so a row from NewRow already carries a key before any other field
        ''' is set.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Factory override: builds a LANDSLRow bound to this table and runs it through InitRow, so
        ''' callers get a typed row with its key filled, not a bare ModelRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LANDSLRow(Me))
        End Function

        ''' <summary>
        ''' Reports LANDSLRow as the row type so code that works through the base class can learn
        ''' which typed row this table produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LANDSLRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks the table as a VIEW kind; the same value is returned by every table in this
        ''' partial class.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        ''' <summary>
        ''' Typed row for LANDSLTable; each property resolves its column through the container cast
        ''' to LANDSLTable, so the row only works while that container is a LANDSLTable.
        ''' </summary>
        Public Class LANDSLRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Takes the table as LANDSLTable, which keeps the later CType casts of _container
            ''' consistent with the row's owner.
            ''' </summary>
            Public Sub New(ByVal table As LANDSLTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads through the base [Get] using the column object held by the owning table, not a
            ''' column name, so a renamed column needs no change here.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The only Integer-typed accessor; its column is the IDX column, while the other seven
            ''' accessors are String.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(Me._container, LANDSLTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, LANDSLTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Like VALUE, this and the remaining accessors are plain pass-throughs to [Get] and
            ''' [Set] on their own column, with no conversion or validation in between.
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, LANDSLTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, LANDSLTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class NAMEAGANIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly column handles, assigned once in either constructor; rows use these objects to
        ''' look up their values.
        ''' </summary>
        Public ReadOnly PKEYColumn As _
            ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the integer column; its constructor call passes 0 where every string column
        ''' passes Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As _
            ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As _
            ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor with no parent table; it is Protected and serves as the
        ''' constructor Clone calls.
        ''' </summary>
        Protected Sub New()
            MyBase.New("NAMEAGANID")
            ' Only PKEY sets IsPKey to True, so it is the single column flagged as the key.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns reads the fields assigned just above, so it has to run after them;
            ' InitClass follows once all eight columns are registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor taking the owning P5AKTETable; it passes that parent and the table
        ''' name NAMEAGANID to the base class and then builds the same column set as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTETable)
            MyBase.New("NAMEAGANID", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh NAMEAGANIDTable through the parameterless constructor, so the copy has
        ''' its own column objects and no parent table is passed in.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim res As ObroFen.Data.ModelTable = New NAMEAGANIDTable()
            ' Carries over the source's Expressions and ExtendedProperties into the new table; no
            ' row-copying step appears in this method.
            Expressions.CopyTo(res.Expressions)
            ExtendedProperties.CopyTo(res.ExtendedProperties)
            Return res
        End Function

        ''' <summary>
        ''' Same fixed order as the other tables in this file, which keeps the eight columns at
        ''' matching positions across all four tables.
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
        ''' For example, a new NAMEAGANIDRow leaves this method with its key set to its
        ''' RowIdentifier, IDX holding the column's 0, and the string columns holding Nothing.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Returns the base ModelRowBase type, so a caller needing VALUEDB or the other typed
        ''' properties casts the result to NAMEAGANIDRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New NAMEAGANIDRow(Me))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates; if they differed, base code relying on
        ''' this type would disagree with the rows actually produced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(NAMEAGANIDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        ''' <summary>
        ''' Typed wrapper whose properties all go through the column fields of NAMEAGANIDTable.
        ''' </summary>
        Public Class NAMEAGANIDRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As NAMEAGANIDTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Setting PKEY replaces the value that InitRow copied from RowIdentifier when the row
            ''' was created.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The value comes back from [Get] and is returned as an Integer, the type of
            ''' IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, NAMEAGANIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, NAMEAGANIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, NAMEAGANIDTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class STATUSAKTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same eight-column layout as NAMEAGANIDTable; only the table name STATUSAKT and the row
        ''' type differ.
        ''' </summary>
        Public ReadOnly PKEYColumn As _
            ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of String)
        Public ReadOnly IDXColumn As _
            ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As _
            ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless path used by Clone; the table name STATUSAKT is given to the base
        ''' constructor here and in the parent-taking constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUSAKT")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' Column registration must follow the field assignments above and come before
            ' InitClass, as in the other tables.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to its P5AKTETable parent through the base constructor before the columns
        ''' are built.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTETable)
            MyBase.New("STATUSAKT", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a new empty STATUSAKTTable carrying the source's expressions and extended
        ''' properties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim res As ObroFen.Data.ModelTable = New STATUSAKTTable()
            Expressions.CopyTo(res.Expressions)
            ExtendedProperties.CopyTo(res.ExtendedProperties)
            Return res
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

        End Sub

        ''' <summary>
        ''' The key comes from RowIdentifier, not from any caller-supplied value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Each call creates a new STATUSAKTRow and gives it its key through InitRow before
        ''' returning it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New STATUSAKTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STATUSAKTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        ''' <summary>
        ''' Row accessors cast _container to STATUSAKTTable, so the row must be created with a
        ''' STATUSAKTTable, as its constructor requires.
        ''' </summary>
        Public Class STATUSAKTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As STATUSAKTTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is the column created with IsPKey set to True in both table constructors.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer accessor over IDXColumn; a new row reads back the 0 passed when that column
            ''' was built.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, STATUSAKTTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, STATUSAKTTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSAKTTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class STATUSSACHTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column set for STATUSSACH, declared identically to the three tables above.
        ''' </summary>
        Public ReadOnly PKEYColumn As _
            ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As _
            ModelColumn(Of String)
        Public ReadOnly IDXColumn As _
            ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As _
            ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As _
            ModelColumn(Of String)

        ''' <summary>
        ''' Builds the table without a parent; Clone relies on this constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("STATUSSACH")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Parent-aware constructor; it repeats the column construction of the parameterless one,
        ''' so a column change must be made in both.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTETable)
            MyBase.New("STATUSSACH", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Like the other Clone overrides, the result has its own freshly built columns plus copies
        ''' of the expressions and extended properties.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim res As ObroFen.Data.ModelTable = New STATUSSACHTable()
            Expressions.CopyTo(res.Expressions)
            ExtendedProperties.CopyTo(res.ExtendedProperties)
            Return res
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

        End Sub

        ''' <summary>
        ''' Primary key assignment from RowIdentifier, the same rule used by every table in this
        ''' file.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates a STATUSSACHRow bound to this table and keys it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New STATUSSACHRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(STATUSSACHRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property

        Partial Public Class STATUSSACHRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row is bound to its STATUSSACHTable here, and every accessor later casts
            ''' _container back to that type.
            ''' </summary>
            Public Sub New(ByVal table As STATUSSACHTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Accessors here read and write through STATUSSACHTable's column fields by reference.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSSACHTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSSACHTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer accessor; the value is stored in the IDX column of the owning table.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(Me._container, STATUSSACHTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSSACHTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSSACHTable).VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last typed accessor on this row; VALUEINFOCONDPARAM and VALUEDB are registered by
            ''' AddColumns but have no properties on STATUSSACHRow.
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, STATUSSACHTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, STATUSSACHTable).VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class
End Class
End Namespace
