Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.AKTE
  ''' <summary>
  ''' Generated [AKTEST08View]
  ''' </summary>
  Partial Public Class AKTEST08View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"

    ' Table AKTEST08
    Protected _AKTEST08_BENLAENDERColumn As ModelColumn(Of String, String)
    Protected _AKTEST08_BENDATUMColumn As ModelColumn(Of Date, Date)
    Protected _AKTEST08_BENBEMERKUNGColumn As ModelColumn(Of String, String)
    ' Table BENABKOMMEN
    Protected _BENABKOMMEN_VALUEColumn As ModelColumn(Of String, String)
    Protected _BENABKOMMEN_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BENABKOMMEN_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BENABKOMMEN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BENABKOMMEN_VALUEDBColumn As ModelColumn(Of String, String)
    ' Table BENSTATUS
    Protected _BENSTATUS_VALUEColumn As ModelColumn(Of String, String)
    Protected _BENSTATUS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BENSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BENSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BENSTATUS_VALUEDBColumn As ModelColumn(Of String, String)

#End Region ' Columns

#Region "Constructors"

    ''' <summary>
    ''' Constructs a view which represents the specified table.
    ''' </summary>
    ''' <param name="mt">The table represented by this view.</param>
    Public Sub New(mt As AKTEST08Table)
      ' All four constructors pass the same view name, AKTE_AKTEST08, whether the view is built
      ' from a table or from a parent row.
      MyBase.New("AKTE_AKTEST08", mt)
    End Sub

    ''' <summary>
    ''' Constructs a child view from the specified parent row.
    ''' </summary>
    ''' <param name="parentRow">The parent row.</param>
    ''' <param name="relation">The relation used as child relation.</param>
    Public Sub New(parentRow As AKTEView.AKTERowView,
                   relation As ModelRelation)
      MyBase.New("AKTE_AKTEST08", parentRow, relation)
    End Sub ' New

    ''' <summary>
    ''' Constructs a child view from the specified parent row.
    ''' </summary>
    ''' <param name="parentRow">The parent row.</param>
    ''' <param name="relation">The relation used as child relation.</param>
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow,
                   relation As ModelRelation)
      MyBase.New("AKTE_AKTEST08", parentRow, relation)
    End Sub ' New

    ''' <summary>
    ''' Constructs a child view from the specified parent row.
    ''' </summary>
    ''' <param name="parentRow">The parent row.</param>
    ''' <param name="relation">The relation used as child relation.</param>
    Public Sub New(parentRow As AKTEST08RowView,
                   relation As ModelRelation)
      MyBase.New("AKTE_AKTEST08", parentRow, relation)
    End Sub ' New

    ''' <summary>
    ''' Constructs a child view from the specified parent row.
    ''' </summary>
    ''' <param name="parentRow">The parent row.</param>
    ''' <param name="relation">The relation used as child relation.</param>
    Public Sub New(parentRow As AKTEST08Table.AKTEST08Row,
                   relation As ModelRelation)
      MyBase.New("AKTE_AKTEST08", parentRow, relation)
    End Sub ' New

#End Region ' Constructors

#Region "CreateColumns()"

    ''' <summary>
    ''' Creates the columns of this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The three tables are taken by name. If a name holds a table of another type, DirectCast
      ' throws before any column is created.
      Dim mtAKTEST08 = DirectCast(_tables("AKTEST08"), AKTEST08Table)
      Dim mtBENABKOMMEN = DirectCast(_tables("BENABKOMMEN"), BENABKOMMENTable)
      Dim mtBENSTATUS = DirectCast(_tables("BENSTATUS"), BENSTATUSTable)

      ' Table AKTEST08
      _AKTEST08_BENLAENDERColumn = New ModelColumn(Of String, String)("AKTEST08_BENLAENDER", mtAKTEST08.BENLAENDERColumn, Nothing, Nothing)
      Me.Columns.Add(_AKTEST08_BENLAENDERColumn)
      _AKTEST08_BENDATUMColumn = New ModelColumn(Of Date, Date)("AKTEST08_BENDATUM", mtAKTEST08.BENDATUMColumn, Nothing, Nothing)
      Me.Columns.Add(_AKTEST08_BENDATUMColumn)
      _AKTEST08_BENBEMERKUNGColumn = New ModelColumn(Of String, String)("AKTEST08_BENBEMERKUNG", mtAKTEST08.BENBEMERKUNGColumn, Nothing, Nothing)
      Me.Columns.Add(_AKTEST08_BENBEMERKUNGColumn)

      ' Table BENABKOMMEN
      _BENABKOMMEN_VALUEColumn = New ModelColumn(Of String, String)("BENABKOMMEN_VALUE", mtBENABKOMMEN.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_BENABKOMMEN_VALUEColumn)
      _BENABKOMMEN_VALUEFICColumn = New ModelColumn(Of String, String)("BENABKOMMEN_VALUEFIC", mtBENABKOMMEN.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_BENABKOMMEN_VALUEFICColumn)
      _BENABKOMMEN_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENABKOMMEN_VALUEQMODE", mtBENABKOMMEN.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_BENABKOMMEN_VALUEQMODEColumn)
      _BENABKOMMEN_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENABKOMMEN_VALUEINFOCONDPARAM", mtBENABKOMMEN.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_BENABKOMMEN_VALUEINFOCONDPARAMColumn)
      _BENABKOMMEN_VALUEDBColumn = New ModelColumn(Of String, String)("BENABKOMMEN_VALUEDB", mtBENABKOMMEN.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_BENABKOMMEN_VALUEDBColumn)

      ' Table BENSTATUS
      _BENSTATUS_VALUEColumn = New ModelColumn(Of String, String)("BENSTATUS_VALUE", mtBENSTATUS.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_BENSTATUS_VALUEColumn)
      _BENSTATUS_VALUEFICColumn = New ModelColumn(Of String, String)("BENSTATUS_VALUEFIC", mtBENSTATUS.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_BENSTATUS_VALUEFICColumn)
      _BENSTATUS_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENSTATUS_VALUEQMODE", mtBENSTATUS.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_BENSTATUS_VALUEQMODEColumn)
      _BENSTATUS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENSTATUS_VALUEINFOCONDPARAM", mtBENSTATUS.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_BENSTATUS_VALUEINFOCONDPARAMColumn)
      _BENSTATUS_VALUEDBColumn = New ModelColumn(Of String, String)("BENSTATUS_VALUEDB", mtBENSTATUS.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_BENSTATUS_VALUEDBColumn)

    End Sub ' CreateColumns

#End Region ' CreateColumns()

#Region "Properties"

    ''' <summary>
    ''' Gets the column [AKTEST08_BENLAENDER].
    ''' </summary>
    Public ReadOnly Property AKTEST08_BENLAENDERColumn() As ModelColumn(Of String, String)
      Get
        Return Me._AKTEST08_BENLAENDERColumn
      End Get
    End Property
    ''' <summary>
    ''' Gets the column [AKTEST08_BENDATUM].
    ''' </summary>
    Public ReadOnly Property AKTEST08_BENDATUMColumn() As ModelColumn(Of Date, Date)
      Get
        Return Me._AKTEST08_BENDATUMColumn
      End Get
    End Property
    ''' <summary>
    ''' Gets the column [AKTEST08_BENBEMERKUNG].
    ''' </summary>
    Public ReadOnly Property AKTEST08_BENBEMERKUNGColumn() As ModelColumn(Of String, String)
      Get
        Return Me._AKTEST08_BENBEMERKUNGColumn
      End Get
    End Property
    Public ReadOnly Property BENABKOMMEN_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENABKOMMEN_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BENABKOMMEN_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENABKOMMEN_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BENABKOMMEN_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENABKOMMEN_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BENABKOMMEN_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENABKOMMEN_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BENABKOMMEN_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENABKOMMEN_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property BENSTATUS_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENSTATUS_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BENSTATUS_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENSTATUS_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BENSTATUS_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENSTATUS_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BENSTATUS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENSTATUS_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BENSTATUS_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BENSTATUS_VALUEDBColumn
      End Get
    End Property

