' Builds a model view named "ADRS_BV_POSTARTIDBER" that shows a key table and its two 1:1 child
' tables, POSTARTIDBER and ANSVORBER, as one flat row. The key table's constructor creates both
' child tables under itself and relates each child's REFPKEY to its own PKEY. CreateView picks the
' view constructor that matches the parent row's type. The view's CreateColumns looks up all three
' tables by name and wraps their columns under prefixed names. On a key row, the child-row
' accessors find the linked child row, or create and add one. The POSTART and ANSVOR setters write
' the same text into both VALUEDB and VALUE.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports ColumnInfosDump
Imports PatConstants
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Constants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces


Namespace BaseTypes.P6.ADRS


  ''' <summary>
  ''' Special REF tables to wrap several DB 1:1 tables to get child/childchild table via information of current table
  ''' </summary>
  ''' <remarks>
  ''' We have here only TranslationColumns to read!
  '''
  ''' see also <seealso cref="POSTARTIDBERTable.POSTARTIDBERRow"/>
  '''
  ''' </remarks>
  Partial Public Class BV_POSTARTIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds the view straight on a key table, with no parent row. CreateView uses this
    ''' constructor when it gets a Nothing parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_POSTARTIDBERTable)
      MyBase.New("ADRS_BV_POSTARTIDBER", CType(mt, ObroFen.Data.Specialized.ModelTable))

    End Sub

    ''' <summary>
    ''' Builds the view as the children of an ADRS row view, reached through the given relation. The
    ''' next four constructors differ only in the parent row type, so CreateView can pass each row
    ''' type without a cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_POSTARTIDBER", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_POSTARTIDBER", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    ''' <summary>
    ''' Lets a key row view act as the parent of a nested view of the same name.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_POSTARTIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_POSTARTIDBER", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As BV_POSTARTIDBERTable.BV_POSTARTIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_POSTARTIDBER", CType(parentRow, ModelRowBase), CType(relation, ModelRelation))
    End Sub

    ''' <summary>
    ''' Fills the view's column list. It reads the three tables from _tables by the names their
    ''' constructors pass to MyBase.New, so a table renamed there must be renamed here too, or the
    ''' CType here gets no table.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The key table is looked up under "BV_POSTARTIDBER", the name both BV_POSTARTIDBERTable
      ' constructors register.
      Dim parentTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BV_POSTARTIDBER"), BV_POSTARTIDBERTable)
      ' The child tables are found under the names POSTARTIDBERTable and ANSVORBERTable register.
      ' They are in _tables only if the key table's parent-table constructor built them through
      ' CreateChildTables.
      Dim _POSTARTIDBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("POSTARTIDBER"), POSTARTIDBERTable)
      Dim _ANSVORBERTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ANSVORBER"), ANSVORBERTable)

      ' Each view column wraps one source column and gets a name made of the table name, "_" and
      ' the source column name. For example, IDFIC of the key table becomes
      ' "BV_POSTARTIDBER_IDFIC". PKEY, REFPKEY and IDX are not wrapped, so the view doesn't show
      ' them.
      _BV_POSTARTIDBER_IDColumn = New ModelColumn(Of String, String)("BV_POSTARTIDBER_ID",
                                                                       parentTable.IDColumn, Nothing)
      Columns.Add(_BV_POSTARTIDBER_IDColumn)
      _BV_POSTARTIDBER_IDFICColumn = New ModelColumn(Of String, String)("BV_POSTARTIDBER_IDFIC",
                                                                       parentTable.IDFICColumn, Nothing)
      Columns.Add(_BV_POSTARTIDBER_IDFICColumn)
      _BV_POSTARTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BV_POSTARTIDBER_IDQMODE",
                                                                       parentTable.IDQMODEColumn, Nothing)
      Columns.Add(_BV_POSTARTIDBER_IDQMODEColumn)
      _BV_POSTARTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BV_POSTARTIDBER_IDINFOCONDPARAM",
                                                                       parentTable.IDINFOCONDPARAMColumn, Nothing)
      Columns.Add(_BV_POSTARTIDBER_IDINFOCONDPARAMColumn)
      _BV_POSTARTIDBER_IDDBColumn = New ModelColumn(Of String, String)("BV_POSTARTIDBER_IDDB",
                                                                       parentTable.IDDBColumn, Nothing)
      Columns.Add(_BV_POSTARTIDBER_IDDBColumn)

      ' The same five value columns from the POSTARTIDBER child table, prefixed "POSTARTIDBER_",
      ' so they can't clash with the ANSVORBER columns of the same source names.
      _POSTARTIDBER_VALUEColumn = New ModelColumn(Of String, String)("POSTARTIDBER_VALUE",
                                                                       _POSTARTIDBERTable.VALUEColumn, Nothing)
      Columns.Add(_POSTARTIDBER_VALUEColumn)
      _POSTARTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("POSTARTIDBER_VALUEFIC",
                                                                       _POSTARTIDBERTable.VALUEFICColumn, Nothing)
      Columns.Add(_POSTARTIDBER_VALUEFICColumn)
      _POSTARTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("POSTARTIDBER_VALUEQMODE",
                                                                       _POSTARTIDBERTable.VALUEQMODEColumn, Nothing)
      Columns.Add(_POSTARTIDBER_VALUEQMODEColumn)
      _POSTARTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("POSTARTIDBER_VALUEINFOCONDPARAM",
                                                                       _POSTARTIDBERTable.VALUEINFOCONDPARAMColumn, Nothing)
      Columns.Add(_POSTARTIDBER_VALUEINFOCONDPARAMColumn)
      _POSTARTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("POSTARTIDBER_VALUEDB",
                                                                       _POSTARTIDBERTable.VALUEDBColumn, Nothing)
      Columns.Add(_POSTARTIDBER_VALUEDBColumn)

      ' The ANSVORBER child's value columns are added last. Its VALUE and VALUEDB columns are the
      ' ones the row view shows as "ANSVORBER_DESC" and "ANSVORBER".
      _ANSVORBER_VALUEColumn = New ModelColumn(Of String, String)("ANSVORBER_VALUE",
                                                                       _ANSVORBERTable.VALUEColumn, Nothing)
      Columns.Add(_ANSVORBER_VALUEColumn)
      _ANSVORBER_VALUEFICColumn = New ModelColumn(Of String, String)("ANSVORBER_VALUEFIC",
                                                                       _ANSVORBERTable.VALUEFICColumn, Nothing)
      Columns.Add(_ANSVORBER_VALUEFICColumn)
      _ANSVORBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ANSVORBER_VALUEQMODE",
                                                                       _ANSVORBERTable.VALUEQMODEColumn, Nothing)
      Columns.Add(_ANSVORBER_VALUEQMODEColumn)
      _ANSVORBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ANSVORBER_VALUEINFOCONDPARAM",
                                                                       _ANSVORBERTable.VALUEINFOCONDPARAMColumn, Nothing)
      Columns.Add(_ANSVORBER_VALUEINFOCONDPARAMColumn)
      _ANSVORBER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSVORBER_VALUEDB",
                                                                       _ANSVORBERTable.VALUEDBColumn, Nothing)
      Columns.Add(_ANSVORBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs. Every property below, and every
    ''' BV_POSTARTIDBERRowView accessor, reads them.
    ''' </summary>
    Protected _BV_POSTARTIDBER_IDColumn As ModelColumn(Of String, String)
    Protected _BV_POSTARTIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_POSTARTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_POSTARTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_POSTARTIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _POSTARTIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _POSTARTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _POSTARTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _POSTARTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _POSTARTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ANSVORBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _ANSVORBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ANSVORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ANSVORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ANSVORBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Read-only access to the wrapped columns. BV_POSTARTIDBERRowView uses these to read and write
    ''' its values through the view.
    ''' </summary>
    Public ReadOnly Property BV_POSTARTIDBER_IDColumn As ModelColumn(Of String, String)
      Get
        Return _BV_POSTARTIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property BV_POSTARTIDBER_IDFICColumn As ModelColumn(Of String, String)
      Get
        Return _BV_POSTARTIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property BV_POSTARTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BV_POSTARTIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BV_POSTARTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BV_POSTARTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BV_POSTARTIDBER_IDDBColumn As ModelColumn(Of String, String)
      Get
        Return _BV_POSTARTIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _POSTARTIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _POSTARTIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _POSTARTIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _POSTARTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property POSTARTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _POSTARTIDBER_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSVORBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ANSVORBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ANSVORBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ANSVORBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ANSVORBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ANSVORBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a BV_POSTARTIDBERRowView. The CType throws InvalidCastException if
    ''' the inner row isn't a BV_POSTARTIDBERRow, so the view only works over key-table rows.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_POSTARTIDBERRowView(Me, CType(innerRow, BV_POSTARTIDBERTable.BV_POSTARTIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type, which matches what NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(BV_POSTARTIDBERView.BV_POSTARTIDBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' The key table. Each of its rows holds the ID group of columns, and its PKEY is the value
    ''' that both child tables store in REFPKEY.
    ''' </summary>
    Public Class BV_POSTARTIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The PKEY column is flagged as the primary key. InitRow fills it from the row's
      ''' RowIdentifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY, IDX and the ID columns all start with the default given as the second argument,
      ''' Nothing or 0.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

      ''' <summary>
      ''' Used only by Clone. It adds the columns but creates no child tables and no relations, so a
      ''' clone's child tables and relations come from whatever InitClone copies.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_POSTARTIDBER")
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' The full constructor, used when the table hangs under an ADRS table. The order matters.
      ''' AddColumns must run first, because CreateRelation looks up "PKEY" in Me.Columns.
      ''' CreateChildTables must come next, because MyBase.Column("POSTARTIDBER", "REFPKEY") can
      ''' only find a child table that is already registered.
      ''' </summary>
      Public Sub New(parentTable As ADRSView.ADRSTable)
        MyBase.New("BV_POSTARTIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        AddColumns()
        CreateChildTables()

        'CreateRelations
        '================
        CreateRelation("BV_POSTARTIDBER_POSTARTIDBER",
                      Me.Columns.Column("PKEY"),
                      MyBase.Column("POSTARTIDBER", "REFPKEY"),
                      True)

        ' The second relation has the same shape as the first. It links each key row's PKEY to the
        ' REFPKEY of ANSVORBER rows.
        CreateRelation("BV_POSTARTIDBER_ANSVORBER",
                      Me.Columns.Column("PKEY"),
                      MyBase.Column("ANSVORBER", "REFPKEY"),
                      True)

        ' InitClass is called last, after the columns, child tables and relations are in place.
        InitClass()

      End Sub

      ''' <summary>
      ''' Clones through the protected parameterless constructor, so the clone starts with columns
      ''' only and is then filled by InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_POSTARTIDBERTable())
      End Function

      ''' <summary>
      ''' Registers the public column fields in a fixed order. Both constructors call it before
      ''' anything that looks up columns by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)

      End Sub

      ''' <summary>
      ''' The new child tables aren't kept in a field. Passing Me to each child constructor is what
      ''' registers them with this table, and that registration is what CreateColumns and
      ''' CreateRelation later depend on.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' you shouldn't call sub-classes from the base class. The sub-class registers itself
        ' automatically in the base class

        'create POSTARTIDBER
        Dim _POSTARTIDBERTable = New POSTARTIDBERTable(Me)

        'create ANSVORBER
        Dim _ANSVORBERTable = New ANSVORBERTable(Me)

      End Sub

      ''' <summary>
      ''' Picks a view constructor by the runtime type of parentRow, checked in this order. A
      ''' Nothing parent row gives a table-level view, and any type not listed falls back to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_POSTARTIDBERView(Me)

        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          ' Each branch casts to the exact type it just tested, so the cast can't fail and the
          ' typed overload is chosen.
          Return New BV_POSTARTIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)

        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New BV_POSTARTIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)

        ElseIf TypeOf parentRow Is BV_POSTARTIDBERRowView Then
          Return New BV_POSTARTIDBERView(CType(parentRow, BV_POSTARTIDBERRowView), parentRelation)

        ElseIf TypeOf parentRow Is BV_POSTARTIDBERTable.BV_POSTARTIDBERRow Then
          Return New BV_POSTARTIDBERView(CType(parentRow, BV_POSTARTIDBERTable.BV_POSTARTIDBERRow), parentRelation)

        Else
          ' Row types not listed above, such as child-table rows, are handled by ModelTable's own
          ' CreateView.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' A new row gets its row identifier as its primary key. For child rows, POSTARTIDBER_Row and
      ''' ANSVORBER_Row later overwrite that PKEY with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        'init new primary key
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Every row made through this method passes through InitRow, so it has a PKEY before anyone
      ''' reads it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_POSTARTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(BV_POSTARTIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as the translation table, while both child tables report
      ''' Simple_1_1_Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.TranslationTable
        End Get
      End Property

      ''' <summary>
      ''' The typed key row. Every accessor casts _container to BV_POSTARTIDBERTable and reads
      ''' through that table's column fields, so the row must belong to such a table.
      ''' </summary>
      Public Class BV_POSTARTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BV_POSTARTIDBERTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))

        End Sub


        ''' <summary>
        ''' PKEY is the value both child tables match on in REFPKEY. Changing it after child rows
        ''' exist breaks the lookup in POSTARTIDBER_Row and ANSVORBER_Row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, BV_POSTARTIDBERTable).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).IDColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDColumn, Value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).IDFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).IDQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERTable).IDDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, BV_POSTARTIDBERTable).IDDBColumn, Value)
          End Set
        End Property


        'accessing child tables
        '======================
        Public ReadOnly Property POSTARTIDBER_Row As POSTARTIDBERTable.POSTARTIDBERRow
          Get
            ' Gets the registered POSTARTIDBER child table of this row's table. The cast needs the
            ' table built by CreateChildTables.
            Dim tab = CType(GetSafeChildTableProperties("POSTARTIDBER"), POSTARTIDBERTable)

            'Don't use IndexContainer.GetRows because this will not create the new Index!
            Dim index = tab.IndexContainer.GetIndex(tab.REFPKEYColumn)
            ' Gets the child rows whose REFPKEY equals this row's PKEY from the REFPKEY index. The
            ' table is treated as 1:1, so only the first match is ever used, and any duplicates
            ' are ignored.
            Dim rows = index.Rows(Me.PKEY)

            If rows.Count <> 0 Then
              ' When the child row exists, it is returned as is, with nothing written to it.
              Return CType(rows.Item(0), POSTARTIDBERTable.POSTARTIDBERRow)
            Else
              'create new child row
              Dim row = CType(tab.NewRow, POSTARTIDBERTable.POSTARTIDBERRow)

              ' A fresh child row gets a GUID in "N" format as its PKEY: 32 hex digits with no
              ' hyphens, for example "3f2504e04f8941d39a0c0305e82c3301". This replaces the
              ' RowIdentifier key that InitRow set.
              row.PKEY = System.Guid.NewGuid.ToString("N")

              ' Linking REFPKEY to this row's PKEY lets the next call find this child row through
              ' the index instead of creating another.
              row.REFPKEY = PKEY

              ' The row is added to the child table before it is returned. So even a plain read of
              ' POSTART or POSTART_DESC leaves a new child row behind when none existed.
              tab.AddRow(row)

              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' Gets or sets a Dummy-String
        ''' </summary>
        ''' <value>
        ''' The text to get or set the value of the addressed property.
        ''' </value>
        ''' <remarks>
        '''   Contains the POSTART DBValue, will be setd to instance of POSTARTIDBERTable if
        '''   POSTARTIDBERTable-Table does not contain a entry
        ''' </remarks>
        Public Property POSTART As String
          Get
            ' Reads VALUEDB from the linked child row. Through POSTARTIDBER_Row, this creates that
            ' row first if it is missing.
            Return POSTARTIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Fetches the child row only once, so the compare and both writes act on the same row,
            ' and at most one new row is created.
            Dim R = POSTARTIDBER_Row

            ' for the POSTARTIDBER Table the X_VALUE is the VALUE,
            ' and the X_VALUEDB is selected (if method invoke is not done. See CompareValueMethodsTest)
            If Not Compare.String.Invoke(R.VALUEDB, value) Then
              ' Writes only when the comparer reports a difference. VALUEDB and VALUE then both
              ' get the new text. For example, with VALUEDB "A", setting "B" makes both columns
              ' "B". Setting "A" again writes nothing, so a VALUE set some other way stays as it
              ' was.
              R.VALUEDB = value
              R.VALUE = value
            End If

            ' Only clears the local reference. The child row stays in its table.
            R = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns the "Descriptive Value" related to the table
        ''' </summary>
        ''' <value>
        ''' A read-only instance of the POSTARTIDBERTable.POSTARTIDBERRow.VALUE as dummy text.
        ''' </value>
        ''' <remarks>
        '''   contains the POSTARTIDBERTable.VALUE contained in the POSTARTIDBER-Table for
        '''   the related Primary-Key. If the POSTARTIDBER Table does not have a entry,
        '''   <c>Nothing</c> will be returned.
        ''' </remarks>
        Public ReadOnly Property POSTART_DESC As String
          Get
            ' Returns VALUE from the child row. Because POSTARTIDBER_Row creates a missing row, a
            ' key row with no child yet gets one added by this read, and the value comes from that
            ' new row.
            Return POSTARTIDBER_Row.VALUE
          End Get
        End Property


        'accessing child tables
        '======================
        Public ReadOnly Property ANSVORBER_Row As ANSVORBERTable.ANSVORBERRow
          Get
            ' The same find-or-create pattern as POSTARTIDBER_Row, here for the ANSVORBER child
            ' table.
            Dim tab = CType(GetSafeChildTableProperties("ANSVORBER"), ANSVORBERTable)

            'Don't use IndexContainer.GetRows because this will not create the new Index!
            Dim index = tab.IndexContainer.GetIndex(tab.REFPKEYColumn)
            ' Matches ANSVORBER rows on REFPKEY equal to this row's PKEY, through the index that
            ' GetIndex returns.
            Dim rows = index.Rows(Me.PKEY)

            If rows.Count <> 0 Then
              ' With several matching rows, only the first is treated as this row's ANSVORBER
              ' entry.
              Return CType(rows.Item(0), ANSVORBERTable.ANSVORBERRow)
            Else
              'create new child row
              Dim row = CType(tab.NewRow, ANSVORBERTable.ANSVORBERRow)

              ' A new ANSVORBER row is keyed by its own GUID and linked through REFPKEY, just like
              ' the POSTARTIDBER branch.
              row.PKEY = System.Guid.NewGuid.ToString("N")

              row.REFPKEY = PKEY

              tab.AddRow(row)

              Return row
            End If
          End Get
        End Property

        ''' <summary>
        ''' Gets or sets a Dummy-String
        ''' </summary>
        ''' <value>
        ''' The text to get or set the value of the addressed property.
        ''' </value>
        ''' <remarks>
        '''   Contains the ANSVOR DBValue, will be setd to instance of ANSVORBERTable if
        '''   ANSVORBERTable-Table does not contain a entry
        ''' </remarks>
        Public Property ANSVOR As String
          Get
            ' Reads ANSVORBER's VALUEDB, creating the child row first if it is missing.
            Return ANSVORBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim R = ANSVORBER_Row

            ' for the ANSVORBER Table the X_VALUE is the VALUE,
            ' and the X_VALUEDB is selected (if method invoke is not done. See CompareValueMethodsTest)
            If Not Compare.String.Invoke(R.VALUEDB, value) Then
              ' When the comparer finds VALUEDB and the new value differ, both VALUEDB and VALUE
              ' are set to the new value. When it finds them equal, neither is touched.
              R.VALUEDB = value
              R.VALUE = value
            End If

            R = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns the "Descriptive Value" related to the table
        ''' </summary>
        ''' <value>
        ''' A read-only instance of the ANSVORBERTable.ANSVORBERRow.VALUE as dummy text.
        ''' </value>
        ''' <remarks>
        '''   contains the ANSVORBERTable.VALUE contained in the ANSVORBER-Table for
        '''   the related Primary-Key. If the ANSVORBER Table does not have a entry,
        '''   <c>Nothing</c> will be returned.
        ''' </remarks>
        Public ReadOnly Property ANSVOR_DESC As String
          Get
            ' Returns ANSVORBER's VALUE, and may create the child row as a side effect of the
            ' read.
            Return ANSVORBER_Row.VALUE
          End Get
        End Property

      End Class


    End Class 'end of class BV_POSTARTIDBERTable

    ''' <summary>
    ''' 1:1 TranslationTable POSTARTIDBERTable
    ''' </summary>
    Public Class POSTARTIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This child table has the same key pair as the key table, PKEY and REFPKEY, plus IDX and
      ''' five value columns in place of the ID columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Clone-only constructor. It registers no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("POSTARTIDBER")
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Registers this table under "POSTARTIDBER" with the given key table as parent. The key
      ''' table's CreateRelation and the view's CreateColumns both look it up by that name.
      ''' </summary>
      Public Sub New(parentTable As BV_POSTARTIDBERTable)
        MyBase.New("POSTARTIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        AddColumns()

        InitClass()

      End Sub

      ''' <summary>
      ''' The clone starts from the parameterless constructor, so it has no parent table until
      ''' InitClone sets one.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New POSTARTIDBERTable())
      End Function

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
      ''' Gives each new child row its RowIdentifier as PKEY. The find-or-create accessor on the key
      ''' row then replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        'init new primary key
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New POSTARTIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(POSTARTIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this child as a simple 1:1 table, in contrast to the key table's TranslationTable
      ''' kind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Simple_1_1_Table
        End Get
      End Property

      ''' <summary>
      ''' Typed POSTARTIDBER row. Its accessors cast _container to POSTARTIDBERTable, so the row
      ''' must belong to that table.
      ''' </summary>
      Public Class POSTARTIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As POSTARTIDBERTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))

        End Sub


        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning key row. The key row's index lookup depends on it.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, POSTARTIDBERTable).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the text the key row exposes as POSTART_DESC, and the view shows it as
        ''' "POSTARTIDBER_DESC".
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what the key row's POSTART property reads. Its setter writes VALUEDB first,
        ''' then VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, POSTARTIDBERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, POSTARTIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property


      End Class


    End Class 'end of class POSTARTIDBERTable

    ''' <summary>
    ''' 1:1 TranslationTable ANSVORBERTable
    ''' </summary>
    Public Class ANSVORBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ANSVORBER has the same column layout as POSTARTIDBER, so the view can wrap both sets of
      ''' value columns the same way.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("ANSVORBER")
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Registers this table under "ANSVORBER" below the key table, the name that the
      ''' BV_POSTARTIDBER_ANSVORBER relation and CreateColumns use.
      ''' </summary>
      Public Sub New(parentTable As BV_POSTARTIDBERTable)
        MyBase.New("ANSVORBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))

        AddColumns()

        InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ANSVORBERTable())
      End Function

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
      ''' A new ANSVORBER row gets its RowIdentifier as PKEY until the key row's accessor assigns a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        'init new primary key
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ANSVORBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ANSVORBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Simple_1_1_Table
        End Get
      End Property

      ''' <summary>
      ''' Typed ANSVORBER row. Its accessors need _container to be an ANSVORBERTable.
      ''' </summary>
      Public Class ANSVORBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ANSVORBERTable)
          MyBase.New(CType(table, ObroFen.Data.ModelTable))

        End Sub


        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).PKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).REFPKEYColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, ANSVORBERTable).IDXColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).VALUEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).VALUEFICColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).VALUEQMODEColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column that the key row's ANSVOR property reads and compares before
        ''' writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ANSVORBERTable).VALUEDBColumn)
          End Get
          Set
            Me.Set(CType(Me._container, ANSVORBERTable).VALUEDBColumn, Value)
          End Set
        End Property


      End Class


    End Class 'end of class ANSVORBERTable

    Partial Public Class BV_POSTARTIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The row view's properties read and write through the view's wrapped columns. They cast
      ''' _container to BV_POSTARTIDBERView, so the column fields must already be set by
      ''' CreateColumns.
      ''' </summary>
      <DisplayName("ID")>
      Public Property BV_POSTARTIDBER_ID As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDColumn, Value)
        End Set
      End Property

      <DisplayName("IDFIC")>
      Public Property BV_POSTARTIDBER_IDFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDFICColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDFICColumn, Value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property BV_POSTARTIDBER_IDQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property BV_POSTARTIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property BV_POSTARTIDBER_IDDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDDBColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).BV_POSTARTIDBER_IDDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The child's VALUE column is shown as "POSTARTIDBER_DESC", the same text the key row
      ''' exposes as POSTART_DESC.
      ''' </summary>
      <DisplayName("POSTARTIDBER_DESC")>
      Public Property POSTARTIDBER_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("POSTARTIDBER_VALUEFIC")>
      Public Property POSTARTIDBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEFICColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("POSTARTIDBER_VALUEQMODE")>
      Public Property POSTARTIDBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("POSTARTIDBER_VALUEINFOCONDPARAM")>
      Public Property POSTARTIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The child's VALUEDB column is shown under the bare table name "POSTARTIDBER", matching the
      ''' key row's POSTART property, which reads VALUEDB.
      ''' </summary>
      <DisplayName("POSTARTIDBER")>
      Public Property POSTARTIDBER_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEDBColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).POSTARTIDBER_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' ANSVORBER follows the same naming: VALUE is shown as "ANSVORBER_DESC".
      ''' </summary>
      <DisplayName("ANSVORBER_DESC")>
      Public Property ANSVORBER_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEColumn, Value)
        End Set
      End Property

      <DisplayName("ANSVORBER_VALUEFIC")>
      Public Property ANSVORBER_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEFICColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEFICColumn, Value)
        End Set
      End Property

      <DisplayName("ANSVORBER_VALUEQMODE")>
      Public Property ANSVORBER_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEQMODEColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEQMODEColumn, Value)
        End Set
      End Property

      <DisplayName("ANSVORBER_VALUEINFOCONDPARAM")>
      Public Property ANSVORBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' ANSVORBER's VALUEDB is shown as "ANSVORBER". A write here goes through the wrapped column
      ''' only, with no compare and no copy into VALUE, unlike the key row's ANSVOR setter.
      ''' </summary>
      <DisplayName("ANSVORBER")>
      Public Property ANSVORBER_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEDBColumn)
        End Get
        Set
          Me.Set(Of String)(CType(Me._container, BV_POSTARTIDBERView).ANSVORBER_VALUEDBColumn, Value)
        End Set
      End Property


    End Class 'end of class BV_POSTARTIDBERRowView

  End Class

End Namespace
