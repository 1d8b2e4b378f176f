' Declares typed tables nested in MAGEView, each derived from ModelTable and keyed on a PKEY
' string column, with a REFPKEY string, an integer IDX and a set of string value columns. A table
' creates its column objects as fields, registers them in Columns inside its constructor, and then
' calls InitClass. New rows come from NewRow, which builds the matching row class and passes it
' through InitRow, so the key column already holds the row's RowIdentifier when the caller
' receives it. The row classes declare no fields: each property casts the row's container back to
' its table and reads or writes through that table's column object. Clone goes through a
' parameterless constructor, so a copy is built without a parent MAGETable.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.MAGE

    Partial Public Class MAGEView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class AMTZHLUIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Runs on every row NewRow creates. It writes the row's RowIdentifier into whichever
            ''' column the base reports as PrimaryKeyColumn, so a fresh row has a key before any
            ''' property is assigned. The row is returned unchanged otherwise, which lets NewRow
            ''' return the call's result directly.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Overrides the base factory, so a caller holding only a ModelTable still receives an
            ''' AMTZHLUIDRow. The row is built against this table and initialised in one expression,
            ''' so it never leaves this method without its key value.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New AMTZHLUIDRow(Me))

            End Function

            ''' <summary>
            ''' Must name the same class that NewRow constructs. If the row class is ever replaced,
            ''' both members have to change together, or code that checks RowType will disagree with
            ''' the rows it actually gets.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AMTZHLUIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Every table in this file reports DataTable here; none overrides it with another
            ''' kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Typed view over one row. Every property forwards to the base Get and Set using the
            ''' column objects of the owning table, so the values live in the base ModelRow and not
            ''' in this class.
            ''' </summary>
            Public Class AMTZHLUIDRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Accepts only an AMTZHLUIDTable, the type every property below casts _container
                ''' to.
                ''' </summary>
                Public Sub New(table As AMTZHLUIDTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        ' The cast runs on each read and write. Were _container ever a different
                        ' table type, CType would throw InvalidCastException instead of returning
                        ' Nothing.
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Assigning PKEY writes through the same column object the getter reads.
                        ' After NewRow, this can replace the identifier-based value InitRow stored
                        ' if PKEYColumn is the table's primary key column.
                        [Set](CType(_container, AMTZHLUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column. Get(Of Integer) and the Integer setter keep the
                ''' value typed end to end, with no string conversion in this class.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AMTZHLUIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, AMTZHLUIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The VALUE group (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB)
                ''' recurs with the same suffixes in every table of this file.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 exists only on this row class. The column lists of the other tables in
                ''' this file contain no VALUE1 column.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, AMTZHLUIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AMTZHLUIDTable).VALUE1Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table registered under the name "GEPABRSTUFE" with eight columns. Its shape matches
        ''' REGABRSTUFETable below; only the name and the row class differ.
        ''' </summary>
        Public Class GEPABRSTUFETable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Field initializers run right after the base constructor call and before the rest of
            ''' the constructor body, so these objects already exist when AddColumns registers them.
            ''' Each column gets a name, Nothing and an empty filter array. PKEY is the only one
            ''' flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is declared as ModelColumn(Of Integer), which fixes the type the row's IDX
            ''' property reads and writes.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Protected, and used by Clone. It passes only the table name to the base, with no
            ''' parent table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("GEPABRSTUFE")

                ' AddColumns comes before InitClass, so InitClass already sees all eight columns
                ' in Columns. Swapping the two calls would run InitClass against an empty column
                ' set.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor for a table attached to a MAGETable. The name literal matches the
            ''' protected constructor, so a clone carries the same table name as its source.
            ''' </summary>
            Public Sub New(parentTable As MAGETable)

                MyBase.New("GEPABRSTUFE", parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds a new, parentless instance through the protected constructor and returns
            ''' whatever InitClone produces from it. The copy is therefore a GEPABRSTUFETable, but
            ''' it is not linked to a MAGETable at construction.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GEPABRSTUFETable())
            End Function

            ''' <summary>
            ''' Adds the columns in the same order as the field declarations and the row properties.
            ''' Protected, so a derived table can reuse it.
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
            ''' Same keying step as in the other tables. Here the IsPKey flag sits on PKEYColumn.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' The row is given this table as its container, which is what the casts in
                ' GEPABRSTUFERow rely on.
                Return InitRow(New GEPABRSTUFERow(Me))

            End Function

            ''' <summary>
            ''' Kept in step with the class NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GEPABRSTUFERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Properties mirror the eight columns of GEPABRSTUFETable one for one.
            ''' </summary>
            Public Class GEPABRSTUFERow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As GEPABRSTUFETable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        ' For example, reading row.PKEY casts the row's container to
                        ' GEPABRSTUFETable, takes that instance's PKEYColumn and returns the base
                        ' Get(Of String) for it. A row from another table type would fail at the
                        ' cast.
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Returned as Integer through the Integer-typed IDXColumn.
                        Return [Get](Of Integer)(CType(_container, GEPABRSTUFETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, GEPABRSTUFETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Last of the VALUE group. Setting it changes only the VALUEDB column of
                        ' this row.
                        Return [Get](Of String)(CType(_container, GEPABRSTUFETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, GEPABRSTUFETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Table registered as "REGABRSTUFE". It has the same eight columns, constructors, keying
        ''' and clone path as GEPABRSTUFETable, with its own row class.
        ''' </summary>
        Public Class REGABRSTUFETable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY carries IsPKey = True; the other seven columns are created without it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Parameterless constructor, reached only through Clone in this file. The instance it
            ''' builds has no parent table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("REGABRSTUFE")

                ' Column registration must come before InitClass, as in the other tables.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Ties the table to a parent MAGETable through the base constructor.
            ''' </summary>
            Public Sub New(parentTable As MAGETable)

                MyBase.New("REGABRSTUFE", parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The copy is created through the protected constructor and finished by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New REGABRSTUFETable())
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
            ''' Seeds the primary key column from RowIdentifier, so NewRow never returns an unkeyed
            ''' row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' Passes this table to the row, so the row's casts to REGABRSTUFETable succeed.
                Return InitRow(New REGABRSTUFERow(Me))

            End Function

            ''' <summary>
            ''' Must stay equal to the class built in NewRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(REGABRSTUFERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Each property reads or writes one REGABRSTUFETable column through the row's
            ''' container.
            ''' </summary>
            Public Class REGABRSTUFERow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As REGABRSTUFETable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        ' CType targets REGABRSTUFETable. Copying this block from another table
                        ' without changing the cast would throw at run time.
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Integer-typed access to IDXColumn.
                        Return [Get](Of Integer)(CType(_container, REGABRSTUFETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, REGABRSTUFETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Writes and reads go through the VALUEDBColumn of the owning table
                        ' instance, not a shared one.
                        Return [Get](Of String)(CType(_container, REGABRSTUFETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, REGABRSTUFETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class USERDATAENIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' USERDATAENIDBER has thirteen columns: PKEY, REFPKEY, IDX, then an ID group and a
            ''' VALUE group. The two groups use the same suffixes: FIC, QMODE, INFOCONDPARAM and DB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Start of the ID group. Each ID column is a String, like its VALUE counterpart.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Start of the VALUE group, matching the five VALUE columns of the other tables.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Used by Clone. The table name is given to the base without a parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                ' All thirteen columns are in Columns before InitClass runs.
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Attaches the table to a parent MAGETable under the name "USERDATAENIDBER".
            ''' </summary>
            Public Sub New(parentTable As MAGETable)

                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Produces a parentless copy through the protected constructor and InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' The ID group is added before the VALUE group, following the field order.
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
            ''' Keys each new row from its RowIdentifier, like every table in this file.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a USERDATAENIDBERRow bound to this table and keys it before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

            ''' <summary>
            ''' Names the class NewRow creates; the two must stay in step.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as DataTable, the same as the other tables in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

        End Class

    End Class

End Namespace
