' Defines a view of AKTEST06 rows together with the table classes behind it. AKTEST06Table holds
' the main rows and, when built under an AKTE table, creates three child tables (AKTEST06ST01,
' AGREEMENT, NAMINGSTATE) linked to it by PKEY-to-REFPKEY relations. AKTEST06View combines columns
' from the main, AGREEMENT and NAMINGSTATE tables into one flat column set, and AKTEST06RowView
' exposes that set as typed properties. AKTEST06Row finds its children through the REFPKEY index.
' Its AGREEMENT and NAMINGSTATE accessors create a value row on first read, so each main row
' behaves as if it always had one.
Imports Model = ObroFen.Data
Imports ModelView = ObroFen.Data.Specialized
Imports Generic = ObroFen.Data.Generic
Imports Collections = ObroFen.Data.Collections

Namespace BaseTypes.PO.AKTE

  Partial Public Class AKTEST06View
    Inherits Model.Specialized.ModelView

#Region " Column-Member- declarations "
    ''' <summary>
    ''' View columns named with a source prefix. Each wraps one column of the main AKTEST06 table or
    ''' of the AGREEMENT or NAMINGSTATE value tables, and each is assigned in CreateColumns, so the
    ''' fields hold Nothing until that override has run.
    ''' </summary>
    Protected _AKTEST06_NAMINGDATEColumn As Generic.ModelColumn(Of Date, Date)
    Protected _AKTEST06_NAMINGREMARKColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' These five fields mirror the AGREEMENT value table: VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM and VALUEDB.
    ''' </summary>
    Protected _AGREEMENT_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _AGREEMENT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _AGREEMENT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _AGREEMENT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _AGREEMENT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The same five columns, mirrored from the NAMINGSTATE value table.
    ''' </summary>
    Protected _NAMINGSTATE_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _NAMINGSTATE_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _NAMINGSTATE_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _NAMINGSTATE_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _NAMINGSTATE_VALUEDBColumn As Generic.ModelColumn(Of String, String)
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Builds the view directly over a main table with no parent row; CreateView takes this path
    ''' when parentRow is Nothing. Every constructor passes the same view name, AKTE_AKTEST06.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST06Table)
      MyBase.New("AKTE_AKTEST06", mt)
    End Sub

    ''' <summary>
    ''' Builds the view under an AKTE row view and the relation that links it. The remaining
    ''' overloads differ only in the parent's type, one for each branch of AKTEST06Table.CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Model.ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a plain AKTE table row rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Model.ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a parent that is an AKTEST06 row view; CreateView picks it when parentRow has
    ''' that runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST06RowView, ByVal relation As Model.ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Overload for a plain AKTEST06Row parent, the last typed branch in CreateView before the base
    ''' fallback.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST06Table.AKTEST06Row, ByVal relation As Model.ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub
#End Region

#Region " Columns "
    ''' <summary>
    ''' Looks up the three source tables by name in _tables and wraps selected columns of each as
    ''' view columns. Each entry must hold the matching table class, or the CType cast throws.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mainTable As AKTEST06Table = CType(_tables.Value("AKTEST06"), AKTEST06Table)
      Dim agreementTable As AGREEMENTTable = CType(_tables.Value("AGREEMENT"), AGREEMENTTable)
      Dim namingStateTable As NAMINGSTATETable = CType(_tables.Value("NAMINGSTATE"), NAMINGSTATETable)
      ' The date column defaults to Date.MinValue, matching NAMINGDATEColumn in the main table.
      ' The string columns below default to Nothing.
      _AKTEST06_NAMINGDATEColumn = New Generic.ModelColumn(Of Date, Date)("AKTEST06_NAMINGDATE", mainTable.NAMINGDATEColumn, Nothing, Date.MinValue)
      MyBase.Columns.Add(_AKTEST06_NAMINGDATEColumn)
      _AKTEST06_NAMINGREMARKColumn = New Generic.ModelColumn(Of String, String)("AKTEST06_NAMINGREMARK", mainTable.NAMINGREMARKColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AKTEST06_NAMINGREMARKColumn)
      ' AGREEMENT columns come from the value table whose rows point back to a main row through
      ' REFPKEY.
      _AGREEMENT_VALUEColumn = New Generic.ModelColumn(Of String, String)("AGREEMENT_VALUE", agreementTable.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AGREEMENT_VALUEColumn)
      _AGREEMENT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("AGREEMENT_VALUEFIC", agreementTable.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AGREEMENT_VALUEFICColumn)
      _AGREEMENT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("AGREEMENT_VALUEQMODE", agreementTable.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AGREEMENT_VALUEQMODEColumn)
      _AGREEMENT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("AGREEMENT_VALUEINFOCONDPARAM", agreementTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AGREEMENT_VALUEINFOCONDPARAMColumn)
      _AGREEMENT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("AGREEMENT_VALUEDB", agreementTable.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_AGREEMENT_VALUEDBColumn)
      ' NAMINGSTATE columns follow the same pattern against the NAMINGSTATE value table.
      _NAMINGSTATE_VALUEColumn = New Generic.ModelColumn(Of String, String)("NAMINGSTATE_VALUE", namingStateTable.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_NAMINGSTATE_VALUEColumn)
      _NAMINGSTATE_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("NAMINGSTATE_VALUEFIC", namingStateTable.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_NAMINGSTATE_VALUEFICColumn)
      _NAMINGSTATE_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("NAMINGSTATE_VALUEQMODE", namingStateTable.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_NAMINGSTATE_VALUEQMODEColumn)
      _NAMINGSTATE_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("NAMINGSTATE_VALUEINFOCONDPARAM", namingStateTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_NAMINGSTATE_VALUEINFOCONDPARAMColumn)
      _NAMINGSTATE_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("NAMINGSTATE_VALUEDB", namingStateTable.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_NAMINGSTATE_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These read-only accessors hand out the column objects built in CreateColumns, and
    ''' AKTEST06RowView reads and writes its values through them.
    ''' </summary>
    Public ReadOnly Property AKTEST06_NAMINGDATEColumn() As Generic.ModelColumn(Of Date, Date)
      Get
        Return _AKTEST06_NAMINGDATEColumn
      End Get
    End Property

    Public ReadOnly Property AKTEST06_NAMINGREMARKColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AKTEST06_NAMINGREMARKColumn
      End Get
    End Property

    Public ReadOnly Property AGREEMENT_VALUEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AGREEMENT_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AGREEMENT_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AGREEMENT_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AGREEMENT_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AGREEMENT_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AGREEMENT_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AGREEMENT_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' The VALUEDB column. The row view shows it under the display name AGREEMENT, the same name
    ''' AKTEST06Row uses for its VALUEDB accessor.
    ''' </summary>
    Public ReadOnly Property AGREEMENT_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _AGREEMENT_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property NAMINGSTATE_VALUEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _NAMINGSTATE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property NAMINGSTATE_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _NAMINGSTATE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property NAMINGSTATE_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _NAMINGSTATE_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property NAMINGSTATE_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _NAMINGSTATE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' The VALUEDB column of NAMINGSTATE, shown by the row view under the display name NAMINGSTATE.
    ''' </summary>
    Public ReadOnly Property NAMINGSTATE_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
      Get
        Return _NAMINGSTATE_VALUEDBColumn
      End Get
    End Property
#End Region

#Region " Rows "
    ''' <summary>
    ''' Wraps each inner row in an AKTEST06RowView. The cast requires the inner row to be an
    ''' AKTEST06Row, so a row of any other type throws here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Model.ModelRowBase) As Model.ModelRowBase
      Return New AKTEST06RowView(Me, CType(innerRow, AKTEST06Table.AKTEST06Row))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(AKTEST06RowView)
      End Get
    End Property
