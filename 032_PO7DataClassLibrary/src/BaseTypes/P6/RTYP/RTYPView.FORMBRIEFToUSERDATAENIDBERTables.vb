' Defines the column layout and typed row accessors for the FORMBRIEF, RGSTATUS and
' USERDATAENIDBER child tables of the RTYP model view, each a ModelTable that its public
' constructor attaches to an RTYPTable parent. Each table declares its columns as read-only
' ModelColumn fields, registers them in a fixed order in AddColumns, and only then calls
' InitClass. NewRow builds the nested row class and passes it through InitRow, which copies the
' row's RowIdentifier into the primary key column, so a new row already has a key. The nested row
' classes store no values of their own: each property reads or writes through the owning table's
' column field with the inherited Get and Set. Each table reports enumTableKind.ModT, and the
' USERDATZUIDBERTable partial declares no members here.
Option Strict On
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RTYP
Partial Public Class RTYPView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table-Definition"

    ''' <summary>
    ''' Represents the table object for the 'FORMBRIEF' table.
    ''' </summary>
    Partial Public Class FORMBRIEFTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructor"

        ''' <summary>
        ''' Create a new instance of <see cref="ObroFen.Data.Specialized.ModelTable" /> type.
        ''' </summary>
        ''' <param name="parentTable"></param>
        Public Sub New(ByVal parentTable As RTYPTable)
            ' The base is constructed first with the table name and the parent. In Visual Basic,
            ' instance field initializers run right after this base call, so every column field
            ' below already holds its ModelColumn when AddColumns runs on the next line.
            MyBase.New("FORMBRIEF", parentTable)
            AddColumns()
            ' InitClass runs after AddColumns, so whatever it does sees the complete, ordered
            ' column set rather than an empty or partial one.
            InitClass()
        End Sub
#End Region

#Region "Clone"

        ''' <summary>
        ''' Builds a fresh, empty FORMBRIEFTable with the parameterless constructor and hands it to
        ''' InitClone. The clone's column fields are new ModelColumn instances, so code that holds a
        ''' column from the source table must look up the clone's own field after cloning.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FORMBRIEFTable())
        End Function
#End Region

#Region "Add columns"

        ''' <summary>
        ''' The registration order here fixes the column order of the table: PKEY, REFPKEY, IDX,
        ''' then the five VALUE columns. Adding a column means declaring its field and adding it
        ''' here, or the table will not include it.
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
#End Region

#Region "Properties"

        ''' <summary>
        ''' PKEYColumn is the only column in this table marked IsPKey = True, and it starts as
        ''' Nothing until InitRow assigns the row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        ''' <summary>
        ''' REFPKEY is a plain string column with a Nothing default; nothing in this table fills it,
        ''' so it stays Nothing until a caller sets it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        ''' <summary>
        ''' IDX is the one Integer column, so an unset row reads 0 instead of Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' VALUE and the four VALUE-prefixed columns after it are all string columns that default
        ''' to Nothing.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "InitRow"

        ''' <summary>
        ''' Writes result.RowIdentifier into the base PrimaryKeyColumn and returns the same row
        ''' object, so NewRow can wrap construction and keying in one expression. If a caller later
        ''' assigns PKEY directly, that value replaces the one set here.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region "NewRow"

        ''' <summary>
        ''' The row is built with Me as its table, which the row properties depend on because they
        ''' cast the container back to FORMBRIEFTable. The return type is ModelRowBase, so callers
        ''' that need typed properties must cast to FORMBRIEFRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FORMBRIEFRow(Me))
        End Function
#End Region

#Region "RowType"

        ''' <summary>
        ''' Returns the same nested type that NewRow creates, so code that works from the type and
        ''' code that calls NewRow agree on the row class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FORMBRIEFRow)
            End Get
        End Property
#End Region

#Region "TableKind"

        ''' <summary>
        ''' All three tables in this file report the same ModT kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ModT
            End Get
        End Property
#End Region

        ''' <summary>
        ''' A typed view over one FORMBRIEF row whose properties are thin wrappers over the
        ''' inherited Get and Set, each keyed by a column field of the owning table.
        ''' </summary>
        Public Class FORMBRIEFRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FORMBRIEFTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container with CType, which raises InvalidCastException if the
            ''' container is not a FORMBRIEFTable, so the row must come from the table type that
            ''' created it.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The getter returns the column's Integer value, which is 0 on a new row because of
            ''' the IDXColumn default.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, FORMBRIEFTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Each property names its own column field, so a new column needs a matching property
            ''' here as well as a field and an AddColumns entry.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, FORMBRIEFTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, FORMBRIEFTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class 'FORMBRIEFRow

    End Class 'FORMBRIEFTable

    ''' <summary>
    ''' Represents the table object for the 'RGSTATUS' table.
    ''' </summary>
    Public Class RGSTATUSTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructor"

        ''' <summary>
        ''' Create a new instance of <see cref="ObroFen.Data.Specialized.ModelTable" /> type.
        ''' </summary>
        ''' <param name="parentTable"></param>
        Public Sub New(ByVal parentTable As RTYPTable)
            ' Same order as in FORMBRIEFTable: base construction with name and parent, then the
            ' column fields are initialized, then AddColumns, then InitClass.
            MyBase.New("RGSTATUS", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Create a new instance of <see cref="ObroFen.Data.Specialized.ModelTable" /> type.
        ''' </summary>
        Protected Sub New()
            ' The parameterless constructor skips the parent but keeps the same AddColumns then
            ' InitClass order, so a table built here, as Clone does, has the same columns as one
            ' built with a parent.
            MyBase.New("RGSTATUS")
            AddColumns()
            InitClass()
        End Sub
#End Region

#Region "Clone"

        ''' <summary>
        ''' Builds an unattached, empty RGSTATUSTable through the protected constructor and passes
        ''' it to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGSTATUSTable())
        End Function