#End Region ' Public Properties

#Region "Overrides"
#Region "NewRow"

    ''' <summary>
    ''' Creates a new view row around the specified inner row.
    ''' </summary>
    ''' <param name="innerRow">The innerRow.</param>
    ''' <returns></returns>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The inner row must be an AKTEST08Row; any other row type makes DirectCast throw.
      Return New AKTEST08RowView(Me, DirectCast(innerRow, AKTEST08Table.AKTEST08Row))
    End Function ' NewRow

#End Region ' NewRow

    ''' <summary>
    ''' Gets the type of the rows managed by this view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(AKTEST08RowView)
      End Get
    End Property

#End Region ' Overrides

#Region "Nested Classes"
#Region "AKTEST08Table"

    ''' <summary>
    ''' Generated [AKTEST08Table]
    ''' </summary>
    Public Class AKTEST08Table : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly BENLAENDERColumn As New ModelColumn(Of String)("BENLAENDER")
      Public ReadOnly BENDATUMColumn As New ModelColumn(Of Date)("BENDATUM")
      Public ReadOnly BENBEMERKUNGColumn As New ModelColumn(Of String)("BENBEMERKUNG")

#End Region ' Columns

#Region "Constructors"

      ''' <summary>
      ''' Constructs a stand alone table.
      ''' </summary>
      Protected Sub New()
        ' The stand-alone form creates no child tables and no relations. Clone builds on this
        ' form.
        MyBase.New("AKTEST08")

        Call AddColumns()
        Call InitClass()
      End Sub ' New

      ''' <summary>
      ''' Constructs a child table.
      ''' </summary>
      ''' <param name="parentTable">The parent table.</param>
      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST08", parentTable)

        Call AddColumns()
        ' CreateChildTables is Overridable. An override must still create all three child tables
        ' under these names, or the relations below have nothing to refer to.
        Call CreateChildTables()
        ' CreateRelation reads the REFPKEY columns of the child tables by name, so it must run
        ' after CreateChildTables. Each relation links this table's PKEY to a child's REFPKEY, the
        ' same pair the row properties look up through the REFPKEY index.
        Call CreateRelation("AKTEST08_AKTEST08ST01", Me.Columns("PKEY"), Me("AKTEST08ST01", "REFPKEY"), True)
        Call CreateRelation("AKTEST08_BENABKOMMEN", Me.Columns("PKEY"), Me("BENABKOMMEN", "REFPKEY"), True)
        Call CreateRelation("AKTEST08_BENSTATUS", Me.Columns("PKEY"), Me("BENSTATUS", "REFPKEY"), True)
        Call InitClass()
      End Sub ' New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts from the stand-alone constructor, so construction itself adds columns
        ' only, with no child tables or relations.
        Return MyBase.InitClone(New AKTEST08Table)
      End Function ' Clone

      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(REFPKEYMAINColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(BENLAENDERColumn)
        Me.Columns.Add(BENDATUMColumn)
        Me.Columns.Add(BENBEMERKUNGColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        ' Each child table receives Me as its parent table. The names used by the relations in the
        ' constructor depend on these three tables.
        Dim mtAKTEST08ST01 = New AKTEST08ST01View.AKTEST08ST01Table(Me)
        Dim mtBENABKOMMEN = New BENABKOMMENTable(Me)
        Dim mtBENSTATUS = New BENSTATUSTable(Me)
      End Sub ' CreateChildTables

#End Region ' Constructors

#Region "Overrides"
#Region "CreateView"

      ''' <summary>
      ''' Creates a new table view for this table.
      ''' </summary>
      ''' <param name="parentRelation">The relation used as parent relation.</param>
      ''' <param name="parentRow">The parent row.</param>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view covers the whole table. Otherwise the parent's type picks
        ' the constructor, checked in order: AKTE row view, AKTE row, this table's row view, then
        ' this table's row. Any other type falls back to the base class.
        If parentRow Is Nothing Then
          Return New AKTEST08View(Me)
        End If ' If parentRow Is Nothing Then

        Dim parentRowAsAKTERowView = TryCast(parentRow, AKTEView.AKTERowView)
        If parentRowAsAKTERowView IsNot Nothing Then
          Return New AKTEST08View(parentRowAsAKTERowView, parentRelation)
        End If

        Dim parentRowAsAKTERow = TryCast(parentRow, AKTEView.AKTETable.AKTERow)
        If parentRowAsAKTERow IsNot Nothing Then
          Return New AKTEST08View(parentRowAsAKTERow, parentRelation)
        End If

        Dim parentRowAsAKTEST08RowView = TryCast(parentRow, AKTEST08RowView)
        If parentRowAsAKTEST08RowView IsNot Nothing Then
          Return New AKTEST08View(parentRowAsAKTEST08RowView, parentRelation)
        End If

        Dim parentRowAsAKTEST08Row = TryCast(parentRow, AKTEST08Table.AKTEST08Row)
        If parentRowAsAKTEST08Row IsNot Nothing Then
          Return New AKTEST08View(parentRowAsAKTEST08Row, parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function ' CreateView

#End Region ' CreateView
#Region "InitRow"

      ''' <summary>
      ''' Must be invoked by 'NewRow'.
      ''' </summary>
      ''' <param name="result">The result.</param>
      ''' <returns></returns>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row starts with its primary key equal to RowIdentifier. The child-row
        ' properties of AKTEST08Row then overwrite PKEY on rows they create with a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function ' InitRow

#End Region ' InitRow
#Region "NewRow"

      ''' <summary>
      ''' Creates a new row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST08Row(Me))
      End Function ' NewRow

#End Region ' NewRow

      ''' <summary>
      ''' Gets a type instance of the 'AKTEST08Row'.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(AKTEST08Row)
        End Get
      End Property

      ''' <summary>
      ''' Gets the table kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Table
        End Get
      End Property

#End Region ' Overrides

#Region "AKTEST08Row"

      ''' <summary>
      ''' Represents the data row for table '[AKTEST08Table]'.
      ''' </summary>
      Public Class AKTEST08Row : Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        ''' <summary>
        ''' Constructs a row.
        '''  </summary>
        ''' <param name="table">The underlying table.</param>
        Public Sub New(table As AKTEST08Table)
          MyBase.New(table)
        End Sub ' New

#End Region ' Constructors

#Region "Public Properties"

        ''' <summary>
        ''' Gets or sets the value of column '[PKEY]'.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST08Table).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, AKTEST08Table).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[REFPKEY]'.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST08Table).REFPKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, AKTEST08Table).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[REFPKEYMAIN]'.
        ''' </summary>
        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST08Table).REFPKEYMAINColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, AKTEST08Table).REFPKEYMAINColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[IDX]'.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, AKTEST08Table).IDXColumn)
          End Get
          Set
            Me.Set(Of Integer)(DirectCast(_container, AKTEST08Table).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[BENLAENDER]'.
        ''' </summary>
        Public Property BENLAENDER() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST08Table).BENLAENDERColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, AKTEST08Table).BENLAENDERColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[BENDATUM]'.
        ''' </summary>
        Public Property BENDATUM() As Date
          Get
            Return Me.Get(Of Date)(DirectCast(_container, AKTEST08Table).BENDATUMColumn)
          End Get
          Set
            ' Date is a value type, so assigning Nothing stores Date.MinValue rather than an empty
            ' value.
            Me.Set(Of Date)(DirectCast(_container, AKTEST08Table).BENDATUMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[BENBEMERKUNG]'.
        ''' </summary>
        Public Property BENBEMERKUNG() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, AKTEST08Table).BENBEMERKUNGColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, AKTEST08Table).BENBEMERKUNGColumn, Value)
          End Set
        End Property

        ''' <summary>
        '''  Any of the AKTEST08ST01 row with [REFPKEY] = '<see cref="AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row.REFPKEY"/>'.
        ''' </summary>
        ''' <param name="rowIndex">The rowIndex.</param>
        ''' <param name="ensureRow">The ensureRow.</param>
        Default Public ReadOnly Property AKTEST08ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row
          Get
            With DirectCast(GetSafeChildTableProperties("AKTEST08ST01"), AKTEST08ST01View.AKTEST08ST01Table)
              Dim index = .IndexContainer.GetIndex(.REFPKEYColumn)
              ' Children are found by this row's current PKEY value. Changing PKEY after children
              ' exist leaves them unreachable through this property and through AKTEST08ST01_Rows.
              Dim rows = index.Rows(PKEY)

              ' An existing row is returned as is, and its IDX is not checked; the position is the
              ' order of the index collection. Without ensureRow, a position past the end yields
              ' Nothing.
              If rows.Count > rowIndex Then
                Return DirectCast(rows(rowIndex), AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)

              ElseIf ensureRow Then

                Dim row As AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row
                ' Appends rows until the requested position exists. Asking for index 2 with no
                ' rows present creates three rows with IDX 0, 1 and 2 and returns the last one.
                ' The loop ends only when rows.Count passes rowIndex, so it relies on AddRow
                ' making each new row appear in this same index collection.
                Do
                  row = DirectCast(.NewRow(), AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)

                  ' Replaces the key that InitRow copied from RowIdentifier with a GUID written as
                  ' 32 hex digits without hyphens.
                  row.PKEY = Guid.NewGuid.ToString("N")
                  row.REFPKEY = PKEY
                  ' IDX takes the count before the row is added, so rows created here are numbered
                  ' from zero in the order they were created.
                  row.IDX = rows.Count

                  .AddRow(row)
                Loop While rows.Count <= rowIndex

                Return row

              End If
            End With

            Return Nothing
          End Get
        End Property

        ''' <summary>
        ''' Any of the AKTEST08ST01 rows with [REFPKEY] = '<see cref="AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row.REFPKEY"/>'.
        ''' </summary>
        Public ReadOnly Property AKTEST08ST01_Rows() As IEnumerable(Of AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)
          Get
            ' Lists the children through the REFPKEY index and never creates rows, unlike the
            ' indexer with ensureRow.
            Dim tableAKTEST08ST01 = DirectCast(GetSafeChildTableProperties("AKTEST08ST01"), AKTEST08ST01View.AKTEST08ST01Table)
            Dim index = tableAKTEST08ST01.IndexContainer.GetIndex(tableAKTEST08ST01.REFPKEYColumn)
            Return index.Rows(PKEY).AsEnumerable(Of AKTEST08ST01View.AKTEST08ST01Table.AKTEST08ST01Row)
          End Get
        End Property
        ''' <summary>
        '''  The BENABKOMMEN row with [REFPKEY] = '<see cref="BENABKOMMENTable.BENABKOMMENRow.REFPKEY"/>'.
        ''' </summary>
        ''' <remarks>
        ''' Creates a new row in case it doesn't exist.
        ''' </remarks>
        Public ReadOnly Property BENABKOMMEN_Row() As BENABKOMMENTable.BENABKOMMENRow
          Get
            With DirectCast(GetSafeChildTableProperties("BENABKOMMEN"), BENABKOMMENTable)
              With .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                ' Count is an Integer, so any nonzero count is taken as true. When several rows
                ' match, only the first is used.
                If .Count Then
                  Return DirectCast(.Item(0), BENABKOMMENTable.BENABKOMMENRow)
                End If
              End With

              ' This runs on a plain read as well as on a write. Asking for the lookup row when
              ' none exists adds an empty one to the child table, so even the BENABKOMMEN and
              ' BENABKOMMEN_DESC getters can change the data. IDX is left unset on the new row.
              Dim row = DirectCast(.NewRow, BENABKOMMENTable.BENABKOMMENRow)

              row.PKEY = Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY

              .AddRow(row)

              Return row
            End With
          End Get
        End Property
        '''<summary>
        ''' Dereference of [REFPKEY].
        ''' </summary>
        Public Property BENABKOMMEN() As String
          Get
            ' The stored value comes from VALUEDB, while the description property reads VALUE.
            ' Reading this creates the lookup row if it is missing.
            Return BENABKOMMEN_Row.VALUEDB
          End Get
          Set
            With BENABKOMMEN_Row
              ' The write happens only when Compare.String reports the new value as different, so
              ' setting the same value again leaves the row untouched. Both columns receive the
              ' same string, and VALUE keeps it until something else replaces it with a
              ' description.
              If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description of dereferenced row([REFPKEY]).
        ''' </summary>
        Public ReadOnly Property BENABKOMMEN_DESC() As String
          Get
            ' Reading the description also creates the lookup row if it is missing. A row created
            ' that way returns whatever an unset VALUE holds.
            Return BENABKOMMEN_Row.VALUE
          End Get
        End Property

        ''' <summary>
        '''  The BENSTATUS row with [REFPKEY] = '<see cref="BENSTATUSTable.BENSTATUSRow.REFPKEY"/>'.
        ''' </summary>
        ''' <remarks>
        ''' Creates a new row in case it doesn't exist.
        ''' </remarks>
        Public ReadOnly Property BENSTATUS_Row() As BENSTATUSTable.BENSTATUSRow
          Get
            With DirectCast(GetSafeChildTableProperties("BENSTATUS"), BENSTATUSTable)
              With .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                ' Any nonzero count is true, and only the first matching row is used.
                If .Count Then
                  Return DirectCast(.Item(0), BENSTATUSTable.BENSTATUSRow)
                End If
              End With

              ' The same rules as BENABKOMMEN_Row apply: a read with no matching row adds one with
              ' a GUID key and no IDX.
              Dim row = DirectCast(.NewRow, BENSTATUSTable.BENSTATUSRow)

              row.PKEY = Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY

              .AddRow(row)

              Return row
            End With
          End Get
        End Property
        '''<summary>
        ''' Dereference of [REFPKEY].
        ''' </summary>
        Public Property BENSTATUS() As String
          Get
            ' Reading creates the BENSTATUS row if it is missing.
            Return BENSTATUS_Row.VALUEDB
          End Get
          Set
            With BENSTATUS_Row
              ' The write happens only when Compare.String reports a difference, and VALUEDB and
              ' VALUE are set to the same string.
              If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Description of dereferenced row([REFPKEY]).
        ''' </summary>
        Public ReadOnly Property BENSTATUS_DESC() As String
          Get
            ' Reading the description also creates the BENSTATUS row if it is missing.
            Return BENSTATUS_Row.VALUE
          End Get
        End Property

