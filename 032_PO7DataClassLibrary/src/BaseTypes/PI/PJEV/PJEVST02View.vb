' Defines a ModelView over the PJEVST02 table that pairs each PJEVST02 row with one TXTID child
' row. The view shows TXTVALUE from the main table and five TXTID columns under TXTID_-prefixed
' names. PJEVST02Table builds its columns, creates the TXTID child table and the PJEVST02_TXTID
' relation from PKEY to TXTID.REFPKEY. Its CreateView picks the matching view constructor for the
' kind of parent row it receives, after which the view's CreateColumns resolves both tables by
' name and wraps their columns for PJEVST02RowView to read and write. At row level, PJEVST02Row
' reaches its TXTID child through an index on REFPKEY and creates that child on first access if
' none exists, so reading TXTID or TXTID_DESC can add a row.
Imports PatConstants
Imports PatConstants.Constants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PI.PJEV
  Partial Public Class PJEVST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Interface to TABLE(s) and VIEW(s) of Parent ModelDataSet"
    ''' <summary>
    ''' Rows handed out by this view are PJEVST02RowView wrappers, matching what NewRow below
    ''' creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(PJEVST02RowView)
      End Get
    End Property
#End Region 'Interface to ModelTables of Parent ModelDataSet

#Region "Columns"
    ''' <summary>
    ''' View-level columns, filled once by CreateColumns; the first wraps the main table's TXTVALUE
    ''' and the other five wrap TXTID child columns, so all stay Nothing until CreateColumns has
    ''' run.
    ''' </summary>
    Protected _TXTVALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)
#End Region 'Columns

#Region "Construction / Destruction"
    ''' <summary>
    ''' Builds a view bound directly to a PJEVST02Table, used by CreateView when there is no parent
    ''' row; every constructor passes the same view name, so views differ by their source, not their
    ''' name.
    ''' </summary>
    Public Sub New(ByVal mt As PJEVST02Table)
      MyBase.New("PJEV_PJEVST02", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parentRow, which lets
    ''' CreateView pass each recognised row kind after its TypeOf check; each hands the row and
    ''' relation unchanged to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As PJEVView.PJEVRowView, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PJEVView.PJEVTable.PJEVRow, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST02", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A PJEVST02 row view may itself act as parent, so a view can be built from a record of this
    ''' same view type.
    ''' </summary>
    Public Sub New(ByVal parentRow As PJEVST02RowView, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As PJEVST02Table.PJEVST02Row, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST02", parentRow, relation)
    End Sub

#End Region 'Construction / Destruction

#Region "Methods"
    ''' <summary>
    ''' Looks up both tables by their registered names, so the keys PJEVST02 and TXTID must match
    ''' the names the two table classes pass to their base constructors; otherwise the CType casts
    ''' cannot yield the typed tables the column wiring below needs.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt1 As PJEVST02Table = CType(_tables("PJEVST02"), PJEVST02Table)
      Dim mt2 As TXTIDTable = CType(_tables("TXTID"), TXTIDTable)

      ' Only TXTVALUE comes from the main table; every later column is taken from the TXTID child
      ' table, hence the TXTID_ prefix in their view names.
      _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mt1.TXTVALUEColumn, Nothing)
      Columns.Add(_TXTVALUEColumn)
      _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", mt2.VALUEColumn, Nothing)
      Columns.Add(_TXTID_VALUEColumn)
      _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", mt2.VALUEFICColumn, Nothing)
      Columns.Add(_TXTID_VALUEFICColumn)
      _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", mt2.VALUEQMODEColumn, Nothing)
      Columns.Add(_TXTID_VALUEQMODEColumn)
      _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", mt2.VALUEINFOCONDPARAMColumn, Nothing)
      Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
      _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", mt2.VALUEDBColumn, Nothing)
      Columns.Add(_TXTID_VALUEDBColumn)
    End Sub

#End Region 'Methods

#Region "Columns"
    ''' <summary>
    ''' Accessors used by PJEVST02RowView to read and write; they return Nothing if called before
    ''' CreateColumns has filled the fields.
    ''' </summary>
    Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTVALUEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._TXTID_VALUEDBColumn
      End Get
    End Property
#End Region 'Columns

#Region "Overrides"
    ''' <summary>
    ''' Wraps a raw table row in a row view bound to this view; CType throws InvalidCastException if
    ''' innerRow is not a PJEVST02Row, so only rows of its own table are accepted.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New PJEVST02RowView(Me, CType(innerRow, PJEVST02Table.PJEVST02Row))
    End Function