#End Region

#Region " Nested Table Classes "

#Region " Class-Table "
    ''' <summary>
    ''' Main table of AKTEST06 rows. A row's PKEY is the key its three child tables refer to through
    ''' their REFPKEY columns.
    ''' </summary>
    Public Class AKTEST06Table
      Inherits Model.Specialized.ModelTable

#Region " Columns "
      ''' <summary>
      ''' PKEY is flagged as the primary key. IDX defaults to 0, NAMINGDATE to Date.MinValue and the
      ''' remaining columns to Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      ''' <summary>
      ''' REFPKEY and REFPKEYMAIN are plain string columns here; none of the relations this class
      ''' creates uses them.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly NAMINGDATEColumn As New Generic.ModelColumn(Of Date)("NAMINGDATE", Date.MinValue)
      Public ReadOnly NAMINGREMARKColumn As New Generic.ModelColumn(Of String)("NAMINGREMARK", Nothing)
#End Region

#Region " Constructors "
      ''' <summary>
      ''' Parameterless constructor used by Clone. It adds the columns but creates no child tables
      ''' and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST06")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters here. Columns must exist before Columns.Column("PKEY") is looked up, and the
      ''' child tables must exist before MyBase.Column can find their REFPKEY columns by table name.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST06", parentTable)
        AddColumns()
        CreateChildTables()
        ' All three relations join this table's PKEY to a child's REFPKEY, the same key pair that
        ' the row's child accessors query through the REFPKEY index.
        MyBase.CreateRelation("AKTEST06_AKTEST06ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("AKTEST06ST01", "REFPKEY"), True)
        MyBase.CreateRelation("AKTEST06_AGREEMENT", MyBase.Columns.Column("PKEY"), MyBase.Column("AGREEMENT", "REFPKEY"), True)
        MyBase.CreateRelation("AKTEST06_NAMINGSTATE", MyBase.Columns.Column("PKEY"), MyBase.Column("NAMINGSTATE", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after the columns, child tables and relations
        ' are in place.
        InitClass()
      End Sub
#End Region

#Region " Methods "
      ''' <summary>
      ''' Clones through the protected constructor, so the new instance starts with columns only; it
      ''' is then passed to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As Model.ModelTable
        Return InitClone(New AKTEST06Table())
      End Function

      ''' <summary>
      ''' Registers the eight column fields with the base column collection in declaration order.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(NAMINGDATEColumn)
        MyBase.Columns.Add(NAMINGREMARKColumn)
      End Sub

      ''' <summary>
      ''' Constructs the three child tables with this table as their parent. The locals are never
      ''' read again: each constructor receives Me, and the constructor above then finds the tables
      ''' by name. A derived override must still produce tables named AKTEST06ST01, AGREEMENT and
      ''' NAMINGSTATE, or those relation lookups have nothing to find.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim st01Table As New AKTEST06ST01View.AKTEST06ST01Table(Me)
        Dim agreementTable As New AGREEMENTTable(Me)
        Dim namingStateTable As New NAMINGSTATETable(Me)
      End Sub

      ''' <summary>
      ''' Chooses the AKTEST06View constructor that matches the runtime type of parentRow. A Nothing
      ''' parent yields a view over this table alone, and any unlisted type falls back to the base
      ''' implementation. Example: an AKTERowView parent takes the second branch and passes
      ''' parentRelation along unchanged.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As Model.ModelRelation, ByVal parentRow As Model.ModelRowBase) As Model.ModelView
        Dim view As Model.ModelView
        If parentRow Is Nothing Then
          view = New AKTEST06View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          view = New AKTEST06View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          view = New AKTEST06View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST06RowView Then
          view = New AKTEST06View(CType(parentRow, AKTEST06RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST06Row Then
          view = New AKTEST06View(CType(parentRow, AKTEST06Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      ''' <summary>
      ''' Seeds the primary key column with the row's RowIdentifier, so every new row has a key
      ''' before any caller assigns one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Model.ModelRow) As Model.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed AKTEST06Row and runs it through InitRow. The row is not added to the table
      ''' here; callers do that with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As Model.ModelRowBase
        Return InitRow(New AKTEST06Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AKTEST06Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports SubTable, unlike the AGREEMENT and NAMINGSTATE tables, which report ValueTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property
#End Region

#Region " Nested Row-Class "
      ''' <summary>
      ''' Typed row of the main table. Column properties read and write through the owning table's
      ''' column fields, and child properties reach the rows whose REFPKEY equals this row's PKEY.
      ''' </summary>
      Public Class AKTEST06Row
        Inherits Model.ModelRow

        Public Sub New(ByVal table As AKTEST06Table)
          MyBase.New(table)
        End Sub

#Region " Properties "

#Region " Columns "
        ''' <summary>
        ''' Every property casts _container to AKTEST06Table, so the row must belong to that table
        ''' class or the access throws.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).PKEYColumn, Value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).USERDATZUIDBERColumn, Value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).USERDATAENIDBERColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).REFPKEYMAINColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDX defaults to 0. Child rows created by the default property below get their IDX from
        ''' the child count at the time they are created.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, AKTEST06Table).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, AKTEST06Table).IDXColumn, Value)
          End Set
        End Property

        Public Property NAMINGDATE() As Date
          Get
            Return Me.Get(CType(_container, AKTEST06Table).NAMINGDATEColumn)
          End Get
          Set(ByVal Value As Date)
            Me.Set(CType(_container, AKTEST06Table).NAMINGDATEColumn, Value)
          End Set
        End Property

        Public Property NAMINGREMARK() As String
          Get
            Return Me.Get(CType(_container, AKTEST06Table).NAMINGREMARKColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AKTEST06Table).NAMINGREMARKColumn, Value)
          End Set
        End Property

#End Region

#Region " Child-Rows "
        ''' <summary>
        ''' Default indexed property: row(i) returns the i-th AKTEST06ST01 child found through the
        ''' REFPKEY index for this row's PKEY. If i is out of range, it returns Nothing when
        ''' ensureRow is False; when ensureRow is True, it appends rows until position i exists.
        ''' </summary>
        Default Public ReadOnly Property AKTEST06ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row
          Get
            Dim T As AKTEST06ST01View.AKTEST06ST01Table = GetSafeChildTableProperties("AKTEST06ST01")
            ' RX holds the children indexed under this PKEY, and rowIndex is a position within RX
            ' rather than an IDX value.
            Dim RX As Collections.ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(PKEY)
            If RX.Count > rowIndex Then
              '!! Required row exists
              Return CType(RX(rowIndex), AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row)
            Else
              If ensureRow = True Then
                '!! Required row does not exists but has to be ensured
                Dim RN As AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row
                ' Worked example: with two existing children and rowIndex 4, the loop adds rows
                ' with IDX 2, 3 and 4. The loop stops only when RX.Count exceeds rowIndex, so it
                ' relies on AddRow making each new row appear in RX.
                Do
                  RN = CType(T.NewRow, AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row)
                  ' Each new child gets a fresh key (a GUID as 32 hex digits without hyphens) and
                  ' is linked to this row through REFPKEY.
                  RN.PKEY = System.Guid.NewGuid.ToString("N")
                  RN.REFPKEY = PKEY
                  RN.IDX = RX.Count
                  T.AddRow(RN)
                Loop While RX.Count <= rowIndex
                ' Returns the last row created, whose IDX equals rowIndex when each AddRow grows
                ' RX by one.
                Return RN
              End If
            End If
            Return Nothing
          End Get
        End Property

        ''' <summary>
        ''' Enumerates every AKTEST06ST01 child of this row through the same REFPKEY index, cast to
        ''' the typed row. Unlike the default property with ensureRow, it never creates rows.
        ''' </summary>
        Public ReadOnly Property AKTEST06ST01_Rows() As IEnumerable(Of AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row)
          Get
            Dim T As AKTEST06ST01View.AKTEST06ST01Table = GetSafeChildTableProperties("AKTEST06ST01")
            Return T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of AKTEST06ST01View.AKTEST06ST01Table.AKTEST06ST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first AGREEMENT row whose REFPKEY equals this PKEY, creating and adding one
        ''' when none exists, so merely reading this property can add a row to the AGREEMENT table.
        ''' Any further rows under the same REFPKEY are ignored.
        ''' </summary>
        Public ReadOnly Property AGREEMENT_Row() As AKTEST06View.AGREEMENTTable.AGREEMENTRow
          Get
            Dim T As AKTEST06View.AGREEMENTTable = GetSafeChildTableProperties("AGREEMENT")
            Dim RX As Collections.ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(PKEY)
            If RX.Count <> 0 Then
              Return CType(RX(0), AKTEST06View.AGREEMENTTable.AGREEMENTRow)
            End If
            Dim RN As AKTEST06View.AGREEMENTTable.AGREEMENTRow = CType(T.NewRow, AKTEST06View.AGREEMENTTable.AGREEMENTRow)
            ' The new value row gets a fresh GUID key in N format and is linked through REFPKEY;
            ' IDX is left untouched.
            RN.PKEY = System.Guid.NewGuid.ToString("N")
            RN.REFPKEY = PKEY
            T.AddRow(RN)
            Return RN
          End Get
        End Property

        ''' <summary>
        ''' The stored agreement value lives in VALUEDB. Reading or writing it goes through
        ''' AGREEMENT_Row, which creates the value row if it is missing.
        ''' </summary>
        Public Property AGREEMENT() As String
          Get
            Return AGREEMENT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With AGREEMENT_Row
              ' Writes only when the shared string comparison reports a difference, so assigning
              ' an equal value leaves the row unchanged. Example: setting "X" over a VALUEDB of
              ' "Y" stores "X" in both VALUEDB and VALUE, and AGREEMENT_DESC then returns "X".
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the same auto-created row. With no setter here, VALUE changes only
        ''' through the AGREEMENT setter or through the row itself.
        ''' </summary>
        Public ReadOnly Property AGREEMENT_DESC() As String
          Get
            Return AGREEMENT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create logic as AGREEMENT_Row, applied to the NAMINGSTATE table; reading
        ''' it can add a row.
        ''' </summary>
        Public ReadOnly Property NAMINGSTATE_Row() As AKTEST06View.NAMINGSTATETable.NAMINGSTATERow
          Get
            Dim T As AKTEST06View.NAMINGSTATETable = GetSafeChildTableProperties("NAMINGSTATE")
            Dim RX As Collections.ModelRowCollection = T.IndexContainer.GetIndex(T.REFPKEYColumn).Rows(PKEY)
            If RX.Count <> 0 Then
              Return CType(RX(0), AKTEST06View.NAMINGSTATETable.NAMINGSTATERow)
            End If
            Dim RN As AKTEST06View.NAMINGSTATETable.NAMINGSTATERow = CType(T.NewRow, AKTEST06View.NAMINGSTATETable.NAMINGSTATERow)
            RN.PKEY = System.Guid.NewGuid.ToString("N")
            RN.REFPKEY = PKEY
            T.AddRow(RN)
            Return RN
          End Get
        End Property

        ''' <summary>
        ''' Same change-guarded write as AGREEMENT: both VALUEDB and VALUE receive the new value,
        ''' and only when it differs from the stored one.
        ''' </summary>
        Public Property NAMINGSTATE() As String
          Get
            Return NAMINGSTATE_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With NAMINGSTATE_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE from the NAMINGSTATE row, which the NAMINGSTATE setter keeps equal to
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property NAMINGSTATE_DESC() As String
          Get
            Return NAMINGSTATE_Row.VALUE
          End Get
        End Property
#End Region

#End Region
      End Class
#End Region
    End Class
#End Region

#Region " Class-Table AGREEMENT "
    ''' <summary>
    ''' Value table holding AGREEMENT rows for AKTEST06 rows. Each row links back through REFPKEY
    ''' and carries VALUEDB, VALUE and three further string columns.
    ''' </summary>
    Public Class AGREEMENTTable
      Inherits Model.Specialized.ModelTable

#Region " Columns "
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region " Constructors "
      ''' <summary>
      ''' Used by Clone; it adds the columns only.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AGREEMENT")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to an AKTEST06Table parent. Unlike the main table, it creates no child
      ''' tables and no relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST06Table)
        MyBase.New("AGREEMENT", parentTable)
        AddColumns()
        InitClass()
      End Sub