#End Region ' Public Properties

      End Class 'RowClass

#End Region ' AKTEST08Row

    End Class 'TableClass

#End Region ' AKTEST08Table
#Region "BENABKOMMENTable"

    ''' <summary>
    ''' Generated [BENABKOMMENTable]
    ''' </summary>
    Public Class BENABKOMMENTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' Not set when BENABKOMMEN_Row creates a row on demand.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region ' Columns

#Region "Constructors"

      ''' <summary>
      ''' Constructs a stand alone table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BENABKOMMEN")

        Call AddColumns()
        Call InitClass()
      End Sub ' New

      ''' <summary>
      ''' Constructs a child table.
      ''' </summary>
      ''' <param name="parentTable">The parent table.</param>
      Public Sub New(parentTable As AKTEST08Table)
        MyBase.New("BENABKOMMEN", parentTable)

        Call AddColumns()
        Call InitClass()
      End Sub ' New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BENABKOMMENTable)
      End Function ' Clone

      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

#End Region ' Constructors

#Region "Overrides"
#Region "InitRow"

      ''' <summary>
      ''' Must be invoked by 'NewRow'.
      ''' </summary>
      ''' <param name="result">The result.</param>
      ''' <returns></returns>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row starts with its primary key equal to RowIdentifier. BENABKOMMEN_Row
        ' overwrites it with a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function ' InitRow