#End Region 'Overrides

#Region "Nested Classes"
#Region "ModelTable"
    ''' <summary>
    ''' Persistent table holding PJEVST02 records; its public constructor also builds the TXTID
    ''' child table and the relation that ties each record to its TXTID rows.
    ''' </summary>
    Public Class PJEVST02Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey and is filled by InitRow; the other string columns
      ''' default to Nothing and IDX to 0.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly TXTVALUEColumn As New ModelColumn(Of String)("TXTVALUE", Nothing)
#End Region 'Columns

#Region "Construction / Destruction"
      ''' <summary>Constructor for new independend datatable</summary>
      Protected Sub New()
        ' Parameterless constructor used by Clone; unlike the public one it creates no TXTID child
        ' table and no relation.
        MyBase.New("PJEVST02")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>Constructor for new datatable related to a parent table</summary>
      Public Sub New(ByVal parentTable As PJEVView.PJEVTable)
        MyBase.New("PJEVST02", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        ' Order matters: columns must exist before CreateRelation reads PKEY, and
        ' CreateChildTables must run first because the relation looks up the TXTID table's REFPKEY
        ' column by table name; InitClass comes last, once the structure is complete.
        AddColumns()
        Me.CreateChildTables()
        ' Maps this table's PKEY onto TXTID.REFPKEY; TXTID_Row relies on the same pairing when it
        ' searches the REFPKEY index with this row's PKEY.
        MyBase.CreateRelation("PJEVST02_TXTID", MyBase.Columns.Column("PKEY"), MyBase.Column("TXTID", "REFPKEY"), True)
        InitClass()
      End Sub

#End Region 'Construction / Destruction

#Region "Methods"

      ''' <summary>
      ''' Starts from the parameterless constructor and passes that blank table to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New PJEVST02Table)
      End Function

      ''' <summary>
      ''' Column fields are initialised at declaration, so they already exist when both constructors
      ''' call this before anything else touches Columns.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(USERDATZUIDBERColumn)
        MyBase.Columns.Add(USERDATAENIDBERColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(REFPKEYMAINColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(TXTVALUEColumn)
      End Sub

      ''' <summary>
      ''' The TXTIDTable is constructed with this table as parent and the local is not used
      ''' afterwards; overriding this changes which child tables exist before the constructor
      ''' creates the PJEVST02_TXTID relation.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable As New TXTIDTable(Me)
      End Sub
      ''' <summary>
      ''' Chooses a view by the runtime type of parentRow: Nothing gives a view over the whole
      ''' table, each of the four recognised row types gives a view restricted through
      ''' parentRelation, and any other type falls through to the base CreateView; checks run in
      ''' order and the first match returns.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New PJEVST02View(Me)
        Else
          If TypeOf parentRow Is PJEVView.PJEVRowView Then
            Return New PJEVST02View(CType(parentRow, PJEVView.PJEVRowView), parentRelation)
          End If
          If TypeOf parentRow Is PJEVView.PJEVTable.PJEVRow Then
            Return New PJEVST02View(CType(parentRow, PJEVView.PJEVTable.PJEVRow), parentRelation)
          End If
          If TypeOf parentRow Is PJEVST02View.PJEVST02RowView Then
            Return New PJEVST02View(CType(parentRow, PJEVST02View.PJEVST02RowView), parentRelation)
          End If
          If TypeOf parentRow Is PJEVST02View.PJEVST02Table.PJEVST02Row Then
            Return New PJEVST02View(CType(parentRow, PJEVST02View.PJEVST02Table.PJEVST02Row), parentRelation)
          End If
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Sets the primary key column to the row's own RowIdentifier, so every new row has a key
      ''' before it is added; callers such as TXTID_Row may overwrite it afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every new row passes through InitRow, so its key is filled at creation time.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PJEVST02Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(PJEVST02Row)
        End Get
      End Property

      ''' <summary>
      ''' Reported as persistent, in contrast to the TXTID child table, which reports
      ''' cTableKindDerivedPersistent.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.cTableKindPersistent
        End Get
      End Property

