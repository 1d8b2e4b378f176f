' Typed model tables for the three P5ADRSView subnodes LANDSL, PERSART and SPRSL, plus typed
' column properties on P5ADRSRowView. Each table builds the same eight columns in its constructor:
' PKEY as the key, REFPKEY, the Integer IDX and five string VALUE columns. It then registers them
' through AddColumns and only afterwards calls InitClass, so the column fields must be set before
' they are registered. NewRow creates the nested typed row and passes it through InitRow, which
' seeds the primary key from the row's RowIdentifier. Every typed property, on the table rows and
' on the row view alike, reads and writes through the base [Get]/[Set] with a column found by
' casting _container to the concrete table or view class. Clone builds a new table of the same
' class and copies its Expressions and ExtendedProperties onto it.
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PW
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.ADRS

  Partial Public Class P5ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class LANDSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Parent-bound constructor for LANDSL, called with the owning P5ADRSTable. It creates a new
      ''' ModelColumn object for each of the eight columns, so separate LANDSLTable instances never
      ''' share a column object.
      ''' </summary>
      Public Sub New(parentTable As P5ADRSTable)
        ' The table name and the parent go to the base constructor before any column exists. The
        ' PERSART and SPRSL constructors below follow the same pattern with their own names.
        MyBase.New("LANDSL", parentTable)
        ' PKEY is the only one of the eight columns built with IsPKey set to True. Every string
        ' column, this one included, gets Nothing as its second constructor argument.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
      }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        ' IDX is the only non-string column. It is typed Integer and gets 0 as its second
        ' argument, where each string column gets Nothing.
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns passes the column fields to Columns.Add, so it must run only after every
        ' assignment above. If it ran earlier, it would hand Nothing to the collection for any
        ' column not yet created.
        AddColumns()
        ' InitClass is called last, once the Columns collection has received all eight columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone the structure of this table, including all ModelColumn instances, but without any rows.
      ''' (Extended) properties defined at ModelTable or  ModelColumn level are cloned as well.
      ''' </summary>
      ''' <returns>A cloned, empty table.</returns>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is created with a parameterless constructor, so no parent table is passed to
        ' it. It is typed as the base ModelTable because that is the declared return type.
        Dim result As ObroFen.Data.ModelTable = New LANDSLTable()
        ' Copies this table's expressions into the clone's Expressions collection, which the
        ' constructor call above must already have provided.
        Expressions.CopyTo(result.Expressions)
        ' The result variable is declared as ModelTable, so it is cast to ModelRowContainer to
        ' reach the ExtendedProperties collection that serves as the copy target.
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Every column field must be non-null when this runs; both constructor patterns in this file
      ''' guarantee that by assigning all eight fields first. The sequence here fixes the order in
      ''' which the columns are registered.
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
      ''' Runs on each row that NewRow creates, before the row is returned. It writes the row's
      ''' RowIdentifier into PrimaryKeyColumn, so a new row has a key value without the caller
      ''' setting one. The same row object it receives is returned.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a LANDSLRow bound to this table and seeds its key through InitRow. Because the
      ''' return type is ModelRowBase, callers that want the typed properties cast the result, e.g.
      ''' DirectCast(table.NewRow(), LANDSLTable.LANDSLRow).
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LANDSLRow(Me))
      End Function

      ''' <summary>
      ''' Reports LANDSLRow as the row class, which matches the object NewRow builds. If the row
      ''' class changes, both places must change together.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(LANDSLRow)
        End Get
      End Property

      ''' <summary>
      ''' All three subnode tables in this file report enumTableKind.Redundant.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Redundant
        End Get
      End Property

      ''' <summary>
      ''' Typed row for LANDSL. Each property maps one-to-one to one of the table's eight columns
      ''' and looks that column up on _container on every access.
      ''' </summary>
      Public Class LANDSLRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table is handed straight to the base ModelRow constructor. The properties below cast
        ''' _container back to LANDSLTable, so rows are expected to come from LANDSLTable.NewRow.
        ''' </summary>
        Public Sub New(table As LANDSLTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' DirectCast only succeeds while _container is a LANDSLTable. A row attached to any
            ' other container class throws InvalidCastException here and in every other property
            ' of this row class.
            Return [Get](DirectCast(_container, LANDSLTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only property typed Integer, backed by IDXColumn; the other seven properties are
        ''' String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, LANDSLTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, LANDSLTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, LANDSLTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, LANDSLTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' PERSART subnode table
    ''' </summary>
    Public Class PERSARTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column PKEY
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column REFPKEY
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column IDX
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Column VALUE
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEFIC
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEQMODE
      ''' </summary>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEINFOCONDPARAM
      ''' </summary>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEDB
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Constructor for root tables (outside a ModelSet)
      ''' </summary>
      Protected Sub New()
        ' Root constructor: only the table name is passed, so the table has no parent. Clone uses
        ' this constructor to create its empty copy. The column setup below repeats the
        ' parent-bound constructor line for line, so both must be edited together when a column is
        ' added or changed.
        MyBase.New("PERSART")
        ' As in LANDSL, PKEY is the only column flagged with IsPKey = True.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
      }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The same ordering rule applies here as in the other constructor: all eight fields are
        ' assigned above before AddColumns hands them to Columns.Add.
        AddColumns()
        ' InitClass runs only after the columns are registered, in both constructors.
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor with parent table.
      ''' The constructor initializes all properties.
      ''' </summary>
      ''' <param name="parentTable">This table's parent in the parent/child relationship</param>
      Public Sub New(parentTable As P5ADRSTable)
        ' Parent-bound constructor. It differs from the root constructor only in passing the
        ' P5ADRSTable parent to the base constructor.
        MyBase.New("PERSART", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
        }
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
      ''' Clone the structure of this table, including all ModelColumn instances, but without any rows.
      ''' (Extended) properties defined at ModelTable or  ModelColumn level are cloned as well.
      ''' </summary>
      ''' <returns>A cloned, empty table.</returns>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' The protected parameterless constructor is what makes this call possible from inside the
        ' class. It yields a parentless table of the same kind with its own new column objects.
        Dim result As ObroFen.Data.ModelTable = New PERSARTTable()
        Expressions.CopyTo(result.Expressions)
        ' The result is declared as ModelTable, so the cast to ModelRowContainer is what exposes
        ' ExtendedProperties on the clone as the copy target.
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result

      End Function

      ''' <summary>
      ''' Keep this sequence in step with the eight readonly column fields. It fixes the order in
      ''' which the columns are registered: PKEY first, VALUEDB last.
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
      ''' Initialize the primary key with the row's identifier, providing a default value
      ''' </summary>
      ''' <param name="result">The new row</param>
      ''' <returns>The initialized row</returns>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Example: a row r returned by NewRow has r(PrimaryKeyColumn) set to r.RowIdentifier. Two
        ' rows created one after the other therefore each start with a key taken from their own
        ' identifier, with no caller input.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds a PERSARTRow bound to this table and passes it through InitRow before returning it
      ''' as ModelRowBase. Callers cast it to PERSARTTable.PERSARTRow to reach the typed properties.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PERSARTRow(Me))
      End Function

      ''' <summary>
      ''' RowType property
      ''' </summary>
      ''' <returns>Returns PERSARTRow's Type object</returns>
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Must name the same class that NewRow instantiates.
          Return GetType(PERSARTRow)
        End Get
      End Property

      ''' <summary>
      ''' The same kind as LANDSL and SPRSL: Redundant.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Redundant
        End Get
      End Property

      ''' <summary>
      ''' Class implementing a PERSARTTable-specific row
      ''' </summary>
      Public Class PERSARTRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table goes straight to the base ModelRow constructor. Each property below casts
        ''' _container to PERSARTTable, so the row is meant to be created by PERSARTTable.NewRow.
        ''' </summary>
        Public Sub New(table As PERSARTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The column is fetched from _container on every call rather than stored in the row,
            ' so the row always uses the column object of the table it is attached to. The cast
            ' throws InvalidCastException if that container is not a PERSARTTable.
            Return [Get](DirectCast(_container, PERSARTTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer property of PERSARTRow; its setter takes an Integer, so a value that is
        ''' not a whole number cannot reach IDXColumn through this property.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, PERSARTTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, PERSARTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, PERSARTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, PERSARTTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' SPRSL subnode table
    ''' </summary>
    Public Class SPRSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column PKEY
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column REFPKEY
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column IDX
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Column VALUE
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEFIC
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEQMODE
      ''' </summary>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEINFOCONDPARAM
      ''' </summary>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Column VALUEDB
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Constructor for root tables (outside a ModelSet)
      ''' </summary>
      Protected Sub New()
        ' Root constructor without a parent, used by Clone. It repeats the column setup of the
        ' parent-bound constructor, so any column change has to be made in both.
        MyBase.New("SPRSL")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
      }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns must follow all eight assignments above, because it reads those fields.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor with parent table.
      ''' The constructor initializes all properties.
      ''' </summary>
      ''' <param name="parentTable">This table's parent in the parent/child relationship</param>
      Public Sub New(parentTable As P5ADRSTable)
        ' Parent-bound constructor. It passes the owning P5ADRSTable to the base constructor and
        ' otherwise matches the root constructor.
        MyBase.New("SPRSL", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
        .IsPKey = True
      }
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The same ordering applies as in every constructor in this file: fields first, then
        ' AddColumns, then InitClass.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone the structure of this table, including all ModelColumn instances, but without any rows.
      ''' (Extended) properties defined at ModelTable or  ModelColumn level are cloned as well.
      ''' </summary>
      ''' <returns>A cloned, empty table.</returns>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable

        ' The parameterless constructor gives the clone no parent table. Only Expressions and
        ' ExtendedProperties are then copied onto it.
        Dim result As ObroFen.Data.ModelTable = New SPRSLTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
        Return result

      End Function

      ''' <summary>
      ''' Registers the columns in the same order as the other two tables, so all three tables in
      ''' this file share one column layout.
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
      ''' Initialize the primary key with the row's identifier, providing a default value
      ''' </summary>
      ''' <param name="result">The new row</param>
      ''' <returns>The initialized row</returns>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Seeds the key: the row's RowIdentifier is stored in PrimaryKeyColumn, and the row that
        ' came in is returned.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Example: DirectCast(spTable.NewRow(), SPRSLTable.SPRSLRow) gives a row whose PKEY column
      ''' already holds the value InitRow wrote. IDX, VALUE and the other columns are left for the
      ''' caller to set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New SPRSLRow(Me))
      End Function

      ''' <summary>
      ''' RowType property
      ''' </summary>
      ''' <returns>Returns SPRSLRow's Type object</returns>
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Must stay in step with the class NewRow instantiates.
          Return GetType(SPRSLRow)
        End Get
      End Property

      ''' <summary>
      ''' Redundant, like the other two subnode tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Redundant
        End Get
      End Property

      ''' <summary>
      ''' Class implementing a SPRSLTable-specific row
      ''' </summary>
      Public Class SPRSLRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row is bound to the SPRSLTable passed in. The properties below depend on _container
        ''' being that table class.
        ''' </summary>
        Public Sub New(table As SPRSLTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' DirectCast fails with InvalidCastException if _container is not an SPRSLTable. The
            ' same cast is repeated in every getter and setter of this row class.
            Return [Get](DirectCast(_container, SPRSLTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is read and written as Integer through IDXColumn; every other property here is
        ''' String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, SPRSLTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, SPRSLTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The last of the eight properties. It maps to VALUEDBColumn, which AddColumns registers
        ''' last.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, SPRSLTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, SPRSLTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class P5ADRSRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Data field/column P5ADRS.ADRMEMO
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ADRMEMO")>
      Public Property P5ADRS_ADRMEMO As String

        Get
          ' The column is reached through two casts: first _container to P5ADRSView, then its
          ' column field to ModelColumn(Of String), so that the typed [Get] returns a String. The
          ' inner DirectCast throws InvalidCastException if the column object has another generic
          ' type. The DisplayNameAttribute above exposes the bare name ADRMEMO, without the
          ' P5ADRS_ prefix, to System.ComponentModel consumers.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ADRMEMOColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' The setter uses the same two casts, so it fails in the same way as the getter when the
          ' types do not match.
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ADRMEMOColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ALLGZHLZIEL
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ALLGZHLZIEL")>
      Public Property P5ADRS_ALLGZHLZIEL As Long

        Get
          ' ALLGZHLZIEL is cast to ModelColumn(Of Long), so the property carries Long values. The
          ' cast type has to match the type the view column actually has.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ALLGZHLZIELColumn, ModelColumn(Of Long)))
        End Get
        Set(value As Long)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ALLGZHLZIELColumn, ModelColumn(Of Long)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ALTERKEY
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ALTERKEY")>
      Public Property P5ADRS_ALTERKEY As String

        Get
          ' A String column accessed through the same double-cast pattern as ADRMEMO.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ALTERKEYColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ALTERKEYColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ANSICHTP01KURZ
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ANSICHTP01KURZ")>
      Public Property P5ADRS_ANSICHTP01KURZ As Short

        Get
          ' ANSICHTP01KURZ is the only Short property in this class. Its cast to ModelColumn(Of
          ' Short) must agree with the column's real type, or every access throws.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANSICHTP01KURZColumn, ModelColumn(Of Short)))
        End Get
        Set(value As Short)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANSICHTP01KURZColumn, ModelColumn(Of Short)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ANSVOR
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ANSVOR")>
      Public Property P5ADRS_ANSVOR As String

        Get
          ' A String column; only the property type and the cast decide the value type, while the
          ' DisplayNameAttribute carries the bare name ANSVOR.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANSVORColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANSVORColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ANZGRBER
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ANZGRBER")>
      Public Property P5ADRS_ANZGRBER As String

        Get
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANZGRBERColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANZGRBERColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ANZMAHN
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ANZMAHN")>
      Public Property P5ADRS_ANZMAHN As Long

        Get
          ' ANZMAHN, like ALLGZHLZIEL, is a Long property and casts its column to ModelColumn(Of
          ' Long).
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANZMAHNColumn, ModelColumn(Of Long)))
        End Get
        Set(value As Long)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ANZMAHNColumn, ModelColumn(Of Long)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.ARTKENNZANZUAKTEIDBER
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("ARTKENNZANZUAKTEIDBER")>
      Public Property P5ADRS_ARTKENNZANZUAKTEIDBER As String

        Get
          ' A String column. The property name adds the P5ADRS_ prefix to the column name, while
          ' the display name leaves it off.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ARTKENNZANZUAKTEIDBERColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_ARTKENNZANZUAKTEIDBERColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.AUFBREGSL
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("AUFBREGSL")>
      Public Property P5ADRS_AUFBREGSL As String

        Get
          ' AUFBREGSL and AUFBREGSLTAX are separate String columns, each with its own column field
          ' on P5ADRSView.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_AUFBREGSLColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_AUFBREGSLColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.AUFBREGSLTAX
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("AUFBREGSLTAX")>
      Public Property P5ADRS_AUFBREGSLTAX As String

        Get
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.BANREDE
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("BANREDE")>
      Public Property P5ADRS_BANREDE As String

        Get
          ' A String column read through P5ADRSView.P5ADRS_BANREDEColumn.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_BANREDEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_BANREDEColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.BETRGRBER
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("BETRGRBER")>
      Public Property P5ADRS_BETRGRBER As String

        Get
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_BETRGRBERColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_BETRGRBERColumn, ModelColumn(Of String)), value)
        End Set

      End Property

      ''' <summary>
      ''' Data field/column P5ADRS.CHARSET
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("CHARSET")>
      Public Property P5ADRS_CHARSET As String

        Get
          ' CHARSET follows the same String pattern. The setter passes the value straight to [Set]
          ' with no conversion or check at this level.
          Return [Get](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_CHARSETColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, P5ADRSView).P5ADRS_CHARSETColumn, ModelColumn(Of String)), value)
        End Set

      End Property

    End Class

  End Class

End Namespace
