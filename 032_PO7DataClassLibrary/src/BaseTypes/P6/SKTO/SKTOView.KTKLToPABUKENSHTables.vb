' Defines typed tables nested in SKTOView. Each one is a ModelTable with a fixed set of typed
' columns and a nested row class whose properties read and write those columns. A table
' constructor creates its ModelColumn objects, registers them with the base Columns collection
' through AddColumns, and then calls InitClass. NewRow builds a typed row bound to the table, and
' InitRow stamps the row's RowIdentifier into the primary-key column before the row is handed out.
' Row properties find their column by casting the row's _container back to the owning table type,
' so a row works only inside the table class it was built for. PABUKENSHTable adds three extra
' columns to the common PKEY, REFPKEY, IDX and VALUE* layout and tags them through
' ExtendedProperties.
Imports PatConstants
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SKTO
 Partial Public Class SKTOView
  Inherits ModelView
  Partial Public Class KTKLTable
   Inherits ObroFen.Data.Specialized.ModelTable

   ''' <summary>
   ''' Builds the eight KTKL columns under the given SKTOTable parent. PKEY is the only one flagged
   ''' IsPKey. IDX is the only Integer column and is created with 0 as its second argument, where
   ''' every String column gets Nothing.
   ''' </summary>
   Public Sub New(parentTable As SKTOView.SKTOTable)
    MyBase.New("KTKL", parentTable)
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    ' AddColumns reads the column fields, so it must run after all of them are assigned above;
    ' calling it earlier would pass Nothing to Columns.Add.
    AddColumns()
    ' InitClass runs last, after the complete column list is registered with the base.
    InitClass()
   End Sub

   ''' <summary>
   ''' Builds the copy through the parameterless constructor, so the new table has no parent
   ''' SKTOTable, and returns whatever InitClone produces from it.
   ''' </summary>
   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    Return InitClone(New SKTOView.KTKLTable())
   End Function

   ''' <summary>
   ''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the five VALUE columns. Code
   ''' that addresses Columns by position depends on this order.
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
   ''' Copies the row's RowIdentifier into the column the base reports as PrimaryKeyColumn, so a
   ''' fresh row already has a key when it is returned. The DirectCast throws InvalidCastException
   ''' if the row is not a ModelRowBase.
   ''' </summary>
   Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ObroFen.Data.ModelRowBase).RowIdentifier
    Return result
   End Function

   ''' <summary>
   ''' Every row made here passes through InitRow. For example, a new KTKLRow whose RowIdentifier is
   ''' R comes back with R already stored in the primary-key column.
   ''' </summary>
   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    Return InitRow(New SKTOView.KTKLTable.KTKLRow(Me))
   End Function

   ''' <summary>
   ''' Names KTKLRow as the row class of this table, matching the type that NewRow constructs.
   ''' </summary>
   Public Overrides ReadOnly Property RowType As Type
    Get
     Return GetType(SKTOView.KTKLTable.KTKLRow)
    End Get
   End Property

   ''' <summary>
   ''' Classifies the table as a List; PABUHABENKTOTable and PABUKENSHTable return the same kind.
   ''' </summary>
   Public Overrides ReadOnly Property TableKind As enumTableKind
    Get
     Return enumTableKind.List
    End Get
   End Property

   ''' <summary>
   ''' Typed row for KTKLTable. Each property looks up its column on the owning table at call time
   ''' and holds no column reference of its own.
   ''' </summary>
   Public Class KTKLRow
    Inherits ObroFen.Data.ModelRow

    ''' <summary>
    ''' Hands the table to the base constructor. The properties below cast _container to KTKLTable,
    ''' so the row must belong to a KTKLTable for them to work.
    ''' </summary>
    Public Sub New(table As SKTOView.KTKLTable)
     MyBase.New(table)
    End Sub

    Public Property PKEY As String
     Get
      ' DirectCast throws InvalidCastException if _container is not a KTKLTable. The stored value
      ' is returned as String through the generic Get.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).PKEYColumn)
     End Get
     Set(value As String)
      ' Writes go through the generic Set with the same column lookup, so the owning table's
      ' column object decides where the value lands.
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).PKEYColumn, value)
     End Set
    End Property

    Public Property REFPKEY As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).REFPKEYColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).REFPKEYColumn, value)
     End Set
    End Property

    Public Property IDX As Integer
     Get
      ' IDX is the only property read and written as Integer. Every other field of the row is a
      ' String.
      Return Me.[Get](Of Integer)(DirectCast(_container, SKTOView.KTKLTable).IDXColumn)
     End Get
     Set(value As Integer)
      Me.[Set](Of Integer)(DirectCast(_container, SKTOView.KTKLTable).IDXColumn, value)
     End Set
    End Property

    Public Property VALUE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEColumn, value)
     End Set
    End Property

    Public Property VALUEFIC As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEFICColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEFICColumn, value)
     End Set
    End Property

    Public Property VALUEQMODE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEQMODEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEQMODEColumn, value)
     End Set
    End Property

    Public Property VALUEINFOCONDPARAM As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEINFOCONDPARAMColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEINFOCONDPARAMColumn, value)
     End Set
    End Property

    Public Property VALUEDB As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEDBColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.KTKLTable).VALUEDBColumn, value)
     End Set
    End Property
   End Class
  End Class
  ''' <summary>
  ''' Uses the same eight-column layout as KTKLTable. It declares its column fields here and has two
  ''' constructors that differ only in whether a parent SKTOTable is passed to the base.
  ''' </summary>
  Public Class PABUHABENKTOTable
   Inherits ObroFen.Data.Specialized.ModelTable
   ''' <summary>
   ''' The column fields are ReadOnly, so only a constructor can assign them, and both constructors
   ''' below must set every one before AddColumns reads it.
   ''' </summary>
   Public ReadOnly PKEYColumn As ModelColumn(Of String)
   Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
   Public ReadOnly IDXColumn As ModelColumn(Of Integer)
   Public ReadOnly VALUEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
   Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
   Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

   ''' <summary>
   ''' This protected parameterless constructor builds a table with no parent and is the one Clone
   ''' uses. Its column setup mirrors the public constructor line for line, so a column change must
   ''' be made in both.
   ''' </summary>
   Protected Sub New()
    MyBase.New("PABUHABENKTO")
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    AddColumns()
    InitClass()
   End Sub

   ''' <summary>
   ''' Public constructor for a table that belongs to an SKTOTable. It passes the parent and the
   ''' table name PABUHABENKTO to the base.
   ''' </summary>
   Public Sub New(parentTable As SKTOView.SKTOTable)
    MyBase.New("PABUHABENKTO", parentTable)
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    AddColumns()
    InitClass()
   End Sub

   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    ' The copy comes from the protected constructor, so it has all eight columns but no parent
    ' table.
    Return InitClone(New SKTOView.PABUHABENKTOTable())
   End Function

   ''' <summary>
   ''' Same order as KTKLTable: key, reference, index, then the VALUE columns. Any positional access
   ''' to Columns depends on it.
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

   Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    ' Stamps RowIdentifier into the primary-key column. PKEY is the only column built with IsPKey
    ' = True.
    result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ObroFen.Data.ModelRowBase).RowIdentifier
    Return result
   End Function

   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    ' Constructs the typed row bound to this table and runs it through InitRow before returning
    ' it.
    Return InitRow(New SKTOView.PABUHABENKTOTable.PABUHABENKTORow(Me))
   End Function

   Public Overrides ReadOnly Property RowType As Type
    Get
     Return GetType(SKTOView.PABUHABENKTOTable.PABUHABENKTORow)
    End Get
   End Property

   ''' <summary>
   ''' Reports the table as a List, the same kind KTKLTable reports.
   ''' </summary>
   Public Overrides ReadOnly Property TableKind As enumTableKind
    Get
     Return enumTableKind.List
    End Get
   End Property

   ''' <summary>
   ''' Typed row for PABUHABENKTOTable. Its properties resolve columns through PABUHABENKTOTable, so
   ''' the row must sit in that table type.
   ''' </summary>
   Public Class PABUHABENKTORow
    Inherits ObroFen.Data.ModelRow

    Public Sub New(table As SKTOView.PABUHABENKTOTable)
     MyBase.New(table)
    End Sub

    Public Property PKEY As String
     Get
      ' DirectCast throws InvalidCastException if the row's _container is any other table class,
      ' even one with identical column names.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).PKEYColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).PKEYColumn, value)
     End Set
    End Property

    Public Property REFPKEY As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).REFPKEYColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).REFPKEYColumn, value)
     End Set
    End Property

    Public Property IDX As Integer
     Get
      ' Read as Integer through the IDX column of PABUHABENKTOTable.
      Return Me.[Get](Of Integer)(DirectCast(_container, SKTOView.PABUHABENKTOTable).IDXColumn)
     End Get
     Set(value As Integer)
      Me.[Set](Of Integer)(DirectCast(_container, SKTOView.PABUHABENKTOTable).IDXColumn, value)
     End Set
    End Property

    Public Property VALUE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEColumn, value)
     End Set
    End Property

    Public Property VALUEFIC As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEFICColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEFICColumn, value)
     End Set
    End Property

    Public Property VALUEQMODE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEQMODEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEQMODEColumn, value)
     End Set
    End Property

    Public Property VALUEINFOCONDPARAM As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEINFOCONDPARAMColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEINFOCONDPARAMColumn, value)
     End Set
    End Property

    Public Property VALUEDB As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEDBColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUHABENKTOTable).VALUEDBColumn, value)
     End Set
    End Property
   End Class
  End Class
  ''' <summary>
  ''' Extends the common layout with VALUE1, VALUE2 and VALUE3 for eleven columns in total. The
  ''' extra three are String columns that AddColumns tags with a ColFunction extended property.
  ''' </summary>
  Public Class PABUKENSHTable
   Inherits ObroFen.Data.Specialized.ModelTable
   Public ReadOnly PKEYColumn As ModelColumn(Of String)
   Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
   Public ReadOnly IDXColumn As ModelColumn(Of Integer)
   Public ReadOnly VALUEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
   Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
   Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
   ''' <summary>
   ''' The three extra column fields are ReadOnly like the rest and are assigned only in the
   ''' constructors below.
   ''' </summary>
   Public ReadOnly VALUE1Column As ModelColumn(Of String)
   Public ReadOnly VALUE2Column As ModelColumn(Of String)
   Public ReadOnly VALUE3Column As ModelColumn(Of String)

   ''' <summary>
   ''' This protected constructor builds the table with no parent and is used by Clone. It must
   ''' create the same eleven columns as the public constructor.
   ''' </summary>
   Protected Sub New()
    MyBase.New("PABUKENSH")
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    ' The extra columns are created like the other String columns: Nothing as the second argument
    ' and an empty filter array.
    VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    AddColumns()
    InitClass()
   End Sub

   ''' <summary>
   ''' Public constructor that attaches the table to a parent SKTOTable under the name PABUKENSH.
   ''' </summary>
   Public Sub New(parentTable As SKTOView.SKTOTable)
    MyBase.New("PABUKENSH", parentTable)
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    ' AddColumns also applies the ColFunction tags, so running it here after the fields are
    ' assigned is what gives a new table its tagged columns.
    AddColumns()
    InitClass()
   End Sub

   Public Overrides Function Clone() As ObroFen.Data.ModelTable
    ' The clone gets the ColFunction tags too, because the parameterless constructor also calls
    ' AddColumns.
    Return InitClone(New SKTOView.PABUKENSHTable())
   End Function

   ''' <summary>
   ''' The first eight columns keep the common order. VALUE1, VALUE2 and VALUE3 follow as positions
   ''' nine to eleven.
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
    ' Each tag is set right after its column is added. The pairing is VALUE1 to CONTEXT, VALUE2 to
    ' QMODE and VALUE3 to INFOCONDPARAM, and the first eight columns get no ColFunction entry
    ' here.
    VALUE1Column.ExtendedProperties("ColFunction") = "CONTEXT"
    MyBase.Columns.Add(VALUE2Column)
    VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
    MyBase.Columns.Add(VALUE3Column)
    VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
   End Sub

   Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
    ' The primary-key column receives the row's RowIdentifier exactly as in the other tables.
    result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ObroFen.Data.ModelRowBase).RowIdentifier
    Return result
   End Function

   Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
    ' Builds a PABUKENSHRow bound to this table and runs it through InitRow.
    Return InitRow(New SKTOView.PABUKENSHTable.PABUKENSHRow(Me))
   End Function

   Public Overrides ReadOnly Property RowType As Type
    Get
     ' Names PABUKENSHRow as the row class, matching NewRow.
     Return GetType(SKTOView.PABUKENSHTable.PABUKENSHRow)
    End Get
   End Property

   Public Overrides ReadOnly Property TableKind As enumTableKind
    Get
     ' Reports the table as a List, like the tables above.
     Return enumTableKind.List
    End Get
   End Property

   ''' <summary>
   ''' Typed row for PABUKENSHTable. It has eleven properties, one for each registered column.
   ''' </summary>
   Public Class PABUKENSHRow
    Inherits ObroFen.Data.ModelRow

    Public Sub New(table As SKTOView.PABUKENSHTable)
     MyBase.New(table)
    End Sub

    Public Property PKEY As String
     Get
      ' DirectCast throws InvalidCastException if the row's _container is not a PABUKENSHTable.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).PKEYColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).PKEYColumn, value)
     End Set
    End Property

    Public Property REFPKEY As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).REFPKEYColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).REFPKEYColumn, value)
     End Set
    End Property

    Public Property IDX As Integer
     Get
      ' IDX is again the only Integer property. The rest are Strings.
      Return Me.[Get](Of Integer)(DirectCast(_container, SKTOView.PABUKENSHTable).IDXColumn)
     End Get
     Set(value As Integer)
      Me.[Set](Of Integer)(DirectCast(_container, SKTOView.PABUKENSHTable).IDXColumn, value)
     End Set
    End Property

    Public Property VALUE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEColumn, value)
     End Set
    End Property

    Public Property VALUEFIC As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEFICColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEFICColumn, value)
     End Set
    End Property

    Public Property VALUEQMODE As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEQMODEColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEQMODEColumn, value)
     End Set
    End Property

    Public Property VALUEINFOCONDPARAM As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEINFOCONDPARAMColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEINFOCONDPARAMColumn, value)
     End Set
    End Property

    Public Property VALUEDB As String
     Get
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEDBColumn)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUEDBColumn, value)
     End Set
    End Property

    Public Property VALUE1 As String
     Get
      ' Reads the column tagged CONTEXT. The tag lives on the column, so the property itself
      ' treats the value as a plain String.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE1Column)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE1Column, value)
     End Set
    End Property

    Public Property VALUE2 As String
     Get
      ' Reads the column tagged QMODE. It is a separate column from VALUEQMODE and is stored
      ' independently.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE2Column)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE2Column, value)
     End Set
    End Property

    Public Property VALUE3 As String
     Get
      ' Reads the column tagged INFOCONDPARAM. It is separate from VALUEINFOCONDPARAM.
      Return Me.[Get](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE3Column)
     End Get
     Set(value As String)
      Me.[Set](Of String)(DirectCast(_container, SKTOView.PABUKENSHTable).VALUE3Column, value)
     End Set
    End Property
   End Class
  End Class
  Partial Public Class PABUSOLLKTOTable
   Inherits ObroFen.Data.Specialized.ModelTable
   ''' <summary>
   ''' Declares the same eight ReadOnly column fields as PABUHABENKTOTable, so only a constructor
   ''' can assign them.
   ''' </summary>
   Public ReadOnly PKEYColumn As ModelColumn(Of String)
   Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
   Public ReadOnly IDXColumn As ModelColumn(Of Integer)
   Public ReadOnly VALUEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
   Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
   Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
   Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

   ''' <summary>
   ''' This parameterless protected constructor builds the table without a parent under the name
   ''' PABUSOLLKTO. Every ReadOnly column field must be set before AddColumns reads it.
   ''' </summary>
   Protected Sub New()
    MyBase.New("PABUSOLLKTO")
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
    VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
    ' AddColumns and InitClass run in the same order as in the other tables: first register the
    ' columns, then call InitClass.
    AddColumns()
    InitClass()
   End Sub
  End Class
 End Class
End Namespace
