' Defines typed tables nested in P5RENNETOView for ADRS, FOERDERAKTE, ZHLART and ZHLVERANLUID,
' built on ModelTable and sharing one column layout: PKEY, REFPKEY, IDX and five VALUE columns,
' with ZHLVERANLUID adding VALUE1. Each table constructor registers its column fields through
' AddColumns and then calls InitClass. New rows pass through InitRow, which writes the row's
' RowIdentifier into the primary key column. For ADRS, FOERDERAKTE and ZHLART, NewRow builds the
' matching typed row, whose properties cast the row's container back to that table type and read
' or write through its column fields.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic


Namespace BaseTypes.PW.RENNETO
Partial Public Class P5RENNETOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The table name is fixed as ADRS and only the parent comes from the caller. Columns are
        ''' registered before InitClass runs, the same order every constructor in this file uses, so
        ''' InitClass always sees the complete column list.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5RENNETOTable)
            MyBase.New("ADRS", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Returns a fresh ADRSTable that receives this table's expressions and extended
        ''' properties; this method adds no rows to it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ADRSTable

            Expressions.CopyTo(result.Expressions)
            ' The clone is typed only as ModelTable, so it is viewed as a ModelRowContainer to
            ' reach its ExtendedProperties; DirectCast throws InvalidCastException if that view
            ' does not apply.
            ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

            Return result
        End Function

        ''' <summary>
        ''' Registers eight columns in a fixed order, the key and position columns first and then
        ''' the five value columns; a column field left out of this list exists on the table but is
        ''' not part of Columns.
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
        ''' Called from NewRow on each freshly built row: the row's RowIdentifier is stored in
        ''' PrimaryKeyColumn, so a new row carries a key before any caller assigns one, and the same
        ''' row object is handed back.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Declared as ModelRowBase, but the object is always an ADRSRow that has already passed
        ''' through InitRow, so callers may cast it back to ADRSRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSRow(Me))
        End Function

        ''' <summary>
        ''' Names the same class that NewRow instantiates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSRow)
            End Get
        End Property

        ''' <summary>
        ''' ADRS, FOERDERAKTE and ZHLART all report enumTableKind.Variable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Variable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ADRS: each property finds its column by casting _container to ADRSTable
        ''' and then goes through ModelRow's generic Get or Set with that column's declared type.
        ''' </summary>
        Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table is passed to the base row; every property below depends on the row's
            ''' container being an ADRSTable.
            ''' </summary>
            Public Sub New(ByVal table As ADRSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' CType throws InvalidCastException if the row's container is not an
                    ' ADRSTable; the same holds for each property of this row.
                    Return [Get](Of String)(CType(_container, ADRSTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only column read and written as Integer; every other column in this row
            ''' is accessed as String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, ADRSTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, ADRSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, ADRSTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ADRSTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ''' <summary>
    ''' Same layout and behavior as ADRS, but these column fields are instance fields, so each
    ''' FOERDERAKTETable owns its own ModelColumn objects, and a clone gets new ones from its
    ''' constructor.
    ''' </summary>
    Public Class FOERDERAKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY and IDX carry no key flag, and nothing in this class fills them, so a new row
        ''' leaves them for the caller to set.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Protected and parameterless: Clone uses it to get an instance with the fixed name and
        ''' the full column set but no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FOERDERAKTE")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The table name is fixed as FOERDERAKTE; only the parent P5RENNETOTable comes from the
        ''' caller.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5RENNETOTable)
            MyBase.New("FOERDERAKTE", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is built through the protected constructor, so it has no parent table; only
        ''' expressions and extended properties are carried over, and no rows.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New FOERDERAKTETable

            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

            Return result
        End Function

        ''' <summary>
        ''' Same eight columns in the same order as ADRS, so the tables keep matching column lists.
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
        ''' Only rows created through NewRow pass through here; a FOERDERAKTERow constructed
        ''' directly does not get its key written by this method.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The typed row is bound to this table before InitRow stamps its key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FOERDERAKTERow(Me))
        End Function

        ''' <summary>
        ''' Matches the class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FOERDERAKTERow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Variable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for FOERDERAKTE; since its properties cast _container to FOERDERAKTETable,
        ''' such a row cannot be served through an ADRSTable even though the column names match.
        ''' </summary>
        Public Class FOERDERAKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The properties below depend on the container passed here being a FOERDERAKTETable.
            ''' </summary>
            Public Sub New(ByVal table As FOERDERAKTETable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Throws InvalidCastException if the container is another table type; every
                    ' property of this row does the same cast.
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is accessed as Integer, unlike the string columns around it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, FOERDERAKTETable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, FOERDERAKTETable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, FOERDERAKTETable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, FOERDERAKTETable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' ZHLART repeats the FOERDERAKTE pattern: its own column instances, a protected parameterless
    ''' constructor for Clone and a public one that takes the parent.
    ''' </summary>
    Public Class ZHLARTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' As in the other tables, PKEY is the only column with IsPKey set.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone; the resulting table has the name ZHLART but no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ZHLART")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name is fixed as ZHLART; the caller supplies only the parent table.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5RENNETOTable)
            MyBase.New("ZHLART", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Carries over expressions and extended properties into an instance built by the protected
        ''' constructor; rows are not copied here.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ZHLARTTable

            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

            Return result
        End Function

        ''' <summary>
        ''' Registers the same eight columns in the same order as ADRS and FOERDERAKTE.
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
        ''' Writes the row's RowIdentifier into the primary key column for every row produced by
        ''' NewRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Always yields a ZHLARTRow that has already passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ZHLARTRow(Me))
        End Function

        ''' <summary>
        ''' Matches the class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ZHLARTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.Variable
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ZHLART: each property casts _container to ZHLARTTable before reading or
        ''' writing the column.
        ''' </summary>
        Public Class ZHLARTRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The properties below rely on this container being a ZHLARTTable.
            ''' </summary>
            Public Sub New(ByVal table As ZHLARTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' CType throws InvalidCastException if the row sits in a container of another
                    ' type.
                    Return [Get](Of String)(CType(_container, ZHLARTTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is stored and read as Integer.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, ZHLARTTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(CType(_container, ZHLARTTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, ZHLARTTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, ZHLARTTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    Partial Public Class ZHLVERANLUIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Declares nine column fields: the eight shared with the other tables plus VALUE1.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        ''' <summary>
        ''' VALUE1 exists only on ZHLVERANLUID; the other tables in this file have no such column.
        ''' </summary>
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

        ''' <summary>
        ''' Parameterless constructor used by Clone; it registers all nine columns but sets no
        ''' parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ZHLVERANLUID")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The name is fixed as ZHLVERANLUID; only the parent table comes from the caller.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5RENNETOTable)
            MyBase.New("ZHLVERANLUID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Because the clone comes from the parameterless constructor, it has VALUE1 as well; only
        ''' expressions and extended properties are transferred.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New ZHLVERANLUIDTable

            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

            Return result
        End Function

        ''' <summary>
        ''' The shared eight columns go in first, in the usual order, so their positions match the
        ''' other tables.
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
            ' VALUE1 is registered after VALUEDB, making it the ninth and last column.
            Columns.Add(VALUE1Column)
        End Sub

        ''' <summary>
        ''' Stores the row's RowIdentifier in the primary key column, the same as the other tables
        ''' do.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

    End Class

End Class
End Namespace