#End Region ' InitRow
#Region "NewRow"

      ''' <summary>
      ''' Creates a new row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BENABKOMMENRow(Me))
      End Function ' NewRow

#End Region ' NewRow

      ''' <summary>
      ''' Gets a type instance of the 'BENABKOMMENRow'.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BENABKOMMENRow)
        End Get
      End Property

      ''' <summary>
      ''' Gets the table kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Peer
        End Get
      End Property

#End Region ' Overrides

#Region "BENABKOMMENRow"

      ''' <summary>
      ''' Represents the data row for table '[BENABKOMMENTable]'.
      ''' </summary>
      Public Class BENABKOMMENRow : Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        ''' <summary>
        ''' Constructs a row.
        ''' </summary>'
        ''' <param name="table">The underlying table.</param>
        Public Sub New(table As BENABKOMMENTable)
          MyBase.New(table)
        End Sub ' New

#End Region ' Constructors

#Region "Public Properties"

        ''' <summary>
        ''' Gets or sets the value of column '[PKEY]'.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[REFPKEY]'.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[IDX]'.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BENABKOMMENTable).IDXColumn)
          End Get
          Set
            Me.Set(Of Integer)(DirectCast(_container, BENABKOMMENTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Specifies the value. Contains the original value.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Specifies the value.
        ''' </summary>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Qualifier mode (~, ı, <![CDATA[=,<,<=,>,>=,<>]]> ...).
        ''' </summary>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Pattern to access documents in server.
        ''' </summary>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Value for database interaction.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENABKOMMENTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region ' Public Properties

      End Class 'RowClass

