' Defines the FEGRU table with eight columns keyed by PKEY, its typed row class FEGRURow, and the
' factory that builds FEGRUView instances. Both constructors register the columns and then call
' InitClass, so the columns are in place before the base class initialises. NewRow always passes a
' fresh FEGRURow through InitRow, which seeds the primary key from the row identifier. CreateView
' chooses the FEGRUView constructor from the runtime type of the parent row. Other parent types
' fall through to the base class.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
  Partial Public Class FEGRUView
    Partial Public Class FEGRUTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, which makes it the key that InitRow fills for each
      ''' new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)

      ''' <summary>
      ''' IDX is the only non-string column, and it is created with 0 where the string columns use
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0)

      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)

      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)

      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)

      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructor"

      ''' <summary>
      ''' The parameterless constructor creates a table with no AKTE parent, and Clone depends on
      ''' it.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FEGRU")
        ' AddColumns must run before InitClass so that the base initialisation already sees all
        ' eight columns.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' This is the public way to build the table as a child of an AKTETable, and the same name
      ''' "FEGRU" is passed to the base.
      ''' </summary>
      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("FEGRU", parentTable)
        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Overrides"

      ''' <summary>
      ''' Clone builds a fresh parentless table and hands it to InitClone, so the copy does not get
      ''' this table's parent through this constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FEGRUTable())
      End Function

      ''' <summary>
      ''' Columns are added in a fixed order with PKEY first, and that order sets their positions in
      ''' the Columns collection.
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
      ''' The type checks run in order, so the first match decides the view. For example, a Nothing
      ''' parent gives a standalone view over this table. An AKTERow gives a child view tied to
      ''' parentRelation, and so does an FEGRURow.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New FEGRUView(Me)
        If TypeOf parentRow Is AKTEView.AKTERowView Then Return New FEGRUView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then Return New FEGRUView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        If TypeOf parentRow Is FEGRUView.FEGRURowView Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
        If TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' The primary key is set to the row's RowIdentifier, so a new row gets a key before any
      ''' caller sets PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows are only created through InitRow here, so every row from NewRow starts with a key.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FEGRURow(Me))
      End Function

      ''' <summary>
      ''' RowType reports FEGRURow, the class that NewRow actually creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FEGRURow)
        End Get
      End Property

#End Region

#Region "Properties"

      ''' <summary>
      ''' This table reports itself as enumTableKind.P6.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.P6
        End Get
      End Property

#End Region

#Region "FEGRURow"

      ''' <summary>
      ''' FEGRURow is a typed row whose accessors cast _container to FEGRUTable. A row held by any
      ''' other table type throws on first access.
      ''' </summary>
      Public Class FEGRURow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FEGRUTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX reads and writes an Int32 through the generic IDXColumn.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return [Get](DirectCast(_container, FEGRUTable).IDXColumn)
          End Get
          Set(value As Int32)
            [Set](DirectCast(_container, FEGRUTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, FEGRUTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, FEGRUTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class
      'FEGRURow 

#End Region


    End Class
    'FEGRUTable 

  End Class

End Namespace
