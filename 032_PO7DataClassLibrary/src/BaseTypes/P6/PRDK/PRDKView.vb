' Defines the typed table for PRDK, the view that exposes its columns to callers, and two
' user-data child tables that hang off each PRDK row. PRDKTable holds nineteen typed columns and,
' when built for a document, creates five child tables and links each to it through a
' PKEY-to-REFPKEY relation. PRDKView wraps that table, re-exposes every column under a
' PRDK_-prefixed name and turns each table row into a PRDKRowView. PRDKRow reaches its child rows
' through REFPKEY indexes, and its element and user-data accessors create missing child rows on
' demand, keyed with a new GUID. Child tables are found by name, so the names passed to the child
' table constructors, CreateRelation and GetSafeChildTableProperties must stay in step.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Types

Namespace BaseTypes.P6.PRDK

  ''' <summary>
  ''' Models the view for table 'PRDK'.
  ''' </summary>
  Public Class PRDKView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-side columns, one per PRDKTable column, each named with a PRDK_ prefix in
    ''' CreateColumns. They stay Nothing until CreateColumns runs. They are Protected, so a derived
    ''' view can reach them directly. Both type arguments of each column equal the type of the table
    ''' column it wraps.
    ''' </summary>
    Protected _PRDK_BENBEGINNColumn As ModelColumn(Of Date, Date)
    Protected _PRDK_BENENDEColumn As ModelColumn(Of Date, Date)
    Protected _PRDK_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _PRDK_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _PRDK_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _PRDK_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _PRDK_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _PRDK_ENTWBEGINNColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' The only Decimal-typed column of the view. The table column it wraps is paired with
    ''' Decimal.Zero.
    ''' </summary>
    Protected _PRDK_ENTWKOSTColumn As ModelColumn(Of Decimal, Decimal)
    Protected _PRDK_HINBEMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The only Integer-typed column of the view. The table column it wraps is paired with 0.
    ''' </summary>
    Protected _PRDK_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Wraps PKEYColumn, the one table column flagged IsPKey.
    ''' </summary>
    Protected _PRDK_PKEYColumn As ModelColumn(Of String, String)
    Protected _PRDK_PRDKNAMEColumn As ModelColumn(Of String, String)
    Protected _PRDK_TYPColumn As ModelColumn(Of String, String)
    Protected _PRDK_USERÄN1Column As ModelColumn(Of String, String)
    Protected _PRDK_USERÄN2Column As ModelColumn(Of String, String)
    Protected _PRDK_USERÄN3Column As ModelColumn(Of String, String)
    Protected _PRDK_USERZUColumn As ModelColumn(Of String, String)
    Protected _PRDK_WÄHSLColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh PRDKTable for the document and then delegates to the table constructor. The
    ''' table's document constructor also creates the five child tables and their relations, so a
    ''' view built this way sees a fully wired table.
    ''' </summary>
    Public Sub New(ByVal document As PRDKDocument)
      Me.New(New PRDKTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the view name "PRDK". CreateColumns later fetches the table
    ''' from _tables under that same string, so the name here and the key used there must match.
    ''' </summary>
    Public Sub New(ByVal mt As PRDKTable)
      MyBase.New("PRDK", mt)
    End Sub

    ''' <summary>
    ''' Creates a view bound to a parent row through a relation, and the base class does the
    ''' binding. This overload takes the parent as a PRDKRowView, while the next one takes a raw
    ''' PRDKTable.PRDKRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKRowView, ByVal relation As ModelRelation)
      MyBase.New("PRDK", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but the parent row is a PRDKTable.PRDKRow rather than a view
    ''' row.
    ''' </summary>
    Public Sub New(ByVal parentRow As PRDKTable.PRDKRow, ByVal relation As ModelRelation)
      MyBase.New("PRDK", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Called by the base view to build its columns. It takes the PRDK table from _tables by the
    ''' name given to the base constructors; DirectCast throws InvalidCastException if that entry is
    ''' not a PRDKTable. Each view column wraps the matching table column and is both stored in its
    ''' field and added to Columns. As a result, the property getters below and name-based access
    ''' through Columns see the same object.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim table = DirectCast(_tables.Value("PRDK"), PRDKTable)

      ' Columns are added here in alphabetical order of their names, unlike PRDKTable.AddColumns,
      ' which starts with PKEY. A column's position therefore differs between view and table, so
      ' match columns by name or by object, never by index.
      _PRDK_BENBEGINNColumn = New ModelColumn(Of Date, Date)("PRDK_BENBEGINN", table.BENBEGINNColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_BENBEGINNColumn)
      _PRDK_BENENDEColumn = New ModelColumn(Of Date, Date)("PRDK_BENENDE", table.BENENDEColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_BENENDEColumn)
      _PRDK_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("PRDK_BEZEICHNUNG", table.BEZEICHNUNGColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_BEZEICHNUNGColumn)
      _PRDK_DATUMÄN1Column = New ModelColumn(Of Date, Date)("PRDK_DATUMÄN1", table.DATUMÄN1Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_DATUMÄN1Column)
      _PRDK_DATUMÄN2Column = New ModelColumn(Of Date, Date)("PRDK_DATUMÄN2", table.DATUMÄN2Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_DATUMÄN2Column)
      _PRDK_DATUMÄN3Column = New ModelColumn(Of Date, Date)("PRDK_DATUMÄN3", table.DATUMÄN3Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_DATUMÄN3Column)
      _PRDK_DATUMZUColumn = New ModelColumn(Of Date, Date)("PRDK_DATUMZU", table.DATUMZUColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_DATUMZUColumn)
      _PRDK_ENTWBEGINNColumn = New ModelColumn(Of Date, Date)("PRDK_ENTWBEGINN", table.ENTWBEGINNColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_ENTWBEGINNColumn)
      ' ENTWKOST keeps its Decimal type end to end, from table column to view column to
      ' PRDKRowView.PRDK_ENTWKOST.
      _PRDK_ENTWKOSTColumn = New ModelColumn(Of Decimal, Decimal)("PRDK_ENTWKOST", table.ENTWKOSTColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_ENTWKOSTColumn)
      _PRDK_HINBEMColumn = New ModelColumn(Of String, String)("PRDK_HINBEM", table.HINBEMColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_HINBEMColumn)
      _PRDK_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("PRDK_ISMUSTERMASKE", table.ISMUSTERMASKEColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_ISMUSTERMASKEColumn)
      ' PRDK_PKEY is the view's handle on the primary key that child rows reference through
      ' REFPKEY.
      _PRDK_PKEYColumn = New ModelColumn(Of String, String)("PRDK_PKEY", table.PKEYColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_PKEYColumn)
      _PRDK_PRDKNAMEColumn = New ModelColumn(Of String, String)("PRDK_PRDKNAME", table.PRDKNAMEColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_PRDKNAMEColumn)
      _PRDK_TYPColumn = New ModelColumn(Of String, String)("PRDK_TYP", table.TYPColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_TYPColumn)
      _PRDK_USERÄN1Column = New ModelColumn(Of String, String)("PRDK_USERÄN1", table.USERÄN1Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_USERÄN1Column)
      _PRDK_USERÄN2Column = New ModelColumn(Of String, String)("PRDK_USERÄN2", table.USERÄN2Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_USERÄN2Column)
      _PRDK_USERÄN3Column = New ModelColumn(Of String, String)("PRDK_USERÄN3", table.USERÄN3Column, Nothing, Nothing)
      Me.Columns.Add(_PRDK_USERÄN3Column)
      _PRDK_USERZUColumn = New ModelColumn(Of String, String)("PRDK_USERZU", table.USERZUColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_USERZUColumn)
      _PRDK_WÄHSLColumn = New ModelColumn(Of String, String)("PRDK_WÄHSL", table.WÄHSLColumn, Nothing, Nothing)
      Me.Columns.Add(_PRDK_WÄHSLColumn)
    End Sub

    ''' <summary>
    ''' The read-only accessors from here on return the view columns built in CreateColumns. Each
    ''' returns Nothing if read before that method has run. PRDKRowView reads and writes all its
    ''' values through them.
    ''' </summary>
    Public ReadOnly Property PRDK_BENBEGINNColumn As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_BENBEGINNColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_BENENDEColumn As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_BENENDEColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_DATUMÄN1Column As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property PRDK_DATUMÄN2Column As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property PRDK_DATUMÄN3Column As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property PRDK_DATUMZUColumn As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_DATUMZUColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_ENTWBEGINNColumn As ModelColumn(Of Date, Date)
      Get
        Return _PRDK_ENTWBEGINNColumn
      End Get
    End Property

    ''' <summary>
    ''' Typed as Decimal, unlike the many Date and String accessors around it.
    ''' </summary>
    Public ReadOnly Property PRDK_ENTWKOSTColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _PRDK_ENTWKOSTColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_HINBEMColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_HINBEMColumn
      End Get
    End Property

    ''' <summary>
    ''' Typed as Integer, the only such accessor of the view.
    ''' </summary>
    Public ReadOnly Property PRDK_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _PRDK_ISMUSTERMASKEColumn
      End Get
    End Property

    ''' <summary>
    ''' Used by PRDKRowView.PRDK_PKEY. It gives access to the column wrapping the table's key.
    ''' </summary>
    Public ReadOnly Property PRDK_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_PRDKNAMEColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_PRDKNAMEColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_TYPColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_TYPColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_USERÄN1Column As ModelColumn(Of String, String)
      Get
        Return _PRDK_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property PRDK_USERÄN2Column As ModelColumn(Of String, String)
      Get
        Return _PRDK_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property PRDK_USERÄN3Column As ModelColumn(Of String, String)
      Get
        Return _PRDK_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property PRDK_USERZUColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_USERZUColumn
      End Get
    End Property

    Public ReadOnly Property PRDK_WÄHSLColumn As ModelColumn(Of String, String)
      Get
        Return _PRDK_WÄHSLColumn
      End Get
    End Property

    ''' <summary>
    ''' Called by the base view for each table row it exposes, and it wraps the inner row in a
    ''' PRDKRowView tied to this view. DirectCast throws InvalidCastException if the inner row is
    ''' not a PRDKTable.PRDKRow, so this view works only over PRDKTable rows.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New PRDKRowView(Me, DirectCast(innerRow, PRDKTable.PRDKRow))
    End Function

    ''' <summary>
    ''' Reports PRDKRowView as the row type, which is what NewRow creates; the type returned here
    ''' and the type created there must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(PRDKRowView)
      End Get
    End Property

    ''' <summary>
    ''' Typed table holding the PRDK columns. The public constructor wires it into a document
    ''' together with its child tables and relations. The protected one builds a bare shell with
    ''' columns only, and Clone uses it.
    ''' </summary>
    Public Class PRDKTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields are created per table instance, so each table owns its own column objects.
      ''' PKEY is the only column flagged IsPKey. As the second constructor argument, date columns
      ''' are paired with Date.MinValue, ENTWKOST with Decimal.Zero, ISMUSTERMASKE with 0 and the
      ''' string columns with Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
      Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing)
      Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
      Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing)
      Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
      Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing)
      Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
      Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      Public ReadOnly TYPColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TYP", Nothing)
      Public ReadOnly PRDKNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PRDKNAME", Nothing)
      Public ReadOnly BENBEGINNColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("BENBEGINN", Date.MinValue)
      Public ReadOnly ENTWBEGINNColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("ENTWBEGINN", Date.MinValue)
      Public ReadOnly ENTWKOSTColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("ENTWKOST", Decimal.Zero)
      Public ReadOnly WÄHSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("WÄHSL", Nothing)
      Public ReadOnly HINBEMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("HINBEM", Nothing)
      Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
      Public ReadOnly BENENDEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("BENENDE", Date.MinValue)

      ''' <summary>
      ''' Bare constructor, used by Clone. It adds the columns and runs InitClass but is given no
      ''' document and creates no child tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PRDK")
        ' AddColumns runs before InitClass in both constructors, so all nineteen columns are in
        ' Columns before InitClass is called.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Main constructor, and the order of its steps matters. Columns are added first, so
      ''' Columns.Column("PKEY") can find the key. Child tables are built next, so Me.Column can
      ''' reach each child's REFPKEY by table name. Only then are the five relations created, before
      ''' InitClass runs.
      ''' </summary>
      Public Sub New(ByVal document As PRDKDocument)
        MyBase.New("PRDK", document)
        AddColumns()
        CreateChildTables()
        ' Each relation is named PRDK_ plus the child table name and links this table's PKEY to
        ' the child's REFPKEY. PRDKRow's child accessors query children by that same REFPKEY
        ' value.
        Me.CreateRelation("PRDK_BV_JAHRBER", Me.Columns.Column("PKEY"), Me.Column("BV_JAHRBER", "REFPKEY"), True)
        Me.CreateRelation("PRDK_BV_UZBER", Me.Columns.Column("PKEY"), Me.Column("BV_UZBER", "REFPKEY"), True)
        Me.CreateRelation("PRDK_VIELZWIDBER", Me.Columns.Column("PKEY"), Me.Column("VIELZWIDBER", "REFPKEY"), True)
        Me.CreateRelation("PRDK_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        Me.CreateRelation("PRDK_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Hands the bare shell from the protected constructor to the base InitClone and returns its
      ''' result; the shell has the columns but no child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PRDKTable())
      End Function

      ''' <summary>
      ''' Adds the column fields in a fixed order with PKEY first, and this is the table's column
      ''' order. A new column needs a field, a line here and a typed property on PRDKRow. To appear
      ''' in the view, it also needs a field, an entry in CreateColumns, an accessor and a
      ''' PRDKRowView property in PRDKView.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(DATUMÄN1Column)
        Me.Columns.Add(USERÄN1Column)
        Me.Columns.Add(DATUMÄN2Column)
        Me.Columns.Add(USERÄN2Column)
        Me.Columns.Add(DATUMÄN3Column)
        Me.Columns.Add(USERÄN3Column)
        Me.Columns.Add(DATUMZUColumn)
        Me.Columns.Add(USERZUColumn)
        Me.Columns.Add(BEZEICHNUNGColumn)
        Me.Columns.Add(TYPColumn)
        Me.Columns.Add(PRDKNAMEColumn)
        Me.Columns.Add(BENBEGINNColumn)
        Me.Columns.Add(ENTWBEGINNColumn)
        Me.Columns.Add(ENTWKOSTColumn)
        Me.Columns.Add(WÄHSLColumn)
        Me.Columns.Add(HINBEMColumn)
        Me.Columns.Add(ISMUSTERMASKEColumn)
        Me.Columns.Add(BENENDEColumn)
      End Sub

      ''' <summary>
      ''' Creates the five child tables, each constructed with this table as its parent. Three come
      ''' from other view classes, and the two user-data tables are nested in PRDKView. The method
      ''' is Overridable, but the document constructor's CreateRelation calls still look up all five
      ''' names, so an override must keep them resolvable.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim bv_jahrberTable As New BV_JAHRBERView.BV_JAHRBERTable(Me)
        Dim bv_uzberTable As New BV_UZBERView.BV_UZBERTable(Me)
        Dim vielzwidberTable As New VIELZWIDBERView.VIELZWIDBERTable(Me)
        Dim userdataenidberTable As New PRDKView.USERDATAENIDBERTable(Me)
        Dim userdatzuidberTable As New PRDKView.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a new PRDKView built over this table through the view's table constructor.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New PRDKView(Me)
      End Function

      ''' <summary>
      ''' Runs base initialisation, then sets the primary key to the shared
      ''' ModelTable.initialPrimaryKeyValue. Every new PRDK row therefore starts with the same key
      ''' until a real one is assigned. Child rows created through PRDKRow before that point take
      ''' this shared value as their REFPKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        Call MyBase.InitRow(result)
        result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Builds the typed row and passes it through InitRow, so each new row gets the initial key
      ''' described there.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New PRDKRow(Me))
      End Function

      ''' <summary>
      ''' Must stay in step with NewRow, which creates PRDKRow instances.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PRDKRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a main table. The two user-data child tables below report
      ''' UserDataTable instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MainTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of PRDKTable. Scalar properties read and write through the owning table's column
      ''' objects. The remaining members reach the five child tables by name and select children
      ''' whose REFPKEY equals this row's PKEY.
      ''' </summary>
      Public Class PRDKRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PRDKTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each property casts _container to PRDKTable to find its column, because columns belong
        ''' to a table instance rather than being shared. A row whose container is some other table
        ''' type throws InvalidCastException here.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).PKEYColumn, value)
          End Set
        End Property

        Public Property DATUMÄN1 As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).DATUMÄN1Column)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).USERÄN1Column)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).DATUMÄN2Column)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).USERÄN2Column)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).DATUMÄN3Column)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).USERÄN3Column)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).DATUMZUColumn)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).USERZUColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property TYP As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).TYPColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).TYPColumn, value)
          End Set
        End Property

        Public Property PRDKNAME As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).PRDKNAMEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).PRDKNAMEColumn, value)
          End Set
        End Property

        Public Property BENBEGINN As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).BENBEGINNColumn)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).BENBEGINNColumn, value)
          End Set
        End Property

        Public Property ENTWBEGINN As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).ENTWBEGINNColumn)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).ENTWBEGINNColumn, value)
          End Set
        End Property

        Public Property ENTWKOST As Decimal
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).ENTWKOSTColumn)
          End Get
          Set(value As Decimal)
            Me.[Set](DirectCast(_container, PRDKTable).ENTWKOSTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' This row's own WÄHSL column. It is distinct from WÄHSLEl, which reads the same-named
        ''' field of a BV_JAHRBER child row.
        ''' </summary>
        Public Property WÄHSL As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).WÄHSLColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).WÄHSLColumn, value)
          End Set
        End Property

        Public Property HINBEM As String
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).HINBEMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, PRDKTable).HINBEMColumn, value)
          End Set
        End Property

        Public Property ISMUSTERMASKE As Integer
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).ISMUSTERMASKEColumn)
          End Get
          Set(value As Integer)
            Me.[Set](DirectCast(_container, PRDKTable).ISMUSTERMASKEColumn, value)
          End Set
        End Property

        Public Property BENENDE As Date
          Get
            Return Me.Get(DirectCast(_container, PRDKTable).BENENDEColumn)
          End Get
          Set(value As Date)
            Me.[Set](DirectCast(_container, PRDKTable).BENENDEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the BV_JAHRBER child at position rowIndex among the children whose REFPKEY
        ''' equals this row's PKEY. As the Default property, row(i) means row.BV_JAHRBER_Row(i).
        ''' With ensureRow False, a missing position yields Nothing. With ensureRow True, rows are
        ''' appended until that position exists.
        ''' </summary>
        Default Public ReadOnly Property BV_JAHRBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow
          Get
            ' The child table is found by name, and the REFPKEY index narrows its rows to those of
            ' this parent; positions in this property refer to that index's row list.
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BV_JAHRBER"), BV_JAHRBERView.BV_JAHRBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow = Nothing

            ' For example, with two existing children, rowIndex 1 returns the second one. With
            ' rowIndex 4 and ensureRow True, rows with IDX 2, 3 and 4 are appended, and the last
            ' one created is returned.
            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow)
            ElseIf ensureRow Then
              ' Each pass creates a row and gives it a new GUID in N format (32 hex digits, no
              ' hyphens) as PKEY. It links the row to this parent and sets IDX to the count before
              ' adding. The loop ends only when rows.Count exceeds rowIndex, so it depends on the
              ' index's row list growing as AddRow adds rows.
              Do
                row = DirectCast(table.NewRow(), BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                row.IDX = rows.Count
                Call table.AddRow(row)
              Loop While rows.Count <= rowIndex
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' All BV_JAHRBER children of this row, cast to their typed row. Unlike the indexed
        ''' accessor, it never creates rows.
        ''' </summary>
        Public ReadOnly Property BV_JAHRBER_Rows As IEnumerable(Of BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow)
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BV_JAHRBER"), BV_JAHRBERView.BV_JAHRBERTable)
            Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Element accessor for JAHR in the child row at index. The getter returns Nothing when
        ''' that row does not exist and adds no rows. The setter passes ensureRow True, so writing
        ''' index 3 on a parent with no children first creates rows 0 to 3, with only the last one
        ''' receiving the value.
        ''' </summary>
        Public Property JAHREl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_JAHRBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.JAHR)
          End Get
          Set(value As String)
            Me.BV_JAHRBER_Row(index, True).JAHR = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for the child row's WÄHSL. It is not this row's own WÄHSL property, which
        ''' reads the PRDK column.
        ''' </summary>
        Public Property WÄHSLEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_JAHRBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.WÄHSL)
          End Get
          Set(value As String)
            Me.BV_JAHRBER_Row(index, True).WÄHSL = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for the child row's BETRAG, typed String here like the other element
        ''' values.
        ''' </summary>
        Public Property BETRAGEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_JAHRBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.BETRAG)
          End Get
          Set(value As String)
            Me.BV_JAHRBER_Row(index, True).BETRAG = value
          End Set
        End Property

        ''' <summary>
        ''' Same lookup-or-append logic as BV_JAHRBER_Row, applied to BV_UZBER children. It is not
        ''' the Default member, so callers must name it.
        ''' </summary>
        Public ReadOnly Property BV_UZBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_UZBERView.BV_UZBERTable.BV_UZBERRow
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BV_UZBER"), BV_UZBERView.BV_UZBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = Nothing

            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                row.IDX = rows.Count
                Call table.AddRow(row)
              Loop While rows.Count <= rowIndex
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' All BV_UZBER children of this row. Reading them creates nothing.
        ''' </summary>
        Public ReadOnly Property BV_UZBER_Rows As IEnumerable(Of BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("BV_UZBER"), BV_UZBERView.BV_UZBERTable)
            Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_UZBERView.BV_UZBERTable.BV_UZBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Element accessor for UZ. All four BV_UZBER element properties share the same index
        ''' meaning, so UZEl(2) and PROZEl(2) address the same child row.
        ''' </summary>
        Public Property UZEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_UZBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.UZ)
          End Get
          Set(value As String)
            Me.BV_UZBER_Row(index, True).UZ = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for PROZ. Its setter may append rows just as UZEl's does.
        ''' </summary>
        Public Property PROZEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_UZBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.PROZ)
          End Get
          Set(value As String)
            Me.BV_UZBER_Row(index, True).PROZ = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for UZBENBEGINN. It is held as a String in the child row, not as a Date
        ''' like this row's BENBEGINN.
        ''' </summary>
        Public Property UZBENBEGINNEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_UZBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.UZBENBEGINN)
          End Get
          Set(value As String)
            Me.BV_UZBER_Row(index, True).UZBENBEGINN = value
          End Set
        End Property

        ''' <summary>
        ''' Same pattern for UZBENENDE, also held as a String in the child row.
        ''' </summary>
        Public Property UZBENENDEEl(ByVal index As Integer) As String
          Get
            Dim row = Me.BV_UZBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.UZBENENDE)
          End Get
          Set(value As String)
            Me.BV_UZBER_Row(index, True).UZBENENDE = value
          End Set
        End Property

        ''' <summary>
        ''' Position-based access to VIELZWIDBER children, identical in behaviour to BV_JAHRBER_Row.
        ''' The overload below selects children by IDDB instead.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
            Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing

            If rows.Count > rowIndex Then
              row = DirectCast(rows(rowIndex), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                row.IDX = rows.Count
                Call table.AddRow(row)
              Loop While rows.Count <= rowIndex
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' Selects among this parent's VIELZWIDBER children whose IDDB equals id, using a composite
        ''' REFPKEY and IDDB index. skipRows picks the nth match, with 0 meaning the first. With
        ''' ensureRow True, missing matches are appended with IDDB set to id.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
            Dim row As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow = Nothing

            If rows.Count > skipRows Then
              row = DirectCast(rows(skipRows), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
            ElseIf ensureRow Then
              Do
                row = DirectCast(table.NewRow(), VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = Me.PKEY
                ' Here IDX counts rows that match both the parent and id, not all children of the
                ' parent. For example, take a parent with five children, one of them with IDDB
                ' "A". Requesting "A" with skipRows 2 and ensureRow True appends two rows with IDX
                ' 1 and 2 and returns the second.
                row.IDX = rows.Count
                row.IDDB = id
                Call table.AddRow(row)
              Loop While rows.Count <= skipRows
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' All VIELZWIDBER children of this row, whatever their IDDB.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Rows As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Only the children of this row whose IDDB equals id, read through the same composite
        ''' index as the id-based row accessor.
        ''' </summary>
        Public ReadOnly Property VIELZWIDBER_Rows(ByVal id As String) As IEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("VIELZWIDBER"), VIELZWIDBERView.VIELZWIDBERTable)
            Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Reads or writes IDDB of the child at a position. The setter may append rows first, and
        ''' those appended rows start without the IDDB that the id-based overloads match on.
        ''' </summary>
        Public Property VIELZWId(ByVal index As Integer) As String
          Get
            Dim row = Me.VIELZWIDBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.IDDB)
          End Get
          Set(value As String)
            Me.VIELZWIDBER_Row(index, True).IDDB = value
          End Set
        End Property

        ''' <summary>
        ''' Value by id: reads or writes VALUEDB of the skipRows-th child whose IDDB equals id.
        ''' Because an Integer and a String overload coexist, VIELZWEl(0) picks the positional
        ''' overload below, while VIELZWEl("0") picks this one.
        ''' </summary>
        Public Property VIELZWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
          Get
            Dim row = Me.VIELZWIDBER_Row(id, False, skipRows)
            Return If(row Is Nothing, Nothing, row.VALUEDB)
          End Get
          Set(value As String)
            Me.VIELZWIDBER_Row(id, True, skipRows).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Positional variant over VALUEDB that ignores IDDB entirely.
        ''' </summary>
        Public Property VIELZWEl(ByVal index As Integer) As String
          Get
            Dim row = Me.VIELZWIDBER_Row(index, False)
            Return If(row Is Nothing, Nothing, row.VALUEDB)
          End Get
          Set(value As String)
            Me.VIELZWIDBER_Row(index, True).VALUEDB = value
          End Set
        End Property

        ''' <summary>
        ''' Returns the first USERDATAENIDBER child of this row, creating and adding one when none
        ''' exists. Unlike the indexed accessors, it never returns Nothing, so even a plain read can
        ''' add a child row. Children after the first are not looked at here.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)

            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            ' A nonzero count converts to True, so any existing child row is reused.
            If rows.Count Then
              row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' The new row gets a GUID PKEY and this row's PKEY as REFPKEY. IDX is not set here.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              Call table.AddRow(row)
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' Maps onto VALUEDB of the USERDATAENIDBER child, so even reading this property can create
        ''' that child.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row = Me.USERDATAENIDBER_Row
            ' Writes only when Compare.String reports the stored VALUEDB and the new value as
            ' different. In that case VALUE gets the same string, so LastModifiedBy_DESC matches
            ' it right after the write. An equal value leaves the row untouched.
            If Compare.String(row.VALUEDB, value) = False Then
              row.VALUEDB = value
              row.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB. Both hold the same string after a set through
        ''' LastModifiedBy, but code that writes the child row directly can make them differ.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create logic as USERDATAENIDBER_Row, but for the USERDATZUIDBER child.
        ''' Reading it can likewise add a row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim table = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)

            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            If rows.Count Then
              row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = Me.PKEY
              Call table.AddRow(row)
            End If

            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same write-only-on-change pattern as LastModifiedBy, backed by the USERDATZUIDBER child
        ''' instead.
        ''' </summary>
        Public Property Author As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row = Me.USERDATZUIDBER_Row
            If Compare.String(row.VALUEDB, value) = False Then
              row.VALUEDB = value
              row.VALUE = value
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATZUIDBER child, which Author's setter keeps equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

      End Class                                     ' PRDKTable.PRDKRow

    End Class                                      ' PRDKTable

    ''' <summary>
    ''' Child table nested in PRDKView that holds one user-data record per PRDK row. It has a key, a
    ''' REFPKEY to the parent's PKEY, an IDX and paired ID and VALUE string columns. Of these,
    ''' PRDKRow uses PKEY, REFPKEY, VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey. IDX is paired with 0 and all other columns with
      ''' Nothing.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Bare constructor used by Clone. It is given no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name USERDATAENIDBER with the PRDK table as parent. That string must
      ''' match the names PRDKTable uses in CreateRelation and PRDKRow passes to
      ''' GetSafeChildTableProperties.
      ''' </summary>
      Public Sub New(ByVal parentTable As PRDKTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the bare constructor, so the copy is built without a parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Column order here is the table's column order, with PKEY first and REFPKEY second.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, so each new row starts with its own key,
      ''' unlike PRDKTable, which uses one shared initial value. PRDKRow's accessor then overwrites
      ''' this key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        Call MyBase.InitRow(result)
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as a user-data table rather than a main table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.UserDataTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table to find
      ''' its column, and throws InvalidCastException for a row held by another table type.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class                                     ' USERDATAENIDBERTable.USERDATAENIDBERRow

    End Class                                      ' USERDATAENIDBERTable

    ''' <summary>
    ''' Same structure as USERDATAENIDBERTable, registered under the name USERDATZUIDBER. PRDKRow
    ''' reads this table for Author and the other one for LastModifiedBy.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name USERDATZUIDBER must match the strings used in PRDKTable.CreateRelation and in
      ''' PRDKRow.USERDATZUIDBER_Row.
      ''' </summary>
      Public Sub New(ByVal parentTable As PRDKTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable())
      End Function

      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' As in the sibling table, each new row is first keyed by its RowIdentifier, which PRDKRow
      ''' then replaces with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        Call MyBase.InitRow(result)
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Also a user-data table, matching USERDATAENIDBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.UserDataTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATZUIDBERTable. Its properties cast _container to that table in the same
      ''' way as the sibling row type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class                                     ' USERDATZUIDBERTable.USERDATZUIDBERRow

    End Class                                      ' USERDATZUIDBERTable

    Partial Public Class PRDKRowView
      Inherits ModelRowView
      ' use this to extend the row view functionality

      <System.ComponentModel.DisplayName("BENBEGINN")>
      Public Property PRDK_BENBEGINN() As Date
        Get
          ' PRDKRowView exposes the view's PRDK_-prefixed columns as typed properties. Each casts
          ' _container to PRDKView, so a row view held by another view type throws
          ' InvalidCastException. The DisplayName attributes carry the unprefixed table column
          ' names to System.ComponentModel consumers such as property grids and data binding.
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_BENBEGINNColumn)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_BENBEGINNColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BENENDE")>
      Public Property PRDK_BENENDE() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_BENENDEColumn)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_BENENDEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property PRDK_BEZEICHNUNG() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN1")>
      Public Property PRDK_DATUMÄN1() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_DATUMÄN1Column)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_DATUMÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")>
      Public Property PRDK_DATUMÄN2() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_DATUMÄN2Column)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_DATUMÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")>
      Public Property PRDK_DATUMÄN3() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_DATUMÄN3Column)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_DATUMÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")>
      Public Property PRDK_DATUMZU() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_DATUMZUColumn)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_DATUMZUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ENTWBEGINN")>
      Public Property PRDK_ENTWBEGINN() As Date
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_ENTWBEGINNColumn)
        End Get
        Set(value As Date)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_ENTWBEGINNColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Keeps the Decimal type of ENTWKOST through the view.
      ''' </summary>
      <System.ComponentModel.DisplayName("ENTWKOST")>
      Public Property PRDK_ENTWKOST() As Decimal
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_ENTWKOSTColumn)
        End Get
        Set(value As Decimal)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_ENTWKOSTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("HINBEM")>
      Public Property PRDK_HINBEM() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_HINBEMColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_HINBEMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Keeps the Integer type of ISMUSTERMASKE through the view.
      ''' </summary>
      <System.ComponentModel.DisplayName("ISMUSTERMASKE")>
      Public Property PRDK_ISMUSTERMASKE() As Integer
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_ISMUSTERMASKEColumn)
        End Get
        Set(value As Integer)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_ISMUSTERMASKEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes through PRDK_PKEYColumn, the view column wrapping the table's key column.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property PRDK_PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_PKEYColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PRDKNAME")>
      Public Property PRDK_PRDKNAME() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_PRDKNAMEColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_PRDKNAMEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TYP")>
      Public Property PRDK_TYP() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_TYPColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_TYPColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN1")>
      Public Property PRDK_USERÄN1() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_USERÄN1Column)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_USERÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN2")>
      Public Property PRDK_USERÄN2() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_USERÄN2Column)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_USERÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN3")>
      Public Property PRDK_USERÄN3() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_USERÄN3Column)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_USERÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERZU")>
      Public Property PRDK_USERZU() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_USERZUColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Reads and writes this row's own WÄHSL column through the view, not the child row field
      ''' reached by PRDKRow.WÄHSLEl.
      ''' </summary>
      <System.ComponentModel.DisplayName("WÄHSL")>
      Public Property PRDK_WÄHSL() As String
        Get
          Return Me.Get(DirectCast(_container, PRDKView).PRDK_WÄHSLColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, PRDKView).PRDK_WÄHSLColumn, value)
        End Set
      End Property

    End Class                                      ' PRDKRowView

  End Class                                        ' PRDKView


End Namespace
