' Defines a typed model view over the detail table BEZFELDAUSLBER, along with the table's
' definition and its two row types. The table holds eight columns: a primary key, a reference key,
' an integer IDX and five string values. The view exposes only the five string columns, each
' wrapped in a ModelColumn(Of String, String) that points back to the matching table column. The
' table's CreateView builds a view by choosing a constructor from the runtime type of the parent
' row. The view's NewRow wraps inner rows in BEZFELDAUSLBERRowView objects whose properties read
' and write through the view columns, while the table's NewRow creates plain rows whose primary
' key is seeded from the row identifier.
Imports System.ComponentModel
Namespace BaseTypes.P6.K096AKTE

#Region "BEZFELDAUSLBER"
  ''' <summary>
  ''' Represents a  modelview on the table [BEZFELDAUSLBER].
  ''' </summary>
  Public Class BEZFELDAUSLBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a view that is not bound to any parent row; CreateView takes this path when it
    ''' receives no parent row. All five constructors pass the same view name,
    ''' "K096AKTE_BEZFELDAUSLBER", to the base class.
    ''' </summary>
    Public Sub New(mt As BEZFELDAUSLBERTable)
      MyBase.New("K096AKTE_BEZFELDAUSLBER", mt)
    End Sub

    ''' <summary>
    ''' Binds the view to a parent row through a relation. The four parent-row overloads differ only
    ''' in the parent's static type, which CreateView matches with its TypeOf checks.
    ''' </summary>
    Public Sub New(parentRow As K096AKTEView.K096AKTERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K096AKTE_BEZFELDAUSLBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As K096AKTEView.K096AKTETable.K096AKTERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K096AKTE_BEZFELDAUSLBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This overload and the next take a BEZFELDAUSLBER row as parent, so CreateView can also build
    ''' this view under a row of the same table.
    ''' </summary>
    Public Sub New(parentRow As BEZFELDAUSLBERView.BEZFELDAUSLBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K096AKTE_BEZFELDAUSLBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("K096AKTE_BEZFELDAUSLBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Looks up the table under the key "BEZFELDAUSLBER", which is the name the table passes to its
    ''' base constructor; that entry must be a BEZFELDAUSLBERTable for the assignment to ct to
    ''' succeed. Each view column takes the table column's name with the prefix "BEZFELDAUSLBER_",
    ''' so VALUE becomes BEZFELDAUSLBER_VALUE. PKEY, REFPKEY and IDX get no view column here. The
    ''' order of the Add calls sets the order of the view's Columns collection.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim ct As BEZFELDAUSLBERView.BEZFELDAUSLBERTable = Me._tables.Value("BEZFELDAUSLBER")
      _BEZFELDAUSLBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFELDAUSLBER_VALUE", ct.VALUEColumn)
      MyBase.Columns.Add(_BEZFELDAUSLBER_VALUEColumn)
      _BEZFELDAUSLBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFELDAUSLBER_VALUEFIC", ct.VALUEFICColumn)
      MyBase.Columns.Add(_BEZFELDAUSLBER_VALUEFICColumn)
      _BEZFELDAUSLBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFELDAUSLBER_VALUEQMODE", ct.VALUEQMODEColumn)
      MyBase.Columns.Add(_BEZFELDAUSLBER_VALUEQMODEColumn)
      _BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFELDAUSLBER_VALUEINFOCONDPARAM", ct.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(_BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn)
      _BEZFELDAUSLBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEZFELDAUSLBER_VALUEDB", ct.VALUEDBColumn)
      MyBase.Columns.Add(_BEZFELDAUSLBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Each protected column field is assigned only in CreateColumns, so its property returns
    ''' Nothing until that override has run. The row view's properties read these fields on every
    ''' get and set.
    ''' </summary>
    Protected _BEZFELDAUSLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property BEZFELDAUSLBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BEZFELDAUSLBER_VALUEColumn
      End Get
    End Property

    Protected _BEZFELDAUSLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property BEZFELDAUSLBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BEZFELDAUSLBER_VALUEFICColumn
      End Get
    End Property

    Protected _BEZFELDAUSLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property BEZFELDAUSLBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BEZFELDAUSLBER_VALUEQMODEColumn
      End Get
    End Property

    Protected _BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Protected _BEZFELDAUSLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property BEZFELDAUSLBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BEZFELDAUSLBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in the typed row view. The row view's properties cast their container
    ''' to BEZFELDAUSLBERView, so they only work for row views created by a view of this type.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BEZFELDAUSLBERView.BEZFELDAUSLBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so callers that inspect RowType agree with the
    ''' objects actually produced.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BEZFELDAUSLBERView.BEZFELDAUSLBERRowView)
      End Get
    End Property
    ''' <summary>
    ''' Tabellendefinition [BEZFELDAUSLBER]
    ''' </summary>
    Public Class BEZFELDAUSLBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only column flagged IsPKey. A new row receives its value from InitRow, which writes
      ''' the row identifier into the base PrimaryKeyColumn.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only non-string column; the row exposes it as an Integer.
      ''' </summary>
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Used by Clone, so a cloned table is built without a parent table. Both constructors add
      ''' the columns before calling InitClass, and they add them in the same order.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BEZFELDAUSLBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to a K096AKTE table as its parent, under the same table name as the
      ''' parameterless constructor.
      ''' </summary>
      Public Sub New(parentTable As K096AKTEView.K096AKTETable)
        MyBase.New("BEZFELDAUSLBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds a fresh, parentless instance through the protected constructor and returns whatever
      ''' InitClone produces from it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BEZFELDAUSLBERView.BEZFELDAUSLBERTable())
      End Function

      ''' <summary>
      ''' In VB, field initializers run right after the base constructor call, so every column field
      ''' already holds its instance when this is called from a constructor. Calling it twice would
      ''' add the same column instances again.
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
      ''' Chooses a view constructor from the parent row's runtime type. Nothing yields an unbound
      ''' view. K096AKTE row views and rows, and BEZFELDAUSLBER row views and rows, each get their
      ''' matching overload, with the relation passed through. Any other type falls back to the base
      ''' implementation. For example, a K096AKTERow fails the first two checks, matches the third
      ''' and gets a view tied to that row.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BEZFELDAUSLBERView(Me)
        ElseIf TypeOf parentRow Is K096AKTEView.K096AKTERowView Then
          Return New BEZFELDAUSLBERView(DirectCast(parentRow, K096AKTEView.K096AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is K096AKTEView.K096AKTETable.K096AKTERow Then
          Return New BEZFELDAUSLBERView(DirectCast(parentRow, K096AKTEView.K096AKTETable.K096AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BEZFELDAUSLBERView.BEZFELDAUSLBERRowView Then
          Return New BEZFELDAUSLBERView(DirectCast(parentRow, BEZFELDAUSLBERView.BEZFELDAUSLBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow Then
          Return New BEZFELDAUSLBERView(DirectCast(parentRow, BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row identifier into the primary key column, so every row from NewRow has a key
      ''' before any other value is set. The same row object is returned, which lets NewRow chain
      ''' the call.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Constructs a typed row bound to this table and runs it through InitRow before returning
      ''' it.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a Detail table in the PatConstants table-kind enumeration.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Detail
        End Get
      End Property

      ''' <summary>
      ''' Typed row for the table. Each property resolves its column from the container table, so
      ''' DirectCast throws InvalidCastException if _container is not a BEZFELDAUSLBERTable. Values
      ''' are read and written through the base Get and Set using the column objects themselves.
      ''' </summary>
      Public Class BEZFELDAUSLBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BEZFELDAUSLBERView.BEZFELDAUSLBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes the IsPKey column, so setting this property replaces the identifier
        ''' that InitRow assigned.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Typed as Integer through IDXColumn, which is a ModelColumn(Of Integer), unlike the
        ''' string columns around it.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(DirectCast(_container, BEZFELDAUSLBERView.BEZFELDAUSLBERTable), BEZFELDAUSLBERView.BEZFELDAUSLBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Represents a specialized modelrowview for the table [BEZFELDAUSLBER].
    ''' If the container table of the row is from type BEZFELDAUSLBERTable the row itself must from the type
    ''' BEZFELDAUSLBERRow.
    ''' </summary>
    Partial Public Class BEZFELDAUSLBERRowView
      Inherits ObroFen.Data.ModelRowView

#Region "production code"

      ''' <summary>
      ''' The DisplayName is the text that ComponentModel consumers, such as data-binding grids,
      ''' show instead of the property name. Here it differs from the property name, unlike
      ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, whose display names are their table column
      ''' names.
      ''' </summary>
      <DisplayName("BEZFELDAUSLBER_DESC")>
      Public Property BEZFELDAUSLBER_VALUE() As String
        Get
          Return MyBase.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property BEZFELDAUSLBER_VALUEFIC() As String
        Get
          Return MyBase.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property BEZFELDAUSLBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property BEZFELDAUSLBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name here is the bare table name, while the property reads and writes the
      ''' VALUEDB column through BEZFELDAUSLBER_VALUEDBColumn.
      ''' </summary>
      <DisplayName("BEZFELDAUSLBER")>
      Public Property BEZFELDAUSLBER_VALUEDB() As String
        Get
          Return MyBase.Get(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(DirectCast(DirectCast(_container, BEZFELDAUSLBERView), BEZFELDAUSLBERView).BEZFELDAUSLBER_VALUEDBColumn, value)
        End Set
      End Property
#End Region
    End Class

  End Class
#End Region

End Namespace