#End Region 'Methods

#Region "Nested Classes"
#Region "PJEVST02Row"
      ''' <summary>
      ''' Typed record of PJEVST02Table; every property casts _container to PJEVST02Table, so a row
      ''' only works while held by that table type.
      ''' </summary>
      Public Class PJEVST02Row
        Inherits ObroFen.Data.ModelRow

#Region "Construction / Destruction"
        Public Sub New(ByVal table As PJEVST02Table)
          MyBase.New(table)
        End Sub
#End Region 'Construction / Destruction

#Region "Attributes"
#Region "Columns Attributes"
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, PJEVST02Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, PJEVST02Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, PJEVST02Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, PJEVST02Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(_container, PJEVST02Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer column whose table definition gives a default of 0.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, PJEVST02Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(CType(_container, PJEVST02Table).IDXColumn, value)
          End Set
        End Property

        Public Property TXTVALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, PJEVST02Table).TXTVALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, PJEVST02Table).TXTVALUEColumn, Value)
          End Set
        End Property


#End Region 'Columns Attributes

#Region "Navigation Attributes"
        ''' <summary>
        ''' Returns the TXTID row linked to this record, searching the REFPKEY index with this row's
        ''' PKEY and taking the first hit, so if two rows share that REFPKEY only rows(0) is ever
        ''' seen. With no hit, a fresh TXTIDRow gets a new GUID key and REFPKEY = PKEY and is added
        ''' to the table, so even a read can change the child table.
        ''' </summary>
        Public ReadOnly Property TXTID_Row() As TXTIDTable.TXTIDRow
          Get
            Dim res As TXTIDTable.TXTIDRow
            ' The child table is fetched by the name TXTID, the same name TXTIDTable passes to its
            ' base constructor.
            Dim t As TXTIDTable = CType(GetSafeChildTableProperties("TXTID"), TXTIDTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = CType(t, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
            If rows.Count <> 0 Then
              res = CType(rows(0), TXTIDTable.TXTIDRow)
            Else
              res = CType(t.NewRow, TXTIDTable.TXTIDRow)
              ' GUID format N gives 32 hex digits without hyphens; this replaces the key InitRow
              ' had assigned from RowIdentifier.
              res.PKEY = System.Guid.NewGuid.ToString("N")
              res.REFPKEY = PKEY
              t.AddRow(res)
            End If
            Return res
          End Get
        End Property

        ''' <summary>
        ''' Read returns VALUEDB of the linked TXTID row, created on demand by TXTID_Row. Write
        ''' fetches that row once and, only when Compare.String reports a difference, stores the
        ''' value in both VALUEDB and VALUE, so TXTID_DESC afterwards returns the same text; an
        ''' equal value leaves the row untouched.
        ''' </summary>
        Public Property TXTID() As String
          Get
            Return TXTID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim r As TXTIDTable.TXTIDRow = TXTID_Row
            If Not Compare.String(r.VALUEDB, value) Then
              r.VALUEDB = value
              r.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE rather than VALUEDB, so it matches TXTID only until something writes VALUE
        ''' on its own; like TXTID, it may add a TXTID row.
        ''' </summary>
        Public ReadOnly Property TXTID_DESC() As String
          Get
            Return TXTID_Row.VALUE
          End Get
        End Property

#End Region 'Navigation Attributes
#End Region 'Attributes

      End Class

#End Region 'PJEVST02Row
#End Region 'Nested Classes
    End Class
#End Region 'ModelTable
#End Region 'Nested Classes

  End Class

#Region "Nested Classes"
#Region "TXTIDTable"
  Partial Public Class PJEVST02View
    ''' <summary>
    ''' Child table whose rows point back to a PJEVST02 record through REFPKEY; created inside the
    ''' PJEVST02Table public constructor.
    ''' </summary>
    Public Class TXTIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      ''' <summary>
      ''' Same key scheme as the parent table: PKEY flagged IsPKey and filled by InitRow, REFPKEY
      ''' holding the parent record's PKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region 'Columns

#Region "Construction / Destruction"

      ''' <summary>Constructor for new independend datatable</summary>
      Protected Sub New()
        ' Parameterless form used by Clone; it is given no parent table.
        MyBase.New("TXTID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>Constructor for new datatable related to a parent table</summary>
      Public Sub New(ByVal parentTable As PJEVST02View.PJEVST02Table)
        ' Passes the parent table to the base class; TXTID is the name under which the parent row
        ' and the view look this table up.
        MyBase.New("TXTID", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub

#End Region 'Construction / Destruction

#Region "Methods"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TXTIDTable)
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
      ''' Same key initialisation as PJEVST02Table.InitRow; TXTID_Row then replaces the key with a
      ''' GUID for rows it creates itself.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New TXTIDRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TXTIDRow)
        End Get
      End Property
      ''' <summary>
      ''' Reported as derived persistent, unlike the persistent parent table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As enumTableKind
        Get
          Return enumTableKind.cTableKindDerivedPersistent
        End Get
      End Property


#End Region 'Methods

#Region "Nested Classes"
#Region "TXTIDRow"
      ''' <summary>
      ''' Typed record of TXTIDTable; its properties cast _container to TXTIDTable, so the row must
      ''' belong to that table type.
      ''' </summary>
      Public Class TXTIDRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructor"
        Public Sub New(ByVal table As TXTIDTable)
          MyBase.New(table)
        End Sub
#End Region 'Constructor

#Region "Attributes"
#Region "Columns Attributes"
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, TXTIDTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            MyBase.Set(CType(_container, TXTIDTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the column TXTID_DESC reads; PJEVST02Row.TXTID writes it together with VALUEDB.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column PJEVST02Row.TXTID reads and compares before deciding whether to
        ''' write.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, TXTIDTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            MyBase.Set(CType(_container, TXTIDTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region 'Columns Attributes
#End Region 'Attributes

      End Class

#End Region 'TXTIDRow
#End Region 'Nested Classes
    End Class

#Region "PJEVST02RowView"
    ''' <summary>
    ''' Represents a single record (PJEVST02View.PJEVST02Table.PJEVST02Row) as a RowView for a PJEVST02View dataview.
    ''' </summary>
    Partial Public Class PJEVST02RowView
      Inherits ModelRowView

#Region "Attributes"
#Region "ModelColumn Attributes"
#Region "Get and Set that unassignes the current view-record from a parent-record when memberassignments of relation is allowed"
      ''' <summary>
      ''' Each property here reads or writes through the view column of the same name built in
      ''' CreateColumns, via _container cast to PJEVST02View, so the cast fails if the row view is
      ''' held by another view type.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTVALUE")>
      Public Property TXTVALUE() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTVALUEColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTVALUEColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Display name TXTID_DESC mirrors PJEVST02Row.TXTID_DESC, which also reads the TXTID row's
      ''' VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTID_DESC")>
      Public Property TXTID_VALUE() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTID_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTID_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
      Public Property TXTID_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTID_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTID_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
      Public Property TXTID_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTID_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTID_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
      Public Property TXTID_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTID_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Display name TXTID mirrors PJEVST02Row.TXTID, which reads VALUEDB; this setter passes the
      ''' value to the TXTID_VALUEDB view column alone, without the paired VALUE write that
      ''' PJEVST02Row.TXTID performs.
      ''' </summary>
      <System.ComponentModel.DisplayName("TXTID")>
      Public Property TXTID_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(_container, PJEVST02View).TXTID_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          [Set](Of String)(CType(_container, PJEVST02View).TXTID_VALUEDBColumn, Value)
        End Set
      End Property

#End Region 'Get and Set that unassignes the current view-record from a parent-record when memberassignments of relation is allowed
#End Region 'ModelColumn Attributes
#End Region 'Attributes

    End Class
#End Region 'PJEVST02RowView

  End Class

#End Region 'TXTIDTable
#End Region 'Nested Classes

End Namespace
