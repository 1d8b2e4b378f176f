' Defines a typed data model for K049AKTE records on top of the ObroFen model classes.
' K049AKTETable holds thirteen typed columns with PKEY as primary key, and its nested K049AKTERow
' exposes them as properties. Two child tables, USERDATAENIDBERTable and USERDATZUIDBERTable, are
' linked to the root table by relations from its PKEY to their REFPKEY. The root row reaches each
' child table through a get-or-create property that adds a child row when it finds none.
' K049AKTEView wraps a table and exposes every column again under a "K049AKTE_" prefix, and
' K049AKTERowView reads and writes row values through those view columns. Data flows from a
' K049AKTEDocument into a K049AKTETable, from the table into a view, and from the view's NewRow
' into row views that wrap the table's rows.
Namespace BaseTypes.P6.K049AKTE

  ''' <summary>
  ''' A view over one K049AKTETable. CreateColumns builds one view column per table column, and
  ''' NewRow wraps each inner table row in a K049AKTERowView. Every constructor ends up passing the
  ''' view name "K049AKTE" to the base class, and CreateColumns uses that same literal to fetch the
  ''' table back from _tables, so a rename has to change both places together.
  ''' </summary>
  Public Class K049AKTEView : Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Protected backing fields for the view columns. Each is assigned only in CreateColumns and
    ''' returned by the matching read-only property, so each stays Nothing until CreateColumns has
    ''' run.
    ''' </summary>
    Protected _K049AKTE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' The generic arguments of each view column follow the wrapped table column's type: Date for
    ''' the four DATUM columns, Integer for ONEITEM, and String for the rest.
    ''' </summary>
    Protected _K049AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

    Protected _K049AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

    Protected _K049AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

    Protected _K049AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

    Protected _K049AKTE_KENNWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_ONEITEMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

    Protected _K049AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Protected _K049AKTE_VALIDIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh K049AKTETable for the document and chains to the table constructor. Each view
    ''' made this way therefore gets its own table instance, with the child tables and relations
    ''' that the table's document constructor creates.
    ''' </summary>
    Public Sub New(ByVal document As K049AKTEDocument)
      Me.New(New K049AKTETable(document))
    End Sub

    ''' <summary>
    ''' Hands the base view the name "K049AKTE" together with the table. CreateColumns later casts
    ''' the entry stored under this same name back to K049AKTETable, so the two strings must stay
    ''' identical.
    ''' </summary>
    Public Sub New(ByVal mt As K049AKTETable)
      MyBase.New("K049AKTE", mt)
    End Sub

    ''' <summary>
    ''' Builds the view from a parent row view and a relation instead of a table. Which rows the
    ''' view then covers is decided inside the base ModelView constructor, not here.
    ''' </summary>
    Public Sub New(ByVal parentRow As K049AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K049AKTE", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, except that it takes the raw table row rather than its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K049AKTETable.K049AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K049AKTE", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Pairs each table column with a view column named after it, with the prefix "K049AKTE_",
    ''' stores that view column in the protected field, and adds it to Columns. The view adds its
    ''' columns in alphabetical order of their names, unlike the PKEY-first order of
    ''' K049AKTETable.AddColumns, so code should not match the two column collections by position.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mt As K049AKTETable
      ' CType throws InvalidCastException if the entry under "K049AKTE" is some other table type.
      ' If the entry is Nothing, the first mt. access below raises NullReferenceException.
      mt = CType(_tables.Value("K049AKTE"), K049AKTETable)
      ' Each field assignment has to come before its Columns.Add, because Add receives the field's
      ' current value. Swapping the two lines would add Nothing and leave the field's property
      ' returning a column that is not in Columns.
      _K049AKTE_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
      Columns.Add(_K049AKTE_BEZEICHNUNGColumn)
      _K049AKTE_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K049AKTE_DATUMÄN1", mt.DATUMÄN1Column)
      Columns.Add(_K049AKTE_DATUMÄN1Column)
      _K049AKTE_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K049AKTE_DATUMÄN2", mt.DATUMÄN2Column)
      Columns.Add(_K049AKTE_DATUMÄN2Column)
      _K049AKTE_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K049AKTE_DATUMÄN3", mt.DATUMÄN3Column)
      Columns.Add(_K049AKTE_DATUMÄN3Column)
      _K049AKTE_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K049AKTE_DATUMZU", mt.DATUMZUColumn)
      Columns.Add(_K049AKTE_DATUMZUColumn)
      _K049AKTE_KENNWORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_KENNWORT", mt.KENNWORTColumn)
      Columns.Add(_K049AKTE_KENNWORTColumn)
      _K049AKTE_ONEITEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K049AKTE_ONEITEM", mt.ONEITEMColumn)
      Columns.Add(_K049AKTE_ONEITEMColumn)
      ' PKEY appears here as an ordinary view column. The primary-key flag is set on the table
      ' column in K049AKTETable, not on this wrapper.
      _K049AKTE_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_PKEY", mt.PKEYColumn)
      Columns.Add(_K049AKTE_PKEYColumn)
      _K049AKTE_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_USERÄN1", mt.USERÄN1Column)
      Columns.Add(_K049AKTE_USERÄN1Column)
      _K049AKTE_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_USERÄN2", mt.USERÄN2Column)
      Columns.Add(_K049AKTE_USERÄN2Column)
      _K049AKTE_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_USERÄN3", mt.USERÄN3Column)
      Columns.Add(_K049AKTE_USERÄN3Column)
      _K049AKTE_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_USERZU", mt.USERZUColumn)
      Columns.Add(_K049AKTE_USERZUColumn)
      _K049AKTE_VALIDIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K049AKTE_VALIDID", mt.VALIDIDColumn)
      Columns.Add(_K049AKTE_VALIDIDColumn)

    End Sub

