' Defines a composite view named "PAGE_BV_PREISBER" over a table of BV_PREISBER rows, each of
' which owns rows in two auxiliary child tables, PREISBER and TAXANLASSBER. A child row belongs to
' a parent row when the child's REFPKEY equals the parent's PKEY. Created under a PAGE table,
' BV_PREISBERTable builds both child tables and the relations to them. Its rows expose PREIS and
' TAXANLASS, which read and write VALUEDB of the linked child row and create that row on first
' access. BV_PREISBERView flattens five string columns of each child table into ten prefixed view
' columns, and BV_PREISBERRowView reads and writes through them; CreateView picks the view
' constructor that matches the parent row's type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.PAGE

#Region " Folder PREISBER_... "

  Partial Public Class BV_PREISBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds the view straight on a BV_PREISBERTable with no parent row; CreateView takes this
    ''' path when it receives Nothing as parent.
    ''' </summary>
    Sub New(mt As BV_PREISBERTable)
      MyBase.New("PAGE_BV_PREISBER", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors pass the same view name and differ only in the parent's
    ''' static type: a PAGE row view, a PAGE table row, a BV_PREISBER row view or a BV_PREISBER row.
    ''' Each is paired with the relation that leads from that parent to this view's rows.
    ''' </summary>
    Sub New(parentRow As PO7DataClassLibrary.BaseTypes.P6.PAGE.PAGEView.PAGERowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("PAGE_BV_PREISBER", parentRow, relation)
    End Sub
    Sub New(parentRow As PO7DataClassLibrary.BaseTypes.P6.PAGE.PAGEView.PAGETable.PAGERow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("PAGE_BV_PREISBER", parentRow, relation)
    End Sub
    Sub New(parentRow As BV_PREISBERView.BV_PREISBERRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("PAGE_BV_PREISBER", parentRow, relation)
    End Sub
    Sub New(parentRow As BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("PAGE_BV_PREISBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Looks up both child tables by name in the base class's _tables and maps five columns of each
    ''' to a view column named after the table and the source column. For example, VALUEDB of
    ''' PREISBER becomes PREISBER_VALUEDB. The names "PREISBER" and "TAXANLASSBER" must match the
    ''' names the child table constructors pass to the base, or the lookup or the CType cast fails.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t_PREISBER As PREISBERTable = CType(_tables("PREISBER"), PREISBERTable)
      Dim t_TAXANLASSBER As TAXANLASSBERTable = CType(_tables("TAXANLASSBER"), TAXANLASSBERTable)

      ' Each backing field is assigned before Columns.Add, so the public property returns the very
      ' column object the view holds. Until this override has run, the fields, and so the
      ' properties below, are Nothing.
      _PREISBER_VALUEColumn = New ModelColumn(Of String, String)("PREISBER_VALUE", t_PREISBER.VALUEColumn)
      Columns.Add(_PREISBER_VALUEColumn)
      _PREISBER_VALUEFICColumn = New ModelColumn(Of String, String)("PREISBER_VALUEFIC", t_PREISBER.VALUEFICColumn)
      Columns.Add(_PREISBER_VALUEFICColumn)
      _PREISBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PREISBER_VALUEQMODE", t_PREISBER.VALUEQMODEColumn)
      Columns.Add(_PREISBER_VALUEQMODEColumn)
      _PREISBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PREISBER_VALUEINFOCONDPARAM", t_PREISBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_PREISBER_VALUEINFOCONDPARAMColumn)
      _PREISBER_VALUEDBColumn = New ModelColumn(Of String, String)("PREISBER_VALUEDB", t_PREISBER.VALUEDBColumn)
      Columns.Add(_PREISBER_VALUEDBColumn)

      ' Same five mappings for the TAXANLASSBER table, in the same order and with the same naming
      ' rule.
      _TAXANLASSBER_VALUEColumn = New ModelColumn(Of String, String)("TAXANLASSBER_VALUE", t_TAXANLASSBER.VALUEColumn)
      Columns.Add(_TAXANLASSBER_VALUEColumn)
      _TAXANLASSBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXANLASSBER_VALUEFIC", t_TAXANLASSBER.VALUEFICColumn)
      Columns.Add(_TAXANLASSBER_VALUEFICColumn)
      _TAXANLASSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXANLASSBER_VALUEQMODE", t_TAXANLASSBER.VALUEQMODEColumn)
      Columns.Add(_TAXANLASSBER_VALUEQMODEColumn)
      _TAXANLASSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXANLASSBER_VALUEINFOCONDPARAM", t_TAXANLASSBER.VALUEINFOCONDPARAMColumn)
      Columns.Add(_TAXANLASSBER_VALUEINFOCONDPARAMColumn)
      _TAXANLASSBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXANLASSBER_VALUEDB", t_TAXANLASSBER.VALUEDBColumn)
      Columns.Add(_TAXANLASSBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Backing fields are set only in CreateColumns; BV_PREISBERRowView reads them through the
    ''' public properties to get and set the matching value.
    ''' </summary>
    Protected _PREISBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property PREISBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _PREISBER_VALUEColumn
      End Get
    End Property
    Protected _PREISBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property PREISBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _PREISBER_VALUEFICColumn
      End Get
    End Property
    Protected _PREISBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property PREISBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _PREISBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _PREISBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property PREISBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _PREISBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _PREISBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property PREISBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _PREISBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' TAXANLASSBER counterparts of the fields above, filled by the second block of CreateColumns.
    ''' </summary>
    Protected _TAXANLASSBER_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASSBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TAXANLASSBER_VALUEColumn
      End Get
    End Property
    Protected _TAXANLASSBER_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASSBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _TAXANLASSBER_VALUEFICColumn
      End Get
    End Property
    Protected _TAXANLASSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _TAXANLASSBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _TAXANLASSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _TAXANLASSBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Protected _TAXANLASSBER_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASSBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _TAXANLASSBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_PREISBERRowView bound to this view. The CType assumes the inner
    ''' row is a BV_PREISBERRow, which is what BV_PREISBERTable.NewRow produces.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BV_PREISBERRowView(Me, CType(innerRow, BV_PREISBERTable.BV_PREISBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type NewRow creates, so both stay in step if the row view type is
    ''' changed.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_PREISBERRowView)
      End Get
    End Property

    Partial Public Class BV_PREISBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key: InitRow fills it on creation, and both child tables point back to
      ''' it through REFPKEY.
      ''' </summary>
      Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")

      ''' <summary>
      ''' Bare constructor, used by Clone. It adds the three columns but creates no child tables and
      ''' no relations; anything more a clone carries comes from InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_PREISBER")

        AddColumns()

        InitClass()
      End Sub
      ''' <summary>
      ''' Full constructor, used when the table sits under a PAGE table. Order matters: the columns
      ''' must exist before the relations reference PKEY, and CreateChildTables must run before
      ''' CreateRelation, because the relations look the child tables up by name.
      ''' </summary>
      Public Sub New(parentTable As PAGEView.PAGETable)
        MyBase.New("BV_PREISBER", parentTable)

        AddColumns()
        CreateChildTables()

        ' Links this table's PKEY to REFPKEY in each child table. PREISBER_Row and
        ' TAXANLASSBER_Row use the same key pair to find or create a child row.
        CreateRelation("BV_PREISBER_PREISBER", Me.Columns("PKEY"), Me("PREISBER", "REFPKEY"), True)
        CreateRelation("BV_PREISBER_TAXANLASSBER", Me.Columns("PKEY"), Me("TAXANLASSBER", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' Clone goes through the bare constructor, so it never calls CreateChildTables or
      ''' CreateRelation itself.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New BV_PREISBERTable())
      End Function

      ''' <summary>
      ''' Both constructors call this first, so the three columns are present before InitClass and
      ''' before any relation or row uses them.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)

      End Sub

      ''' <summary>
      ''' The new tables are held only in locals that go out of scope, yet they are later found by
      ''' name through Me("PREISBER", ...) and GetSafeChildTableProperties. Those lookups succeed
      ''' only because passing Me to each constructor attaches the table to this one. Being
      ''' Overridable, a subclass can change which child tables are built, but the relation names in
      ''' the constructor still expect these two.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim t_PREISBER As New PREISBERTable(Me)
        Dim t_TAXANLASSBER As New TAXANLASSBERTable(Me)
      End Sub
      ''' <summary>
      ''' Dispatches on the runtime type of parentRow, testing Nothing first; each of the four known
      ''' row types gets its typed view constructor. TypeOf also matches subclasses, so the first
      ''' branch that fits wins. Any other row type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_PREISBERView(Me)
        ElseIf TypeOf parentRow Is PAGEView.PAGERowView Then
          Return New BV_PREISBERView(CType(parentRow, PAGEView.PAGERowView), parentRelation)
        ElseIf TypeOf parentRow Is PAGEView.PAGETable.PAGERow Then
          Return New BV_PREISBERView(CType(parentRow, PAGEView.PAGETable.PAGERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_PREISBERView.BV_PREISBERRowView Then
          Return New BV_PREISBERView(CType(parentRow, BV_PREISBERView.BV_PREISBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow Then
          Return New BV_PREISBERView(CType(parentRow, BV_PREISBERView.BV_PREISBERTable.BV_PREISBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Seeds the primary key with the base row's RowIdentifier, so each row created through
      ''' NewRow has a key before it is added.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' The row is only built and keyed here. PREISBER_Row shows the pattern callers follow: call
      ''' NewRow, set the keys, then call AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BV_PREISBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_PREISBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports ViewTable for this table, while both child tables report AuxiliaryTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ViewTable
        End Get
      End Property

      Partial Public Class BV_PREISBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_PREISBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each typed accessor casts _container to BV_PREISBERTable to reach its column objects, so
        ''' it assumes the row was created by that table.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, BV_PREISBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BV_PREISBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, BV_PREISBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, BV_PREISBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, BV_PREISBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, BV_PREISBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Looks up rows whose REFPKEY equals this row's PKEY through the child table's REFPKEY
        ''' index and returns the first match. If there is none, it creates a row, keys it, adds it
        ''' and returns it. Reading this property, or PREIS or PREIS_DESC, can therefore add a row
        ''' to the PREISBER table. A row with PKEY "a" and no child gains a PREISBER row whose
        ''' REFPKEY is "a".
        ''' </summary>
        Public ReadOnly Property PREISBER_Row As PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable.PREISBERRow
          Get
            Dim t_PREISBER As PREISBERTable = CType(GetSafeChildTableProperties("PREISBER"), PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable)
            With CType(t_PREISBER, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(t_PREISBER.REFPKEYColumn) _
              .Rows(Me.PKEY)
              If .Count <> 0 Then
                Return CType(.Item(0), PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable.PREISBERRow)
              Else
                Dim row As PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable.PREISBERRow = CType(t_PREISBER.NewRow, PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.PREISBERTable.PREISBERRow)
                ' Guid format "N" yields 32 hexadecimal digits without hyphens; it replaces the
                ' RowIdentifier that InitRow of PREISBERTable wrote into PKEY.
                row.PKEY = Guid.NewGuid().ToString("N")
                ' Setting REFPKEY to this row's PKEY is what lets the index lookup above match
                ' this row from then on.
                row.REFPKEY = Me.PKEY
                t_PREISBER.AddRow(row)
                Return row
              End If
            End With
          End Get
        End Property
        ''' <summary>
        ''' Getter returns VALUEDB of the linked PREISBER row. The setter writes only when
        ''' Compare.String reports a difference from the current VALUEDB, and then sets both VALUEDB
        ''' and VALUE to the same text. Setting an equal value therefore leaves VALUE as it is, even
        ''' if VALUE was changed elsewhere.
        ''' </summary>
        Public Property PREIS As String
          Get
            Return PREISBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates PREISBER_Row once, so the comparison and both writes act on the same
            ' row, created at most once per set.
            With PREISBER_Row
              If True _
                AndAlso Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE rather than VALUEDB. After a set through PREIS both hold the same text,
        ''' but they can differ when the child row is written directly.
        ''' </summary>
        Public ReadOnly Property PREIS_DESC As String
          Get
            Return PREISBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same find-or-create logic as PREISBER_Row, run against the TAXANLASSBER table with this
        ''' row's PKEY as the REFPKEY to match.
        ''' </summary>
        Public ReadOnly Property TAXANLASSBER_Row As PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable.TAXANLASSBERRow
          Get
            Dim t_TAXANLASSBER As TAXANLASSBERTable = CType(GetSafeChildTableProperties("TAXANLASSBER"), PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable)
            With CType(t_TAXANLASSBER, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(t_TAXANLASSBER.REFPKEYColumn) _
              .Rows(Me.PKEY)
              If .Count <> 0 Then
                Return CType(.Item(0), PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable.TAXANLASSBERRow)
              Else
                Dim row As PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable.TAXANLASSBERRow = CType(t_TAXANLASSBER.NewRow, PO7DataClassLibrary.BaseTypes.P6.PAGE.BV_PREISBERView.TAXANLASSBERTable.TAXANLASSBERRow)
                ' Replaces the InitRow key with a fresh GUID string, as in PREISBER_Row.
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                t_TAXANLASSBER.AddRow(row)
                Return row
              End If
            End With
          End Get
        End Property
        ''' <summary>
        ''' Same rule as PREIS: VALUEDB and VALUE of the linked TAXANLASSBER row both take the new
        ''' value, and only when it differs from VALUEDB.
        ''' </summary>
        Public Property TAXANLASS As String
          Get
            Return TAXANLASSBER_Row.VALUEDB
          End Get
          Set(value As String)
            With TAXANLASSBER_Row
              If True _
                AndAlso Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then

                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE of the linked row; like the other accessors here, it creates that row if
        ''' none exists.
        ''' </summary>
        Public ReadOnly Property TAXANLASS_DESC As String
          Get
            Return TAXANLASSBER_Row.VALUE
          End Get
        End Property

      End Class

    End Class '/BV_PREISBERTable

    Partial Public Class PREISBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Eight columns: the key, REFPKEY back to the parent's PKEY, IDX, and five string values.
      ''' The view maps only those five values.
      ''' </summary>
      Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Used only by Clone; it builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PREISBER")

        AddColumns()

        InitClass()
      End Sub
      ''' <summary>
      ''' Called from BV_PREISBERTable.CreateChildTables with that table as parent. Unlike the
      ''' parent's full constructor, it creates no child tables or relations.
      ''' </summary>
      Public Sub New(parentTable As BV_PREISBERTable)
        MyBase.New("PREISBER", parentTable)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PREISBERTable())
      End Function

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

      ''' <summary>
      ''' Sets PKEY from RowIdentifier. PREISBER_Row overwrites that key with a GUID string right
      ''' after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New PREISBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(PREISBERRow)
        End Get
      End Property
      ''' <summary>
      ''' AuxiliaryTable marks this as a child table of BV_PREISBER, in contrast to the parent's
      ''' ViewTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.AuxiliaryTable
        End Get
      End Property

      Partial Public Class PREISBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As PREISBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Accessors cast _container to PREISBERTable, so each assumes the row was created by that
        ''' table's NewRow.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, PREISBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, PREISBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PREIS reads this column and compares new values against it before writing it together
        ''' with VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, PREISBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, PREISBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class TAXANLASSBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Same column layout as PREISBERTable, so CreateColumns maps the same five value columns
      ''' from it.
      ''' </summary>
      Public Readonly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public Readonly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public Readonly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public Readonly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public Readonly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public Readonly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public Readonly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public Readonly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("TAXANLASSBER")

        AddColumns()

        InitClass()
      End Sub
      ''' <summary>
      ''' Called from BV_PREISBERTable.CreateChildTables with that table as parent; it adds columns
      ''' only.
      ''' </summary>
      Public Sub New(parentTable As BV_PREISBERTable)
        MyBase.New("TAXANLASSBER", parentTable)

        AddColumns()

        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TAXANLASSBERTable())
      End Function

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

      ''' <summary>
      ''' Seeds PKEY with RowIdentifier. TAXANLASSBER_Row replaces it with a GUID string before
      ''' adding the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New TAXANLASSBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(TAXANLASSBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reported as AuxiliaryTable, like PREISBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.AuxiliaryTable
        End Get
      End Property

      Partial Public Class TAXANLASSBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As TAXANLASSBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Accessors cast _container to TAXANLASSBERTable and so assume the row belongs to that
        ''' table.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, TAXANLASSBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(Of Integer)(CType(_container, TAXANLASSBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' TAXANLASS reads and compares this column, and writes it together with VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, TAXANLASSBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(Of String)(CType(_container, TAXANLASSBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BV_PREISBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Reads and writes go through the view column that CreateColumns built over the PREISBER
      ''' table's VALUE column, reached by casting _container to BV_PREISBERView. The display name
      ''' labels this value PREISBER_DESC, the same pairing the table row uses, where PREIS_DESC
      ''' returns VALUE.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PREISBER_DESC")>
      Public Property PREISBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).PREISBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).PREISBER_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Passes through to the view's PREISBER_VALUEFIC column; the display name matches the
      ''' property name.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PREISBER_VALUEFIC")>
      Public Property PREISBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).PREISBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).PREISBER_VALUEFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("PREISBER_VALUEQMODE")>
      Public Property PREISBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).PREISBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).PREISBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("PREISBER_VALUEINFOCONDPARAM")>
      Public Property PREISBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).PREISBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).PREISBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB carries the plain display name PREISBER, matching PREIS on the table row, which
      ''' reads VALUEDB. Unlike PREIS, this setter writes only this one column and does not copy the
      ''' value into VALUE.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("PREISBER")>
      Public Property PREISBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).PREISBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).PREISBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' TAXANLASSBER counterparts of the five properties above, each passing through the matching
      ''' view column built in CreateColumns.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("TAXANLASSBER_DESC")>
      Public Property TAXANLASSBER_VALUE As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("TAXANLASSBER_VALUEFIC")>
      Public Property TAXANLASSBER_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEFICColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("TAXANLASSBER_VALUEQMODE")>
      Public Property TAXANLASSBER_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("TAXANLASSBER_VALUEINFOCONDPARAM")>
      Public Property TAXANLASSBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled plain TAXANLASSBER. Setting it writes VALUEDB alone, while TAXANLASS on the table
      ''' row also copies the value into VALUE.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("TAXANLASSBER")>
      Public Property TAXANLASSBER_VALUEDB As String
        Get
          Return Me.Get(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(_container, BV_PREISBERView).TAXANLASSBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class '/BV_PREISBERView

#End Region 'PREISBER_...

End Namespace