#End Region ' BENABKOMMENRow

    End Class 'TableClass

#End Region ' BENABKOMMENTable
#Region "BENSTATUSTable"

    ''' <summary>
    ''' Generated [BENSTATUSTable]
    ''' </summary>
    Public Class BENSTATUSTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' Not set when BENSTATUS_Row creates a row on demand.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region ' Columns

#Region "Constructors"

      ''' <summary>
      ''' Constructs a stand alone table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BENSTATUS")

        Call AddColumns()
        Call InitClass()
      End Sub ' New

      ''' <summary>
      ''' Constructs a child table.
      ''' </summary>
      ''' <param name="parentTable">The parent table.</param>
      Public Sub New(parentTable As AKTEST08Table)
        MyBase.New("BENSTATUS", parentTable)

        Call AddColumns()
        Call InitClass()
      End Sub ' New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BENSTATUSTable)
      End Function ' Clone

      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

#End Region ' Constructors

#Region "Overrides"
#Region "InitRow"

      ''' <summary>
      ''' Must be invoked by 'NewRow'.
      ''' </summary>
      ''' <param name="result">The result.</param>
      ''' <returns></returns>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row starts with its primary key equal to RowIdentifier. BENSTATUS_Row
        ' overwrites it with a GUID.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function ' InitRow