#End Region

#Region "Add columns"

        ''' <summary>
        ''' RGSTATUS registers the same eight columns as FORMBRIEF, in the same order: PKEY,
        ''' REFPKEY, IDX, then the five VALUE columns.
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
#End Region

#Region "Properties"

        ''' <summary>
        ''' As in FORMBRIEF, PKEY is the only column marked as primary key, and InitRow fills it for
        ''' each new row.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "InitRow"

        ''' <summary>
        ''' Sets the primary key to the row identifier before returning, exactly as FORMBRIEFTable
        ''' does.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region "NewRow"

        ''' <summary>
        ''' Creates an RGSTATUSRow tied to this table and keys it through InitRow before returning.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RGSTATUSRow(Me))
        End Function
#End Region

#Region "RowType"

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGSTATUSRow)
            End Get
        End Property
#End Region

#Region "TableKind"

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ModT
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed wrapper for an RGSTATUS row, with the same property set as FORMBRIEFRow but
        ''' casting its container to RGSTATUSTable.
        ''' </summary>
        Public Class RGSTATUSRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RGSTATUSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes the Integer IDX column; a row that was never assigned returns 0.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, RGSTATUSTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, RGSTATUSTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the last of the eight wrappers, each mapping one-to-one onto a column
            ''' field of RGSTATUSTable.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, RGSTATUSTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, RGSTATUSTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class 'RGSTATUSRow

    End Class 'RGSTATUSTable

    ''' <summary>
    ''' Represents the table object for the 'USERDATAENIDBER' table.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructor"

        ''' <summary>
        ''' Create a new instance of <see cref="ObroFen.Data.Specialized.ModelTable" /> type.
        ''' </summary>
        ''' <param name="parentTable"></param>
        Public Sub New(ByVal parentTable As RTYPTable)
            ' Construction follows the same order as the other tables, so all thirteen column
            ' fields exist before AddColumns registers them.
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Create a new instance of <see cref="ObroFen.Data.Specialized.ModelTable" /> type.
        ''' </summary>
        Protected Sub New()
            ' Used by Clone: builds the table without a parent, with the same column registration
            ' and InitClass call.
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub
#End Region

#Region "Clone"

        ''' <summary>
        ''' Returns an empty, unattached USERDATAENIDBERTable prepared by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function
#End Region

#Region "Add columns"

        ''' <summary>
        ''' USERDATAENIDBER has thirteen columns: PKEY, REFPKEY and IDX, then an ID group of five
        ''' and a VALUE group of five. Both groups use the same suffixes in the same order.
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
#End Region

#Region "Properties"

        ''' <summary>
        ''' Still the single primary key column, filled from the row identifier in InitRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

        ''' <summary>
        ''' ID and the four ID-prefixed columns after it are strings defaulting to Nothing, parallel
        ''' in form to the VALUE columns that follow.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)

        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)

        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)

        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)

        ''' <summary>
        ''' The VALUE group matches the VALUE columns of the other two tables in names, types and
        ''' defaults.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "InitRow"

        ''' <summary>
        ''' Keys each new row by copying its RowIdentifier into the primary key column, as the other
        ''' two tables do.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
#End Region

#Region "NewRow"

        ''' <summary>
        ''' Builds a USERDATAENIDBERRow bound to this table, then keys it through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function
#End Region

#Region "RowType"

        ''' <summary>
        ''' Matches the concrete class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
#End Region

#Region "TableKind"

        ''' <summary>
        ''' Reports the same ModT kind as FORMBRIEFTable and RGSTATUSTable.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ModT
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed wrapper for a USERDATAENIDBER row, with one property per column across both the ID
        ''' and VALUE groups.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(Value As Integer)
                    [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The ID-group properties follow the same pattern as the VALUE ones: a CType cast of
            ''' _container to USERDATAENIDBERTable, then Get or Set on the matching column.
            ''' </summary>
            Public Property ID As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDColumn, Value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The last wrapper; property order here mirrors the order in which AddColumns
            ''' registers the thirteen columns.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(Value As String)
                    [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class 'USERDATAENIDBERRow

    End Class 'USERDATAENIDBERTable

    ''' <summary>
    ''' Represents the table object for the 'USERDATAZUIDBER' table.
    ''' </summary>
    Partial Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

    End Class 'USERDATZUIDBERTable

#End Region

End Class 'RTYPView
End Namespace
