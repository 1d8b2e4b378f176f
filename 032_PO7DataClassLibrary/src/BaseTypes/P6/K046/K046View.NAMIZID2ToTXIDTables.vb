' Defines three content tables nested in K046View. Each row is keyed by PKEY, linked by REFPKEY
' and ordered by an Integer IDX, and carries a VALUE string with FIC, QMODE, INFOCONDPARAM and DB
' variants. Every table builds itself in the same order: the base constructor gets the table name,
' AddColumns registers the column fields, then InitClass runs. New rows come from NewRow, which
' wraps a typed row around the table and sends it through InitRow to stamp its key. The typed row
' properties read and write through the owning table's column objects, so all rows of one table
' share those column instances.
Option Explicit On
Option Infer Off

Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K046
Partial Public Class K046View
    Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class NAMIZID2Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IDX is built with 0 as its second argument because its type is Integer, while the
            ''' string columns of these tables are built with Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Attaches the table to its parent K046Table under the name NAMIZID2. AddColumns runs
            ''' before InitClass, so InitClass already sees all eight columns in Columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("NAMIZID2", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Typed row for NAMIZID2. Each property casts _container to NAMIZID2Table and hands
            ''' that table's column to the base [Get]/[Set]. If the row sits in any other table
            ''' type, DirectCast throws InvalidCastException.
            ''' </summary>
            Public Class NAMIZID2Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' NewRow passes the owning table here, and the property casts below depend on that
                ''' table.
                ''' </summary>
                Public Sub New(ByVal table As NAMIZID2Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string property, typed Integer to match the ModelColumn(Of
                ''' Integer) it reads and writes.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, NAMIZID2Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID2Table).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID2Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Builds an empty NAMIZID2Table through the parameterless constructor, which has no
            ''' parent table, and returns whatever the base InitClone makes of it, typed as
            ''' ModelTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New NAMIZID2Table())
            End Function

            ''' <summary>
            ''' Adds the column fields in this fixed order, which sets each column's position in
            ''' Columns: PKEY first, then REFPKEY, IDX and the five VALUE columns. Reordering or
            ''' dropping a line changes the table's column layout.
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
            ''' Every row from NewRow passes through here. The row's RowIdentifier is written into
            ''' PrimaryKeyColumn, so a new row starts with a key instead of an empty value, and the
            ''' same row instance is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and runs it through InitRow. Callers receive
            ''' it as ModelRowBase and must cast it to NAMIZID2Row to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New NAMIZID2Row(Me))
            End Function

            ''' <summary>
            ''' Reports NAMIZID2Row as the row class, the same type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NAMIZID2Row)
                End Get
            End Property

            ''' <summary>
            ''' Classified as Content, the same kind as the other two tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Content
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Same shape and behaviour as NAMIZID2Table, but this class declares all eight of its
        ''' column fields. PKEY is the only column flagged IsPKey, IDX is the only Integer column,
        ''' and every string column is built with Nothing.
        ''' </summary>
        Public Class NAMIZID3Table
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
            ''' Protected, parameterless constructor used by Clone. It names the table NAMIZID3
            ''' without a parent K046Table and still runs AddColumns before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("NAMIZID3")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the table belongs to a parent K046Table. It follows the same
            ''' AddColumns-then-InitClass order as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("NAMIZID3", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Typed row for NAMIZID3. Every property casts _container to NAMIZID3Table, so these
            ''' rows only work inside that table type.
            ''' </summary>
            Public Class NAMIZID3Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As NAMIZID3Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed like IDXColumn; all other properties of this row are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, NAMIZID3Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, NAMIZID3Table).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, NAMIZID3Table).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Uses the protected constructor, so the new table has no parent when InitClone
            ''' receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New NAMIZID3Table())
            End Function

            ''' <summary>
            ''' Adds the columns in the same order as NAMIZID2Table, so both tables have an
            ''' identical column layout. Each class has its own copy of this method, so a change
            ''' here is not shared with the others.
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
            ''' Writes the row's RowIdentifier into PrimaryKeyColumn before the row is handed out,
            ''' so NAMIZID3 rows never start with an unset key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Wraps a NAMIZID3Row around this table and returns it after InitRow, typed as
            ''' ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New NAMIZID3Row(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates: NAMIZID3Row.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(NAMIZID3Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Content
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Third table with the same eight-column shape, under the name TXID. It declares its own
        ''' ModelColumn instances, so editing a column here leaves the matching NAMIZID2 and
        ''' NAMIZID3 columns unchanged.
        ''' </summary>
        Public Class TXIDTable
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
            ''' Parameterless and protected, this constructor is reached only through Clone within
            ''' the shown code. It creates a TXID table without a parent and registers its columns
            ''' before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TXID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Binds the table to a parent K046Table. AddColumns and then InitClass run in the same
            ''' order as in the other tables.
            ''' </summary>
            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("TXID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Typed row for TXID. Each property casts _container to TXIDTable, so a TXIDRow placed
            ''' in another table type throws InvalidCastException on first access.
            ''' </summary>
            Public Class TXIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TXIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, TXIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, TXIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Clones through the parentless constructor and returns the result of the base
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TXIDTable())
            End Function

            ''' <summary>
            ''' Column positions follow this order. PKEY is added first, and IDX sits third, just as
            ''' in the other two tables.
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
            ''' Gives each new TXID row its RowIdentifier as the primary key value, then returns the
            ''' same instance.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Binds a TXIDRow to this table and keys it through InitRow. Callers cast the
            ''' ModelRowBase result back to TXIDRow for the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New TXIDRow(Me))
            End Function

            ''' <summary>
            ''' Reports TXIDRow, matching NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TXIDRow)

                End Get
            End Property

            ''' <summary>
            ''' Content, like NAMIZID2 and NAMIZID3.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Content
                End Get
            End Property

        End Class

End Class
End Namespace