#Region " Properties "

    ''' <summary>
    ''' Read-only accessors for the view columns. K049AKTERowView casts its container to
    ''' K049AKTEView and passes these columns to Get and Set, so row views depend on CreateColumns
    ''' having filled the fields.
    ''' </summary>
    Public ReadOnly Property K049AKTE_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K049AKTE_DATUMÄN1Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K049AKTE_DATUMÄN2Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K049AKTE_DATUMÄN3Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K049AKTE_DATUMZUColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_KENNWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_KENNWORTColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_ONEITEMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K049AKTE_ONEITEMColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_USERÄN1Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_USERÄN2Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_USERÄN3Column
      End Get
    End Property

    Public ReadOnly Property K049AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_USERZUColumn
      End Get
    End Property

    Public ReadOnly Property K049AKTE_VALIDIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K049AKTE_VALIDIDColumn
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps an inner table row in a K049AKTERowView bound to this view. The cast requires innerRow
    ''' to be a K049AKTETable.K049AKTERow; any other ModelRowBase throws InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New K049AKTERowView(Me, CType(innerRow, K049AKTETable.K049AKTERow))
    End Function

    ''' <summary>
    ''' Reports K049AKTERowView, the type that NewRow produces, so the two must be changed together
    ''' if the row class changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K049AKTERowView)
      End Get
    End Property

    ''' <summary>
    ''' Root table holding the K049AKTE columns, with PKEY as the primary key. The document
    ''' constructor also creates the two child tables and links them by REFPKEY. The parameterless
    ''' constructor, used by Clone, builds the columns only. Rows come from NewRow, which runs
    ''' InitRow to seed the primary key.
    ''' </summary>
    Public Class K049AKTETable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly means these fields can be assigned only in a constructor of this class. That is
      ''' why the column setup cannot move into a shared method such as AddColumns, and both
      ''' constructors repeat it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date)

      Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date)

      Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date)

      Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date)

      Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly KENNWORTColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALIDIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly ONEITEMColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

      ''' <summary>
      ''' Protected parameterless constructor used by Clone. It builds the same columns and primary
      ''' key as the document constructor, but calls neither CreateChildTables nor CreateRelation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("K049AKTE")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        ' PKEY is the only column flagged IsPKey here. In the document constructor the relations
        ' tie each child table's REFPKEY to it.
        PKEYColumn.IsPKey = True
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        KENNWORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KENNWORT")
        VALIDIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALIDID")
        ONEITEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ONEITEM")
        ' AddColumns runs only after every field is assigned, since it passes the fields to
        ' Columns.Add and an unassigned field would still be Nothing. InitClass comes last, once
        ' the columns are in place.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Document constructor. It builds the columns, then the two child tables, then one relation
      ''' from PKEY to each child table's REFPKEY.
      ''' </summary>
      Public Sub New(ByVal document As K049AKTEDocument)
        MyBase.New("K049AKTE", document)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
        BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        KENNWORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KENNWORT")
        VALIDIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALIDID")
        ONEITEMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ONEITEM")
        AddColumns()
        ' The child tables are created before the relations. The Column calls below name them
        ' "USERDATAENIDBER" and "USERDATZUIDBER", the names their constructors pass to the base
        ' table.
        CreateChildTables()
        ' Each relation name joins this table's name and the child table's name with an
        ' underscore, and each relation links this table's PKEY column to REFPKEY in that child
        ' table.
        CreateRelation("K049AKTE_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("K049AKTE_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through InitClone into a new instance built by the parameterless constructor. The
      ''' instance handed to InitClone therefore starts without the child tables and relations that
      ''' the document constructor sets up; anything beyond the columns comes from InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New K049AKTETable())
      End Function

      ''' <summary>
      ''' Adds the column fields in declaration order, with PKEY first. Both constructors call this
      ''' exactly once, after assigning every field.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(KENNWORTColumn)
        Columns.Add(VALIDIDColumn)
        Columns.Add(ONEITEMColumn)
      End Sub

      ''' <summary>
      ''' Each child table is constructed with this table as its parent. K049AKTERow later reaches
      ''' the child tables by name through GetSafeChildTableProperties, not through these local
      ''' variables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable1 As New K049AKTEView.USERDATAENIDBERTable(Me)
        Dim childTable2 As New K049AKTEView.USERDATZUIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a new K049AKTEView over this very table through the view's table constructor.
      ''' Neither parentRelation nor parentRow is read, so the result is built the same way for any
      ''' arguments.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New K049AKTEView(Me)
      End Function

      ''' <summary>
      ''' Runs the base initialisation first and then writes initialPrimaryKeyValue into the
      ''' primary-key column. Because this assignment comes after the base call, it is the value the
      ''' row leaves with even if the base also writes that column.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Each new root row is created as a typed K049AKTERow and passed through InitRow, so its
      ''' primary key is already seeded when it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K049AKTERow(Me))
      End Function

      ''' <summary>
      ''' Matches the row class that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(K049AKTERow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as the root table; both nested tables report CHILDTABLE instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ROOTTABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row for K049AKTETable. Each column property casts _container to K049AKTETable and
      ''' passes the matching column to Get or Set, so a row held by another table type throws
      ''' InvalidCastException on any access. Two further properties give get-or-create access to
      ''' the child tables, and LastModifiedBy and Author keep their text in those child rows rather
      ''' than in columns of this table.
      ''' </summary>
      Public Class K049AKTERow : Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K049AKTETable)
          MyBase.new(table)
        End Sub

#Region " Properties "

        ''' <summary>
        ''' The child-row properties look up children by the current PKEY. If PKEY changes, a lookup
        ''' finds only children whose REFPKEY carries the new value.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).PKEYColumn, value)
          End Set
        End Property

        Public Property DATUMÄN1 As Date
          Get
            Return Me.Get(Of Date)(CType(_container, K049AKTETable).DATUMÄN1Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(CType(_container, K049AKTETable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).USERÄN1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As Date
          Get
            Return Me.Get(Of Date)(CType(_container, K049AKTETable).DATUMÄN2Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(CType(_container, K049AKTETable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).USERÄN2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As Date
          Get
            Return Me.Get(Of Date)(CType(_container, K049AKTETable).DATUMÄN3Column)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(CType(_container, K049AKTETable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).USERÄN3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU As Date
          Get
            Return Me.Get(Of Date)(CType(_container, K049AKTETable).DATUMZUColumn)
          End Get
          Set(ByVal value As Date)
            Me.Set(Of Date)(CType(_container, K049AKTETable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).USERZUColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).USERZUColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property KENNWORT As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).KENNWORTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).KENNWORTColumn, value)
          End Set
        End Property

        Public Property VALIDID As String
          Get
            Return Me.Get(Of String)(CType(_container, K049AKTETable).VALIDIDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, K049AKTETable).VALIDIDColumn, value)
          End Set
        End Property

        Public Property ONEITEM As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, K049AKTETable).ONEITEMColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, K049AKTETable).ONEITEMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the USERDATAENIDBER child row. It asks the REFPKEY index for
        ''' the child rows whose REFPKEY equals this row's PKEY and returns the first of them. If
        ''' there are none, it builds a new child row, gives it a key, adds it to the child table
        ''' and returns it, so merely reading this property can add a row.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As K049AKTEView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' Inhalt lesen
            ' Selektiert alle Kinder, die auf den Key (PKEY) des aktuellen Rows verweisen
            ' Diese Kind-Rows sind in result.
            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
            ' With evaluates the cast table once, so every dotted call below goes to the same
            ' table instance. CType throws if the name yields a table of another type.
            With CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
              ' The index is keyed on REFPKEY, so index.Rows(Me.PKEY) returns the child rows that
              ' point at this parent.
              Dim index = .IndexContainer.GetIndex(.REFPKEYColumn)
              ' Überprüfen ob irgendwelche Kind-Rows existieren
              Dim CC As ObroFen.Data.Collections.ModelRowCollection = index.Rows(Me.PKEY)
              ' Count is converted to Boolean, so any non-zero count is True. When several child
              ' rows match, only CC.Item(0) is used and the others are ignored by this property.
              If CC.Count Then
                ' Es wurde eine Kind-Row gefunden, also nimmt man diese.
                result = CType(CC.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
              Else
                ' Es wurde keine Kind-Row gefunden, also erzeugt man sich eine.
                ' Dazu muss man nur eine Zeile von der Tabelle bekommen.
                ' Die Default-Werte werden automatisch erzeugt.
                ' In der neuen Zeile wird nur der PKEY der Mutter-Row 
                ' in den Fremdschlüssel (REFPKEY) eingetragen
                result = CType(.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                ' Den Primärschlüssel der zugehörigen Kind-Daten setzen
                result.PKEY = System.Guid.NewGuid.ToString("N")
                ' Fremdschlüssel für die Kind-Daten setzen
                result.REFPKEY = Me.PKEY
                ' Neue Kind-Row jetzt auch zur Tabelle hinzufügen
                .AddRow(result)
              End If
            End With
            ' For example, for a parent with PKEY "A" and no children, the first read adds a row
            ' with REFPKEY "A" and returns it. Its PKEY starts as the RowIdentifier from the child
            ' table's InitRow and is then replaced by a Guid in "N" format, 32 hexadecimal digits
            ' without hyphens. A later read whose index lookup returns that row takes the first
            ' branch instead.
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Keeps its text in the USERDATAENIDBER child row. The getter returns VALUEDB, and the
        ''' setter writes the same value into both VALUEDB and VALUE. Both paths go through
        ''' USERDATAENIDBER_Row, so even a plain read adds a child row when none exists.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATAENIDBER_Row once. The comparison and both writes therefore
            ' act on the same child row, and the get-or-create lookup runs only once per set.
            With USERDATAENIDBER_Row
              Dim key As String
              Dim something As String
              key = .VALUEDB
              ' "something" als key vergleichen.
              If Not ObroFen.Common.CommonFunctions.Compare.String(key, value) Then
                ' Reached only when Compare.String returns False for the old VALUEDB and the new
                ' value. For example, with an old value of "x", setting "y" writes "y" to both
                ' VALUEDB and VALUE, while setting "y" a second time skips both writes.
                .VALUEDB = value
                ' VALUE receives the same text as VALUEDB, and VALUE is what LastModifiedBy_DESC
                ' returns.
                something = value
                ' Dispatch KEY einmal
                .VALUE = something
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE from the same child row. After a set through LastModifiedBy it equals
        ''' VALUEDB, unless VALUE is written directly on the child row. Like LastModifiedBy, reading
        ''' it can add a child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child
        ''' table. The two lookups are independent, so a parent can get a row in each child table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As K049AKTEView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            ' Inhalt lesen
            ' Selektiert alle Kinder, die auf den Key (PKEY) des aktuellen Rows verweisen
            ' Diese Kind-Rows sind in result.
            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
            ' The name string is the one that USERDATZUIDBERTable passes to its base constructor
            ' and that CreateRelation uses for this child table.
            With CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
              Dim index = .IndexContainer.GetIndex(.REFPKEYColumn)
              ' Überprüfen ob irgendwelche Kind-Rows existieren
              Dim CC As ObroFen.Data.Collections.ModelRowCollection = index.Rows(Me.PKEY)
              ' A non-zero Count converts to True; when several child rows point at this PKEY,
              ' only the first is taken.
              If CC.Count Then
                ' Es wurde eine Kind-Row gefunden, also nimmt man diese.
                result = CType(CC.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
              Else
                ' Es wurde keine Kind-Row gefunden, also erzeugt man sich eine.
                ' Dazu muss man nur eine Zeile von der Tabelle bekommen.
                ' Die Default-Werte werden automatisch erzeugt.
                ' In der neuen Zeile wird nur der PKEY der Mutter-Row 
                ' in den Fremdschlüssel (REFPKEY) eingetragen
                result = CType(.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                ' Den Primärschlüssel der zugehörigen Kind-Daten setzen
                result.PKEY = System.Guid.NewGuid.ToString("N")
                ' Fremdschlüssel für die Kind-Daten setzen
                result.REFPKEY = Me.PKEY
                ' Neue Kind-Row jetzt auch zur Tabelle hinzufügen
                .AddRow(result)
              End If
            End With
            ' A child row created here leaves with a Guid in "N" format as its PKEY, replacing the
            ' RowIdentifier that the child table's InitRow wrote during NewRow, and with REFPKEY
            ' equal to this row's PKEY.
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Backed by the USERDATZUIDBER child row rather than a column of this table. Reads return
        ''' VALUEDB, and sets write VALUEDB and VALUE together, skipping both writes when
        ''' Compare.String returns True for the old and new text.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The single With evaluation keeps the get-or-create lookup to one call per set and
            ' makes sure both writes reach the same child row.
            With USERDATZUIDBER_Row
              Dim key As String
              Dim something As String
              key = .VALUEDB
              ' "something" als key vergleichen.
              If Not ObroFen.Common.CommonFunctions.Compare.String(key, value) Then
                ' For example, with VALUEDB "a", setting "b" writes "b" to both VALUEDB and VALUE;
                ' setting "b" again changes nothing.
                .VALUEDB = value
                something = value
                ' Dispatch KEY einmal
                .VALUE = something
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATZUIDBER row, which the Author setter keeps equal to VALUEDB.
        ''' Reading it can add a child row, just as reading Author can.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table whose rows point at a K049AKTE row through REFPKEY. It creates no child tables
    ''' or relations of its own and reports CHILDTABLE. PKEY is the primary key; IDX is the only
    ''' Integer column and every other column is String.
    ''' </summary>
    Public Class USERDATAENIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly column fields, assignable only in this class's constructors; both constructors
      ''' assign them in the same way.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Protected parameterless constructor used by Clone; unlike the other constructor, it takes
      ''' no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor called from K049AKTETable.CreateChildTables. It passes the name and the parent
      ''' table to the base constructor; the column setup matches the parameterless constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As K049AKTETable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        ' AddColumns runs after all fields are assigned; calling it earlier would add Nothing
        ' entries for the fields not yet set.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through InitClone into a parentless instance built by the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Adds the columns with PKEY first and REFPKEY second; USERDATZUIDBERTable uses the same
      ''' order.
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
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds the primary key with the row's RowIdentifier after the base initialisation. The
      ''' child-row properties of K049AKTERow then overwrite it with a Guid, so rows created there
      ''' do not keep this value.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed USERDATAENIDBERRow and runs it through InitRow. K049AKTERow casts the
      ''' result back to USERDATAENIDBERRow, which works because that is the type built here.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' CHILDTABLE distinguishes this table from the root K049AKTETable, which reports ROOTTABLE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHILDTABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row for USERDATAENIDBERTable. Each property casts _container to USERDATAENIDBERTable
      ''' and passes the matching column to Get or Set, so access throws InvalidCastException for a
      ''' row held by another table type.
      ''' </summary>
      Public Class USERDATAENIDBERRow : Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.new(table)
        End Sub

#Region " Properties "

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the parent K049AKTE row. The parent's index lookup matches on
        ''' this value, and a new child gets it from the parent's PKEY when it is created.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE and VALUEDB are the pair that K049AKTERow.LastModifiedBy writes together.
        ''' LastModifiedBy reads VALUEDB, and LastModifiedBy_DESC reads VALUE.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    ''' <summary>
    ''' Same layout as USERDATAENIDBERTable under the name USERDATZUIDBER: thirteen columns, PKEY as
    ''' key, and REFPKEY holding the parent's PKEY. K049AKTERow uses it for Author and Author_DESC.
    ''' </summary>
    Public Class USERDATZUIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Protected parameterless constructor for Clone, built without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parent-table constructor called from K049AKTETable.CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As K049AKTETable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
        IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
        IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
        IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
        IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        ' Called only after every column field holds its column object, so none of the columns
        ' added is Nothing.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone path mirrors USERDATAENIDBERTable: a parentless instance is passed to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The primary key starts as RowIdentifier; K049AKTERow.USERDATZUIDBER_Row replaces it with a
      ''' Guid when it creates a child row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        MyBase.InitRow(result)
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' USERDATZUIDBER_Row casts the result of NewRow to USERDATZUIDBERRow, which matches the type
      ''' built here.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHILDTABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row for USERDATZUIDBERTable, using the same cast-then-Get-or-Set pattern as
      ''' USERDATAENIDBERRow.
      ''' </summary>
      Public Class USERDATZUIDBERRow : Inherits ObroFen.Data.ModelRow


        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.new(table)
        End Sub

#Region " Properties "

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the owning K049AKTE row's PKEY and is the column of the index that
        ''' K049AKTERow searches.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what Author returns; the Author setter writes the same text here and into
        ''' VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    Partial Public Class K049AKTERowView : Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each property of K049AKTERowView casts _container to K049AKTEView and passes the
      ''' "K049AKTE_" view column to Get or Set. That view column is the one CreateColumns built
      ''' over the table column of the same name. DisplayName supplies the bare table column name,
      ''' without the prefix, to anything that reads component-model display names.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
      Public Property K049AKTE_BEZEICHNUNG As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN1")> _
      Public Property K049AKTE_DATUMÄN1 As Date
        Get
          Return MyBase.Get(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN1Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN2")> _
      Public Property K049AKTE_DATUMÄN2 As Date
        Get
          Return MyBase.Get(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN2Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMÄN3")> _
      Public Property K049AKTE_DATUMÄN3 As Date
        Get
          Return MyBase.Get(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN3Column)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DATUMZU")> _
      Public Property K049AKTE_DATUMZU As Date
        Get
          Return MyBase.Get(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMZUColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.Set(Of Date)(CType(_container, K049AKTEView).K049AKTE_DATUMZUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("KENNWORT")> _
      Public Property K049AKTE_KENNWORT As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_KENNWORTColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_KENNWORTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ONEITEM is the only Integer property in the row view; every other property is String or
      ''' Date, matching the view columns.
      ''' </summary>
      <System.ComponentModel.DisplayName("ONEITEM")> _
      Public Property K049AKTE_ONEITEM As Integer
        Get
          Return MyBase.Get(Of Integer)(CType(_container, K049AKTEView).K049AKTE_ONEITEMColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.Set(Of Integer)(CType(_container, K049AKTEView).K049AKTE_ONEITEMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Goes through the view column built over the table's PKEY column, the value that the
      ''' child-row lookups of K049AKTERow match against.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property K049AKTE_PKEY As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_PKEYColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN1")> _
      Public Property K049AKTE_USERÄN1 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN1Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN2")> _
      Public Property K049AKTE_USERÄN2 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN2Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERÄN3")> _
      Public Property K049AKTE_USERÄN3 As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN3Column)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_USERÄN3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("USERZU")> _
      Public Property K049AKTE_USERZU As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_USERZUColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_USERZUColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALIDID")> _
      Public Property K049AKTE_VALIDID As String
        Get
          Return MyBase.Get(Of String)(CType(_container, K049AKTEView).K049AKTE_VALIDIDColumn)
        End Get
        Set(ByVal value As String)
          ' _container must be a K049AKTEView; a row view held by any other container throws
          ' InvalidCastException before Set runs.
          MyBase.Set(Of String)(CType(_container, K049AKTEView).K049AKTE_VALIDIDColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
