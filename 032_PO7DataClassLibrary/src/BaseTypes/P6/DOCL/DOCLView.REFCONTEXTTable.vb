' Gives typed access to the columns of tables nested in DOCLView. Each table keeps its ModelColumn
' objects as read-only instance fields. Its constructors call AddColumns and then InitClass. Each
' row property reads or writes through the base Get/Set, using the column object of the table that
' holds the row. In REFCONTEXTTable, NewRow binds a REFCONTEXTRow to the table, and InitRow then
' copies the row identifier into the primary key. Clone builds a parentless instance and hands it
' to InitClone.
Option Explicit On
Option Infer Off
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
#Disable Warning BC42105 ' Function does not return a value on all code paths
#Disable Warning BC42105 ' Function does not return a value on all code paths
#Disable Warning BC42105 ' Function does not return a value on all code paths


Namespace BaseTypes.P6.DOCL
  Partial Public Class DOCLView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class CASCPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class CASCPKEYRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' CASCPKEYRow's accessors reach their columns by casting _container to CASCPKEYTable. If
        ''' the row sits in another container type, DirectCast throws InvalidCastException. If
        ''' _container is Nothing, the member access throws NullReferenceException.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-string accessor in this row and is read and written as Integer.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, CASCPKEYTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, CASCPKEYTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, CASCPKEYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, CASCPKEYTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' REFCONTEXTTable holds ten columns. PKEY is the primary key, and VALUE1 and VALUE2 are tagged
    ''' through ExtendedProperties when they are registered. Rows are always created as
    ''' REFCONTEXTRow.
    ''' </summary>
    Public Class REFCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '--- columns
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' The column objects are per-instance fields, so every table instance, clones included, has
      ''' its own set. Rows find them through their own container.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only Integer column. Its second constructor argument is 0, while every string
      ''' column here passes Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 and VALUE2 are the only columns of this table that get a ColFunction extended
      ''' property; AddColumns sets it.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

      ''' <summary>
      ''' This constructor is Protected and passes only the table name, so outside code must supply
      ''' a DOCLTable parent. Clone uses it to build a parentless copy.
      ''' </summary>
      Protected Sub New
        MyBase.New("REFCONTEXT") ' no parent table
        'means not used as nested table
        AddColumns
        'custom code
        'to be called at the end
        InitClass
      End Sub

      ''' <summary>
      ''' creates a new table with parent table
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLTable)
        ' The parent DOCLTable is passed on to the base together with the same REFCONTEXT name the
        ' parentless constructor uses.
        MyBase.New("REFCONTEXT", parentTable)
        ' Both constructors run AddColumns before InitClass. A change to this order in one
        ' constructor should be mirrored in the other.
        AddColumns
        'custom code
        'to be called at the end
        InitClass

      End Sub

      ''' <summary>
      ''' Returns whatever InitClone makes of a fresh instance. That instance already has its own
      ''' column objects registered by its own constructor, so the copy never shares column objects
      ''' with this table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFCONTEXTTable())
      End Function

      ''' <summary>
      ''' The order of the Add calls fixes the order of Columns. For example, PKEY is at index 0,
      ''' IDX at 2 and VALUE2 at 9.
      ''' </summary>
      Protected Sub AddColumns
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The extended property is set right after the column is added. Only the ColFunction key
        ' is written, and only on VALUE1 and VALUE2.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      '--- make new row
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Each new row's primary key starts as its RowIdentifier, so a row has a key value before
        ' any caller sets PKEY. Setting PKEY later overwrites it.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' NewRow is the row factory. It binds the row to Me first, so InitRow can write the key
      ''' through the row's table-aware indexer.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New REFCONTEXTRow(Me))
      End Function

      ''' <summary>
      ''' RowType names the same class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(REFCONTEXTRow)
        End Get
      End Property

      ''' <summary>
      ''' Every REFCONTEXTTable reports enumTableKind.Context, whatever parent it was built with.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Context
        End Get
      End Property

      ''' <summary>
      ''' REFCONTEXTRow adds one typed property per column of REFCONTEXTTable, in the same order as
      ''' AddColumns.
      ''' </summary>
      Public Class REFCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The table passed in becomes the row's container, which every accessor below casts back
        ''' to REFCONTEXTTable.
        ''' </summary>
        Public Sub New(table As REFCONTEXTTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY reads and writes the column flagged IsPKey, which InitRow seeds with the row
        ''' identifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX goes through Get(Of Integer)/Set(Of Integer). It is the only accessor of this row
        ''' that is not a string.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, REFCONTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 are plain string accessors. The ColFunction tags on their columns are
        ''' set by the table in AddColumns, not by anything in the row.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column, value)
          End Set
        End Property

        '--- list fields
        '--- array fields 
      End Class
    End Class

    Partial Public Class REFTRAITTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '--- columns
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFTRAITTable starts with the same ten columns that REFCONTEXTTable declares, with the
      ''' same names, types and constructor arguments. It then adds VALUE3 through VALUE23, for 31
      ''' columns in all.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' As in REFCONTEXTTable, IDX is the only Integer column and passes 0 where the string
      ''' columns pass Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
      ''' <summary>
      ''' VALUE3 to VALUE23 continue the numbered string columns and exist only on REFTRAITTable.
      ''' </summary>
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
      Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
      Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)
      Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6", Nothing)
      Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7", Nothing)
      Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8", Nothing)
      Public ReadOnly VALUE9Column As New ModelColumn(Of String)("VALUE9", Nothing)
      Public ReadOnly VALUE10Column As New ModelColumn(Of String)("VALUE10", Nothing)
      Public ReadOnly VALUE11Column As New ModelColumn(Of String)("VALUE11", Nothing)
      Public ReadOnly VALUE12Column As New ModelColumn(Of String)("VALUE12", Nothing)
      Public ReadOnly VALUE13Column As New ModelColumn(Of String)("VALUE13", Nothing)
      Public ReadOnly VALUE14Column As New ModelColumn(Of String)("VALUE14", Nothing)
      Public ReadOnly VALUE15Column As New ModelColumn(Of String)("VALUE15", Nothing)
      Public ReadOnly VALUE16Column As New ModelColumn(Of String)("VALUE16", Nothing)
      Public ReadOnly VALUE17Column As New ModelColumn(Of String)("VALUE17", Nothing)
      Public ReadOnly VALUE18Column As New ModelColumn(Of String)("VALUE18", Nothing)
      Public ReadOnly VALUE19Column As New ModelColumn(Of String)("VALUE19", Nothing)
      Public ReadOnly VALUE20Column As New ModelColumn(Of String)("VALUE20", Nothing)
      Public ReadOnly VALUE21Column As New ModelColumn(Of String)("VALUE21", Nothing)
      Public ReadOnly VALUE22Column As New ModelColumn(Of String)("VALUE22", Nothing)
      Public ReadOnly VALUE23Column As New ModelColumn(Of String)("VALUE23", Nothing)

      ''' <summary>
      ''' Like its REFCONTEXTTable counterpart, this constructor is Protected. It creates the table
      ''' without a parent and is what Clone calls.
      ''' </summary>
      Protected Sub New
        MyBase.New("REFTRAIT") ' no parent table
        'means not used as nested table
        AddColumns
        'custom code
        'to be called at the end
        InitClass
      End Sub

      ''' <summary>
      ''' creates a new table with parent table
      ''' </summary>
      Public Sub New(ByVal parentTable As DOCLTable)
        ' The public constructor attaches the table to a DOCLTable parent under the REFTRAIT name.
        MyBase.New("REFTRAIT", parentTable)
        ' Columns are registered before InitClass runs, in the same order as the parentless
        ' constructor.
        AddColumns
        'custom code
        'to be called at the end
        InitClass

      End Sub

      ''' <summary>
      ''' Clone builds a parentless REFTRAITTable, which registers its own column objects, and
      ''' returns the result of InitClone on it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New REFTRAITTable())
      End Function

      '--- make new row
      '--- list reference table
      '--- array reference table
    End Class
  End Class
End Namespace
