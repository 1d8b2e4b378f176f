' Models one record set named "ANMNRIDBER" that sits under a parent "P5ADRS" table, as a typed
' table plus a typed view over it. The nested table class declares thirteen column objects,
' registers them in a fixed order when it is built, and creates typed rows whose properties read
' and write through those column objects. The outer view, registered as "P5ADRS_ANMNRIDBER", finds
' the table by name in its table collection and exposes ten of the table's columns as its own
' "ANMNRIDBER_"-prefixed columns. The table's CreateView picks a view constructor from the runtime
' type of the parent row. The view's NewRow then wraps each inner table row in a row view whose
' properties go through the view's columns.
Option Explicit On
Option Infer Off
Option Strict On

Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Annotations
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PW.ADRS
  ''' <summary>
  ''' A view over the ANMNRIDBER table that can be built standalone or under a parent row. That
  ''' parent row can be a P5ADRS row, a P5ADRS row view, or a row or row view of this same type.
  ''' </summary>
  Public Class ANMNRIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Nested Types"

    ''' <summary>
    ''' The typed table behind the view. Its column fields are the single source of column objects
    ''' that both its own rows and the outer view's CreateColumns refer to.
    ''' </summary>
    Public Class ANMNRIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This is the only column flagged with IsPKey. InitRow fills the base class's primary key
      ''' column as soon as a row is created.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public Readonly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      ''' <summary>
      ''' IDX is the only integer column and defaults to 0. Every other column is a string that
      ''' defaults to Nothing, and each one passes an empty filter array.
      ''' </summary>
      Public Readonly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
      Public Readonly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
      Public Readonly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
      Public Readonly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
      Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public Readonly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
      Public Readonly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public Readonly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public Readonly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
      Public Readonly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' The constructor without arguments calls the base with just the table name and no parent
      ''' table; Clone uses it. In VB the field initialisers above run after MyBase.New returns, so
      ''' the column fields already hold objects when AddColumns runs.
      ''' </summary>
      Protected Sub New
        MyBase.New("ANMNRIDBER")
        ' Columns are added before the base InitClass call, so the Columns collection already
        ' holds all thirteen entries when that call runs.
        Me.AddColumns
        MyBase.InitClass
      End Sub

      ''' <summary>
      ''' Ties the new table to a P5ADRS table passed in by the caller. Otherwise it follows the
      ''' same add-then-init order as the constructor without arguments.
      ''' </summary>
      Public Sub New(parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("ANMNRIDBER", parentTable)
        Me.AddColumns
        MyBase.InitClass
      End Sub

      ''' <summary>
      ''' Builds a fresh table through the constructor without arguments, so the clone gets its own
      ''' new column objects and is not given a parent table. It then copies only the expressions
      ''' and extended properties from this table, and no rows.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New ANMNRIDBERView.ANMNRIDBERTable
        MyBase.Expressions.CopyTo(result.Expressions)
        ' The result variable is typed as ModelTable, so it is cast to ModelRowContainer to reach
        ' its ExtendedProperties collection as the copy target.
        MyBase.ExtendedProperties.CopyTo(DirectCast(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' The order of these Add calls sets the order of columns in the collection: PKEY first, then
      ''' REFPKEY and IDX, then the five ID columns, then the five VALUE columns.
      ''' </summary>
      Protected Sub AddColumns
         MyBase.Columns.Add(Me.PKEYColumn)
         MyBase.Columns.Add(Me.REFPKEYColumn)
         MyBase.Columns.Add(Me.IDXColumn)
         MyBase.Columns.Add(Me.IDColumn)
         MyBase.Columns.Add(Me.IDFICColumn)
         MyBase.Columns.Add(Me.IDQMODEColumn)
         MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
         MyBase.Columns.Add(Me.IDDBColumn)
         MyBase.Columns.Add(Me.VALUEColumn)
         MyBase.Columns.Add(Me.VALUEFICColumn)
         MyBase.Columns.Add(Me.VALUEQMODEColumn)
         MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
         MyBase.Columns.Add(Me.VALUEDBColumn)
       End Sub

      ''' <summary>
      ''' The branches are tested top to bottom and the first match wins. With no parent row the
      ''' view is built directly over this table. An ANMNRIDBERRow parent, for example, takes the
      ''' last typed branch and yields a view nested under that row with the given relation. Any
      ''' other row type falls back to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New ANMNRIDBERView(Me)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
          Return New ANMNRIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
          Return New ANMNRIDBERView(DirectCast(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ANMNRIDBERView.ANMNRIDBERRowView Then
          Return New ANMNRIDBERView(DirectCast(parentRow, ANMNRIDBERView.ANMNRIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow Then
          Return New ANMNRIDBERView(DirectCast(parentRow, ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the base class's primary key column. Every row from
      ''' NewRow therefore carries a key value before the caller sees it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = DirectCast(result, ModelRowBase).RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed row bound to this table and passes it through InitRow, so the row comes
      ''' back with its key already set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ANMNRIDBERTable.ANMNRIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Reports the table's own row class. The outer view reports its row view class instead.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Regular
        End Get
      End Property

      ''' <summary>
      ''' A typed row of this table. Each property casts the row's container to ANMNRIDBERTable to
      ''' reach that table's column object, so a row whose container is not an ANMNRIDBERTable fails
      ''' that cast on any property access.
      ''' </summary>
      Public Class ANMNRIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ANMNRIDBERTable)
          MyBase.new(table)
        End Sub

        ''' <summary>
        ''' Reads and writes the column flagged as primary key. InitRow has already set it to the
        ''' row identifier, so writing here replaces that value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Integer-typed accessor. A row that has never set IDX gets the column's declared default
        ''' of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDColumn, Value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).IDDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).IDDBColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, ANMNRIDBERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANMNRIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "Additional Columns"

    ''' <summary>
    ''' These hold the view's own projections of the table columns. They stay Nothing until
    ''' CreateColumns runs, and the accessor properties below return whatever they hold at the time.
    ''' </summary>
    Protected _ANMNRIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANMNRIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Every constructor passes the same view name, "P5ADRS_ANMNRIDBER", and they differ only in
    ''' what they attach to. This one builds the view directly over a table, as CreateView does when
    ''' the parent row is Nothing.
    ''' </summary>
    Public Sub New(mt As ANMNRIDBERTable)
      MyBase.New("P5ADRS_ANMNRIDBER", mt)
    End Sub

    ''' <summary>
    ''' Attaches the view below a P5ADRS row view through the given relation.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSRowView, relation As ModelRelation)
      MyBase.New("P5ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Attaches the view below a plain P5ADRS table row rather than a row view.
    ''' </summary>
    Public Sub New(parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, relation As ModelRelation)
      MyBase.New("P5ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same type as the parent, so these views can nest under their own
    ''' rows.
    ''' </summary>
    Public Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERRowView, relation As ModelRelation)
      MyBase.New("P5ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a raw row of this same table as the parent. This is the counterpart of the row-view
    ''' overload above.
    ''' </summary>
    Public Sub New(parentRow As ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow, relation As ModelRelation)
      MyBase.New("P5ADRS_ANMNRIDBER", parentRow, relation)
    End Sub

#End Region

#Region "Creation of Columns"

    ''' <summary>
    ''' Looks up the "ANMNRIDBER" entry in the shared table collection and casts it to the typed
    ''' table. If that entry is of another type, DirectCast throws. Each view column then wraps the
    ''' matching table column under an "ANMNRIDBER_" name and is added in order. PKEY, REFPKEY and
    ''' IDX get no view column, so view rows cannot reach them through these properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim specialized As ObroFen.Data.ModelTable = Me._tables.Value("ANMNRIDBER")
      Dim ANMNRIDBER As ANMNRIDBERTable = DirectCast(specialized, ANMNRIDBERTable)
      ' Each projected column takes its view name, the source table column, two Nothing arguments
      ' and an empty filter array. The other nine follow the same pattern.
      Me._ANMNRIDBER_IDColumn = New ModelColumn(Of String, String)("ANMNRIDBER_ID", ANMNRIDBER.IDColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_IDColumn)
      Me._ANMNRIDBER_IDFICColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDFIC", ANMNRIDBER.IDFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_IDFICColumn)
      Me._ANMNRIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDQMODE", ANMNRIDBER.IDQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_IDQMODEColumn)
      Me._ANMNRIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDINFOCONDPARAM", ANMNRIDBER.IDINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_IDINFOCONDPARAMColumn)
      Me._ANMNRIDBER_IDDBColumn = New ModelColumn(Of String, String)("ANMNRIDBER_IDDB", ANMNRIDBER.IDDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_IDDBColumn)
      Me._ANMNRIDBER_VALUEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUE", ANMNRIDBER.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_VALUEColumn)
      Me._ANMNRIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEFIC", ANMNRIDBER.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_VALUEFICColumn)
      Me._ANMNRIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEQMODE", ANMNRIDBER.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_VALUEQMODEColumn)
      Me._ANMNRIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEINFOCONDPARAM", ANMNRIDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_VALUEINFOCONDPARAMColumn)
      Me._ANMNRIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANMNRIDBER_VALUEDB", ANMNRIDBER.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      MyBase.Columns.Add(Me._ANMNRIDBER_VALUEDBColumn)
    End Sub

#End Region

#Region "Accessor Methods"

    ''' <summary>
    ''' Exposes the projected ID column for the row view properties and outside callers. It returns
    ''' Nothing if read before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property ANMNRIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANMNRIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._ANMNRIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view. DirectCast throws if the inner
    ''' row is not an ANMNRIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New ANMNRIDBERView.ANMNRIDBERRowView(Me, DirectCast(innerRow, ANMNRIDBERView.ANMNRIDBERTable.ANMNRIDBERRow))
    End Function

    ''' <summary>
    ''' Overrides the row type for the view level, so it reports the row view class rather than the
    ''' table's row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(ANMNRIDBERView.ANMNRIDBERRowView)
      End Get
    End Property
    Partial Public Class ANMNRIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      <System.ComponentModel.DisplayName("ID")> _
      Public Property ANMNRIDBER_ID As String
        Get
          ' Casts the container to ANMNRIDBERView to fetch the projected column. This view-level
          ' column, not the table's IDColumn, is the one passed to Get and Set.
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")> _
      Public Property ANMNRIDBER_IDFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDFICColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")> _
      Public Property ANMNRIDBER_IDQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDQMODEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
      Public Property ANMNRIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")> _
      Public Property ANMNRIDBER_IDDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDDBColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_IDDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' This label does not follow the column name: ANMNRIDBER_VALUE is shown as
      ''' "ANMNRIDBER_DESC". Anything that lists properties by display name sees that text.
      ''' </summary>
      <System.ComponentModel.DisplayName("ANMNRIDBER_DESC")> _
      Public Property ANMNRIDBER_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")> _
      Public Property ANMNRIDBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEFICColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")> _
      Public Property ANMNRIDBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
      Public Property ANMNRIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' This label also departs from the column name: ANMNRIDBER_VALUEDB is shown as "ANMNRIDBER",
      ''' not "VALUEDB".
      ''' </summary>
      <System.ComponentModel.DisplayName("ANMNRIDBER")> _
      Public Property ANMNRIDBER_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEDBColumn)
        End Get
        Set(Value As String)
          Me.Set(Of String)(CType(Me._container, ANMNRIDBERView).ANMNRIDBER_VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

End Namespace
