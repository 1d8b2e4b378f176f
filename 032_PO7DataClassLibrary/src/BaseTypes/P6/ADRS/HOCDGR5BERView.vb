' Provides a view over the HOCDGR5BER sub-table of ADRS, plus the nested table and row classes
' that hold its data. The inner table declares eight typed columns, registers them in a fixed
' order and keys each new row with its row identifier. Its CreateView picks a view constructor by
' the runtime type of the parent row. The view builds five prefixed String columns over the
' table's value columns in CreateColumns, and the row view exposes only those five, so PKEY,
' REFPKEY and IDX are reachable only through the table row. Row properties on both levels find
' their column by casting _container to the owning class.
Imports PatConstants
Imports ObroFen

Namespace BaseTypes.P6.ADRS

  ''' <summary>
  ''' A one-to-one ModelView of the [ADRS_HOCDGR5BER] Table.
  ''' </summary>
  Partial Public Class HOCDGR5BERView
    Inherits ObroFen.Data.Specialized.ModelView

    '' Column Members
    Protected _HOCDGR5BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' Like the VALUE column field above, these fields stay Nothing until CreateColumns assigns
    ''' them, and the public column properties return them unchanged.
    ''' </summary>
    Protected _HOCDGR5BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HOCDGR5BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HOCDGR5BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HOCDGR5BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    '' Basic constructor that accepts an argument for table type.
    Public Sub New(ByVal mt As HOCDGR5BERView.HOCDGR5BERTable)
      ' Every constructor passes the same view name "ADRS_HOCDGR5BER". This one takes a bare table
      ' and is what CreateView uses when there is no parent row.
      MyBase.New("ADRS_HOCDGR5BER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of parentRow, so CreateView can
    ''' hand each cast row to a matching overload. All of them forward identically to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR5BER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR5BER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A view can also hang under a row of its own type, given either as a row view or as a raw
    ''' table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As HOCDGR5BERView.HOCDGR5BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR5BER", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("ADRS_HOCDGR5BER", parentRow, relation)
    End Sub

    '' Initializes the view's columns.
    Protected Overrides Sub CreateColumns()
      Dim t As HOCDGR5BERView.HOCDGR5BERTable
      ' The key "HOCDGR5BER" matches the name the table class passes to its base constructor.
      ' DirectCast throws InvalidCastException if the entry is not a HOCDGR5BERTable.
      t = DirectCast(_tables.Value("HOCDGR5BER"), HOCDGR5BERView.HOCDGR5BERTable)
      ' Each view column gets the "HOCDGR5BER_" prefix and wraps the table column of the same
      ' suffix. For example, "HOCDGR5BER_VALUE" is built over t.VALUEColumn.
      _HOCDGR5BER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR5BER_VALUE", t.VALUEColumn)
      Columns.Add(_HOCDGR5BER_VALUEColumn)

      _HOCDGR5BER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR5BER_VALUEFIC", t.VALUEFICColumn)
      Columns.Add(_HOCDGR5BER_VALUEFICColumn)

      _HOCDGR5BER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR5BER_VALUEQMODE", t.VALUEQMODEColumn)
      Columns.Add(_HOCDGR5BER_VALUEQMODEColumn)

      _HOCDGR5BER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR5BER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
      Columns.Add(_HOCDGR5BER_VALUEINFOCONDPARAMColumn)

      ' Only the five value columns are mapped. PKEY, REFPKEY and IDX get no view column, so
      ' HOCDGR5BERRowView has no property for them.
      _HOCDGR5BER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HOCDGR5BER_VALUEDB", t.VALUEDBColumn)
      Columns.Add(_HOCDGR5BER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Returns Nothing if read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property HOCDGR5BER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR5BER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property HOCDGR5BER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR5BER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property HOCDGR5BER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR5BER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property HOCDGR5BER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR5BER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property HOCDGR5BER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HOCDGR5BER_VALUEDBColumn
      End Get
    End Property


    '' Core overrides
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Wraps a table row in a row view tied to this view. The cast requires innerRow to be a
      ' HOCDGR5BERRow; any other row type throws InvalidCastException.
      Return New HOCDGR5BERView.HOCDGR5BERRowView(Me, DirectCast(innerRow, HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow))
    End Function
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        ' Must name the same type that NewRow constructs.
        Return GetType(HOCDGR5BERView.HOCDGR5BERRowView)
      End Get
    End Property

    ''' <summary>
    ''' An inner table to understand how the database models the fields for 
    ''' the [ADRS_HOCDGR5BER] table.
    ''' </summary>
    Public Class HOCDGR5BERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '' Columns from the Base Table, recreated for the most specialized
      '' table class.
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      ''' <summary>
      ''' The column fields are ReadOnly, so only the two constructors can assign them. Both
      ''' constructors repeat the same eight assignments, and a new column must be added to both and
      ''' to AddColumns.
      ''' </summary>
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''No arg constructor
      Protected Sub New()
        ' This name is the string CreateColumns looks up in _tables.
        MyBase.New("HOCDGR5BER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        ' PKEY is the only column flagged as a primary key here.
        PKEYColumn.IsPKey = True

        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        ' Order matters: AddColumns adds the fields as they currently stand, so calling it before
        ' the assignments above would add Nothing entries. InitClass runs only after all eight
        ' columns are registered.
        AddColumns()
        InitClass()
      End Sub

      ''Constructor for a table that belongs to a parent table
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        ' Same column setup as the protected constructor, but the table is attached to a parent
        ' ADRS table.
        MyBase.New("HOCDGR5BER", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True

        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built with the parameterless constructor, so InitClone receives a fresh
        ' table with all eight columns but no parent table passed at construction.
        Return MyBase.InitClone(New HOCDGR5BERView.HOCDGR5BERTable)
      End Function

      Protected Sub AddColumns()
        ' This order fixes each column's position in Columns: PKEY first, then REFPKEY, IDX,
        ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB last.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        ' Types are tested in order. For example, Nothing yields a top-level view, an ADRSRowView
        ' goes to the ADRSRowView overload, and a HOCDGR5BERRow goes to the last branch. Each cast
        ' matches the type just tested, so it cannot fail.
        If parentRow Is Nothing Then
          Return New HOCDGR5BERView(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New HOCDGR5BERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New HOCDGR5BERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGR5BERView.HOCDGR5BERRowView Then
          Return New HOCDGR5BERView(DirectCast(parentRow, HOCDGR5BERView.HOCDGR5BERRowView), parentRelation)
        ElseIf TypeOf parentRow Is HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow Then
          Return New HOCDGR5BERView(DirectCast(parentRow, HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow), parentRelation)
        End If
        ' Reached only when parentRow is not Nothing and matches none of the four row types.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row gets its RowIdentifier as its primary key value, so it carries a key
        ' before any other column is set.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Rows from this method are always HOCDGR5BERRow instances and have already passed through
        ' InitRow.
        Return InitRow(New HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(HOCDGR5BERView.HOCDGR5BERTable.HOCDGR5BERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' The table reports itself as a P6_Sub table kind.
          Return PatConstants.enumTableKind.P6_Sub
        End Get
      End Property

      Public Class HOCDGR5BERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As HOCDGR5BERView.HOCDGR5BERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Every row accessor resolves its column on each call by casting _container to
        ''' HOCDGR5BERTable. If the container were any other table type, get and set would throw
        ''' InvalidCastException.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Integer column. The others are all String.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](DirectCast(_container, HOCDGR5BERTable).IDXColumn, Value)
          End Set
        End Property


        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, HOCDGR5BERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](DirectCast(_container, HOCDGR5BERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class HOCDGR5BERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The display names do not all follow the property names. HOCDGR5BER_VALUE shows as
      ''' "HOCDGR5BER_DESC" and HOCDGR5BER_VALUEDB as "HOCDGR5BER", while the middle three use the
      ''' unprefixed column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("HOCDGR5BER_DESC")>
      Public Property HOCDGR5BER_VALUE As String
        Get
          ' Reads go through the view's column, which wraps the table's VALUE column. This
          ' requires _container to be a HOCDGR5BERView, or the cast throws.
          Return [Get](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          [Set](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property HOCDGR5BER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          [Set](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property HOCDGR5BER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          [Set](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property HOCDGR5BER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          [Set](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("HOCDGR5BER")>
      Public Property HOCDGR5BER_VALUEDB As String
        Get
          ' Same pattern as the other row-view properties: the view column wraps t.VALUEDBColumn
          ' from CreateColumns.
          Return [Get](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          [Set](DirectCast(_container, HOCDGR5BERView).HOCDGR5BER_VALUEDBColumn, Value)
        End Set
      End Property


    End Class

  End Class

End Namespace