#End Region

#Region " Methods "
      Public Overrides Function Clone() As Model.ModelTable
        Return InitClone(New AGREEMENTTable())
      End Function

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
      ''' Seeds the primary key with RowIdentifier. AKTEST06Row.AGREEMENT_Row then assigns PKEY a
      ''' GUID before adding the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Model.ModelRow) As Model.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Model.ModelRowBase
        Return InitRow(New AGREEMENTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AGREEMENTRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports ValueTable, as NAMINGSTATETable does; the main table reports SubTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ValueTable
        End Get
      End Property
#End Region

#Region " Nested Row-Class "
      ''' <summary>
      ''' Typed AGREEMENT row. Each property casts _container to AGREEMENTTable, so the row must
      ''' belong to that table class.
      ''' </summary>
      Public Class AGREEMENTRow
        Inherits Model.ModelRow

        Public Sub New(ByVal table As AGREEMENTTable)
          MyBase.New(table)
        End Sub

#Region " Properties "

#Region " Columns "
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, AGREEMENTTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE holds the text returned by AKTEST06Row.AGREEMENT_DESC.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the stored value that AKTEST06Row.AGREEMENT reads and compares against. The
        ''' AGREEMENT setter keeps VALUE equal to it.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, AGREEMENTTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, AGREEMENTTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region

#End Region
      End Class
#End Region
    End Class
#End Region

#Region " Class-Table NAMINGSTATE "
    ''' <summary>
    ''' Same layout and behavior as AGREEMENTTable under the name NAMINGSTATE, used by AKTEST06Row's
    ''' NAMINGSTATE accessors.
    ''' </summary>
    Public Class NAMINGSTATETable
      Inherits Model.Specialized.ModelTable

#Region " Columns "
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region " Constructors "
      Protected Sub New()
        MyBase.New("NAMINGSTATE")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to an AKTEST06Table parent without creating children or relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST06Table)
        MyBase.New("NAMINGSTATE", parentTable)
        AddColumns()
        InitClass()
      End Sub
#End Region

#Region " Methods "
      Public Overrides Function Clone() As Model.ModelTable
        Return InitClone(New NAMINGSTATETable())
      End Function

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
      ''' Seeds the primary key with RowIdentifier; NAMINGSTATE_Row later assigns PKEY a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Model.ModelRow) As Model.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Model.ModelRowBase
        Return InitRow(New NAMINGSTATERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(NAMINGSTATERow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ValueTable
        End Get
      End Property
#End Region

#Region " Nested Row-Class "
      ''' <summary>
      ''' Typed NAMINGSTATE row. Each property casts _container to NAMINGSTATETable, so the row must
      ''' belong to that table class.
      ''' </summary>
      Public Class NAMINGSTATERow
        Inherits Model.ModelRow

        Public Sub New(ByVal table As NAMINGSTATETable)
          MyBase.New(table)
        End Sub

#Region " Properties "

#Region " Columns "
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, NAMINGSTATETable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the stored value that AKTEST06Row.NAMINGSTATE reads, compares against and
        ''' writes together with VALUE.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, NAMINGSTATETable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, NAMINGSTATETable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region

#End Region
      End Class
#End Region
    End Class
#End Region

#End Region

#Region " Nested main View-Row Class "
    Partial Public Class AKTEST06RowView
      Inherits Model.ModelRowView

#Region " Properties "

      ''' <summary>
      ''' Each property casts _container to AKTEST06View and goes through that view's column field.
      ''' The fields are assigned in CreateColumns, so the view must have built its columns before
      ''' these properties are used.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMINGDATE")> _
      Public Property AKTEST06_NAMINGDATE() As Date
        Get
          Return Me.Get(CType(_container, AKTEST06View).AKTEST06_NAMINGDATEColumn)
        End Get
        Set(ByVal Value As Date)
          Me.Set(CType(_container, AKTEST06View).AKTEST06_NAMINGDATEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("NAMINGREMARK")> _
      Public Property AKTEST06_NAMINGREMARK() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AKTEST06_NAMINGREMARKColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AKTEST06_NAMINGREMARKColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Display names map the VALUE columns to the _DESC names and the VALUEDB columns to the
      ''' plain names, in line with AKTEST06Row, where AGREEMENT returns VALUEDB and AGREEMENT_DESC
      ''' returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("AGREEMENT_DESC")> _
      Public Property AGREEMENT_VALUE() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AGREEMENT_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AGREEMENT_VALUEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AGREEMENT_VALUEFIC")> _
      Public Property AGREEMENT_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AGREEMENT_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AGREEMENT_VALUEFICColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AGREEMENT_VALUEQMODE")> _
      Public Property AGREEMENT_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AGREEMENT_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AGREEMENT_VALUEQMODEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("AGREEMENT_VALUEINFOCONDPARAM")> _
      Public Property AGREEMENT_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AGREEMENT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AGREEMENT_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as AGREEMENT because this column carries VALUEDB, the value
      ''' AKTEST06Row.AGREEMENT returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("AGREEMENT")> _
      Public Property AGREEMENT_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).AGREEMENT_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).AGREEMENT_VALUEDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as NAMINGSTATE_DESC because this column carries VALUE, the text
      ''' AKTEST06Row.NAMINGSTATE_DESC returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMINGSTATE_DESC")> _
      Public Property NAMINGSTATE_VALUE() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).NAMINGSTATE_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).NAMINGSTATE_VALUEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("NAMINGSTATE_VALUEFIC")> _
      Public Property NAMINGSTATE_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).NAMINGSTATE_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).NAMINGSTATE_VALUEFICColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("NAMINGSTATE_VALUEQMODE")> _
      Public Property NAMINGSTATE_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).NAMINGSTATE_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).NAMINGSTATE_VALUEQMODEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("NAMINGSTATE_VALUEINFOCONDPARAM")> _
      Public Property NAMINGSTATE_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).NAMINGSTATE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).NAMINGSTATE_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as NAMINGSTATE because this column carries VALUEDB, the value
      ''' AKTEST06Row.NAMINGSTATE returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("NAMINGSTATE")> _
      Public Property NAMINGSTATE_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, AKTEST06View).NAMINGSTATE_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, AKTEST06View).NAMINGSTATE_VALUEDBColumn, Value)
        End Set
      End Property
#End Region

    End Class
#End Region

  End Class

End Namespace