#End Region ' InitRow
#Region "NewRow"

      ''' <summary>
      ''' Creates a new row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BENSTATUSRow(Me))
      End Function ' NewRow

#End Region ' NewRow

      ''' <summary>
      ''' Gets a type instance of the 'BENSTATUSRow'.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BENSTATUSRow)
        End Get
      End Property

      ''' <summary>
      ''' Gets the table kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Peer
        End Get
      End Property

#End Region ' Overrides

#Region "BENSTATUSRow"

      ''' <summary>
      ''' Represents the data row for table '[BENSTATUSTable]'.
      ''' </summary>
      Public Class BENSTATUSRow : Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        ''' <summary>
        ''' Constructs a row.
        ''' </summary>'
        ''' <param name="table">The underlying table.</param>
        Public Sub New(table As BENSTATUSTable)
          MyBase.New(table)
        End Sub ' New

#End Region ' Constructors

#Region "Public Properties"

        ''' <summary>
        ''' Gets or sets the value of column '[PKEY]'.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).PKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).PKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[REFPKEY]'.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Gets or sets the value of column '[IDX]'.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(DirectCast(_container, BENSTATUSTable).IDXColumn)
          End Get
          Set
            Me.Set(Of Integer)(DirectCast(_container, BENSTATUSTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Specifies the value. Contains the original value.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).VALUEColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).VALUEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Specifies the value.
        ''' </summary>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).VALUEFICColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Qualifier mode (~, ı, <![CDATA[=,<,<=,>,>=,<>]]> ...).
        ''' </summary>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Pattern to access documents in server.
        ''' </summary>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Value for database interaction.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, BENSTATUSTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(Of String)(DirectCast(_container, BENSTATUSTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region ' Public Properties

      End Class 'RowClass

#End Region ' BENSTATUSRow

    End Class 'TableClass

#End Region ' BENSTATUSTable
#Region "RowViewClass"

    Partial Public Class AKTEST08RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Gets or sets the value of the column '[BENLAENDER]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENLAENDER")>
      Public Property AKTEST08_BENLAENDER() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST08View).AKTEST08_BENLAENDERColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(_container, AKTEST08View).AKTEST08_BENLAENDERColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENDATUM]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENDATUM")>
      Public Property AKTEST08_BENDATUM() As Date
        Get
          Return Me.Get(Of Date)(DirectCast(_container, AKTEST08View).AKTEST08_BENDATUMColumn)
        End Get
        Set
          ' Date is a value type, so assigning Nothing stores Date.MinValue rather than an empty
          ' value.
          Me.Set(Of Date)(DirectCast(_container, AKTEST08View).AKTEST08_BENDATUMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENBEMERKUNG]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENBEMERKUNG")>
      Public Property AKTEST08_BENBEMERKUNG() As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, AKTEST08View).AKTEST08_BENBEMERKUNGColumn)
        End Get
        Set
          Me.Set(Of String)(DirectCast(_container, AKTEST08View).AKTEST08_BENBEMERKUNGColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENABKOMMEN]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENABKOMMEN_DESC")>
      Public Property BENABKOMMEN_VALUE() As String
        Get
          ' The display name BENABKOMMEN_DESC matches the row property of that name, which also
          ' reads VALUE. The column is cast to ModelColumn(Of String) for Get and Set.
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENABKOMMEN]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENABKOMMEN_VALUEFIC")>
      Public Property BENABKOMMEN_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENABKOMMEN]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENABKOMMEN_VALUEQMODE")>
      Public Property BENABKOMMEN_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENABKOMMEN]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENABKOMMEN_VALUEINFOCONDPARAM")>
      Public Property BENABKOMMEN_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENABKOMMEN]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENABKOMMEN")>
      Public Property BENABKOMMEN_VALUEDB() As String
        Get
          ' Shown as BENABKOMMEN, the same name as the row property that reads VALUEDB.
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENABKOMMEN_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENSTATUS]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENSTATUS_DESC")>
      Public Property BENSTATUS_VALUE() As String
        Get
          ' The display name BENSTATUS_DESC matches the row property of that name, which also
          ' reads VALUE.
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENSTATUS]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENSTATUS_VALUEFIC")>
      Public Property BENSTATUS_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEFICColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENSTATUS]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENSTATUS_VALUEQMODE")>
      Public Property BENSTATUS_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEQMODEColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENSTATUS]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENSTATUS_VALUEINFOCONDPARAM")>
      Public Property BENSTATUS_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), Value)
        End Set
      End Property
      ''' <summary>
      ''' Gets or sets the value of the column '[BENSTATUS]'.
      ''' </summary>
      <System.ComponentModel.DisplayName("BENSTATUS")>
      Public Property BENSTATUS_VALUEDB() As String
        Get
          ' Shown as BENSTATUS, the same name as the row property that reads VALUEDB.
          Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set
          Me.Set(Of String)(CType(DirectCast(_container, AKTEST08View).BENSTATUS_VALUEDBColumn, ModelColumn(Of String)), Value)
        End Set
      End Property

    End Class

#End Region ' RowViewClass
#End Region ' Nested Classes

  End Class
End Namespace
