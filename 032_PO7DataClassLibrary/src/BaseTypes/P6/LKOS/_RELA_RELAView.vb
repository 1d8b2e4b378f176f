' Models a relation link: a kernel table of link rows (_RELA_RELATable) with seven child tables
' joined through REFPKEY, and a view (_RELA_RELAView) that flattens a link row and its children
' into one row of named columns. The kernel table's public constructor builds its four columns
' first, then the child tables, then one relation per child from its PKEY to the child's REFPKEY,
' and the name lookups in that last step depend on this order. Each kernel row has get-or-create
' accessors that find its child row through a REFPKEY index or add one with a fresh GUID key. Its
' setters write VALUEDB and VALUE together and clear dependent values when the relation or a
' context changes. The view's CreateColumns fetches the child tables by name and maps their
' columns into view columns, some wrapped in Boolean or select-case converters built on the link's
' BACKWARD column. Its row view reads and writes every value through those columns via the base
' Get and Set.
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.LKOS
  ''' <summary>
  ''' View over the _RELA_RELA kernel table that shows one link together with its relation, key,
  ''' description and context child rows as a single flat row. Its columns exist only after
  ''' CreateColumns has run. The protected fields and read-only properties below hold and expose
  ''' them, and the nested _RELA_RELARowView reads every value through them.
  ''' </summary>
  Public Class _RELA_RELAView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' _RelationColumn maps to the relation child's VALUEDB, the same field the kernel row's
    ''' _RELA_RELATION property reads and writes.
    ''' </summary>
    Protected _RelationColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The Directed* fields are typed Of Object rather than Of String because each is built on the
    ''' link's BACKWARD column with a select-case converter over two child columns, not on a single
    ''' text column.
    ''' </summary>
    Protected _DirectedRelatedContextColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelatedIdColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelationTextColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)
    ''' <summary>
    ''' _BackwardColumn exposes the raw BACKWARD text of the link row, the same column every
    ''' Directed* converter is built on.
    ''' </summary>
    Protected _BackwardColumn As ModelColumn(Of String, String)
    Protected _DirectedRelationIconColumn As ModelColumn(Of Object, String)
    ''' <summary>
    ''' The left/right pkey and description fields map to VALUEDB and VALUE of the _RELA_LEFTPKEY
    ''' and _RELA_RIGHTPKEY children; the two context fields map to VALUEDB of the context children.
    ''' </summary>
    Protected _LeftPkeyColumn As ModelColumn(Of String, String)
    Protected _RightPkeyColumn As ModelColumn(Of String, String)
    Protected _LeftDescriptionColumn As ModelColumn(Of String, String)
    Protected _RightDescriptionColumn As ModelColumn(Of String, String)
    Protected _RightContextColumn As ModelColumn(Of String, String)
    Protected _LeftContextColumn As ModelColumn(Of String, String)
    Protected _RelationDescriptionColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The five Boolean fields wrap the string columns VALUE5, VALUE2, VALUE6, VALUE7 and VALUE8 of
    ''' the relation child through StringBooleanConverter. The relation setter clears those strings,
    ''' so after a change of relation these columns read from Nothing until the strings are
    ''' refilled.
    ''' </summary>
    Protected _EqualColumn As ModelColumn(Of Boolean, String)
    Protected _RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
    Protected _UpColumn As ModelColumn(Of Boolean, String)
    Protected _DownColumn As ModelColumn(Of Boolean, String)
    Protected _DirectedColumn As ModelColumn(Of Boolean, String)
    ''' <summary>
    ''' IcoIdx and IcoRev stay String-typed and map to VALUE3 and VALUE4, the columns tagged ICOIDX
    ''' and ICOREV in the relation table.
    ''' </summary>
    Protected _IcoIdxColumn As ModelColumn(Of String, String)
    Protected _IcoRevColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a top-level view directly over a kernel table with no parent row;
    ''' _RELA_RELATable.CreateView takes this path when it gets no parent row. The name passed is
    ''' the same one the table gives its own base constructor.
    ''' </summary>
    Public Sub New(ByVal mt As _RELA_RELATable)
      MyBase.New("_RELA_RELA", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' Builds a view nested under an LKOS row view and scoped by the given relation. The four
    ''' parent-row overloads differ only in the static type they accept. Each widens the parent to
    ''' ModelRowBase for the base constructor, so CreateView can call the overload that matches the
    ''' runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("_RELA_RELA", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Same as above, for a plain LKOS row rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("_RELA_RELA", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Lets a link view hang under another link's row view, so links can be nested below links.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("_RELA_RELA", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Same nesting, for a plain _RELA_RELARow parent instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("_RELA_RELA", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub


    ''' <summary>
    ''' Builds all view columns. It first fetches the kernel table and the six child tables it maps
    ''' from _tables by name. A table of another type makes the CType throw InvalidCastException.
    ''' The two _RELA_USERDAT* tables are not fetched, so none of their columns appear in the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim TRELATION As _RELA_RELATIONTable = CType(_tables.Value("_RELA_RELATION"), _RELA_RELATIONTable)
      Dim TRELA As _RELA_RELATable = CType(_tables.Value("_RELA_RELA"), _RELA_RELATable)
      Dim TLEFTPKEY As _RELA_LEFTPKEYTable = CType(_tables.Value("_RELA_LEFTPKEY"), _RELA_LEFTPKEYTable)
      Dim TRIGHTPKEY As _RELA_RIGHTPKEYTable = CType(_tables.Value("_RELA_RIGHTPKEY"), _RELA_RIGHTPKEYTable)
      Dim TRIGHTCONTEXT As _RELA_RIGHTCONTEXTTable = CType(_tables.Value("_RELA_RIGHTCONTEXT"), _RELA_RIGHTCONTEXTTable)
      Dim TLEFTCONTEXT As _RELA_LEFTCONTEXTTable = CType(_tables.Value("_RELA_LEFTCONTEXT"), _RELA_LEFTCONTEXTTable)

      ' Plain columns pass Nothing as converter, so the view value is the stored VALUEDB text as
      ' it stands.
      _RelationColumn = New ModelColumn(Of String, String)("Relation", TRELATION.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_RelationColumn)
      ' DirectedRelatedContext is bound to the link's BACKWARD column. Its converter gets the left
      ' context's VALUEDB as first argument and one case that pairs the right context's VALUEDB
      ' with the text "False". Table.Column finds the child columns by table and column name, a
      ' second route to the same columns the local table variables hold.
      _DirectedRelatedContextColumn = New ModelColumn(Of Object, String)("DirectedRelatedContext", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTCONTEXT", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTCONTEXT", "VALUEDB"), "False")}), False)
      Columns.Add(_DirectedRelatedContextColumn)
      ' DirectedRelatedPkey follows the same pattern with the left and right pkey VALUEDB columns,
      ' and the right column again goes with the BACKWARD text "False".
      _DirectedRelatedPkeyColumn = New ModelColumn(Of Object, String)("DirectedRelatedPkey", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
      Columns.Add(_DirectedRelatedPkeyColumn)
      ' DirectedRelatedId is built from exactly the same BACKWARD column and the same two pkey
      ' columns as DirectedRelatedPkey, so for any row the two view columns receive identical
      ' inputs.
      _DirectedRelatedIdColumn = New ModelColumn(Of Object, String)("DirectedRelatedId", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
      Columns.Add(_DirectedRelatedIdColumn)
      ' DirectedRelationText selects between two columns of the relation child instead of
      ' left/right children. VALUE1, tagged DESCBW, is the first argument, and VALUE is paired
      ' with "False".
      _DirectedRelationTextColumn = New ModelColumn(Of Object, String)("DirectedRelationText", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE1"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RELATION", "VALUE"), "False")}), False)
      Columns.Add(_DirectedRelationTextColumn)
      ' DirectedRelatedDescription uses the VALUE (description) columns of the left and right pkey
      ' children, with the right one paired with "False". This is the same arrangement
      ' DirectedRelatedPkey uses over VALUEDB.
      _DirectedRelatedDescriptionColumn = New ModelColumn(Of Object, String)("DirectedRelatedDescription", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUE"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RIGHTPKEY", "VALUE"), "False")}), False)
      Columns.Add(_DirectedRelatedDescriptionColumn)
      ' Backward passes no converter and False as its last argument, the same value the kernel
      ' table gives its BACKWARD column at construction.
      _BackwardColumn = New ModelColumn(Of String, String)("Backward", TRELA.BACKWARDColumn, Nothing, False)
      Columns.Add(_BackwardColumn)
      ' DirectedRelationIcon passes the relation child's VALUE4 (ICOREV) first and pairs VALUE3
      ' (ICOIDX) with "False". It reads the same two columns that IcoIdx and IcoRev expose
      ' directly further down.
      _DirectedRelationIconColumn = New ModelColumn(Of Object, String)("DirectedRelationIcon", TRELA.BACKWARDColumn, New ObroFen.ValueConverter.Generic.SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE4"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(Table.Column("_RELA_RELATION", "VALUE3"), "False")}), False)
      Columns.Add(_DirectedRelationIconColumn)
      ' From here the columns map one-to-one onto child columns without converters, so reading
      ' them shows exactly what the kernel row's _RELA_* setters stored.
      _LeftPkeyColumn = New ModelColumn(Of String, String)("LeftPkey", TLEFTPKEY.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_LeftPkeyColumn)
      _RightPkeyColumn = New ModelColumn(Of String, String)("RightPkey", TRIGHTPKEY.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_RightPkeyColumn)
      _LeftDescriptionColumn = New ModelColumn(Of String, String)("LeftDescription", TLEFTPKEY.VALUEColumn, Nothing, Nothing)
      Columns.Add(_LeftDescriptionColumn)
      _RightDescriptionColumn = New ModelColumn(Of String, String)("RightDescription", TRIGHTPKEY.VALUEColumn, Nothing, Nothing)
      Columns.Add(_RightDescriptionColumn)
      ' RightContext and LeftContext read VALUEDB of the context children; the VALUE1/VALUE2
      ' values those children carry are not mapped into the view.
      _RightContextColumn = New ModelColumn(Of String, String)("RightContext", TRIGHTCONTEXT.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_RightContextColumn)
      _LeftContextColumn = New ModelColumn(Of String, String)("LeftContext", TLEFTCONTEXT.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_LeftContextColumn)
      ' Apart from the BACKWARD-based columns, RelationDescription is the only view column taken
      ' from the kernel row itself, through BEZEICHNUNG.
      _RelationDescriptionColumn = New ModelColumn(Of String, String)("RelationDescription", TRELA.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_RelationDescriptionColumn)
      ' Equal and the four Boolean columns after it read string columns of the relation child
      ' through a StringBooleanConverter, with False as the last argument. The pairing is VALUE5
      ' EQAL, VALUE2 BIDI, VALUE6 UP, VALUE7 DOWN and VALUE8 DIRECT, matching the ColFunction tags
      ' set in _RELA_RELATIONTable.AddColumns.
      _EqualColumn = New ModelColumn(Of Boolean, String)("Equal", TRELATION.VALUE5Column, New ObroFen.ValueConverter.StringBooleanConverter, False)
      Columns.Add(_EqualColumn)
      _RelationBidirectionalColumn = New ModelColumn(Of Boolean, String)("RelationBidirectional", TRELATION.VALUE2Column, New ObroFen.ValueConverter.StringBooleanConverter, False)
      Columns.Add(_RelationBidirectionalColumn)
      _UpColumn = New ModelColumn(Of Boolean, String)("Up", TRELATION.VALUE6Column, New ObroFen.ValueConverter.StringBooleanConverter, False)
      Columns.Add(_UpColumn)
      _DownColumn = New ModelColumn(Of Boolean, String)("Down", TRELATION.VALUE7Column, New ObroFen.ValueConverter.StringBooleanConverter, False)
      Columns.Add(_DownColumn)
      _DirectedColumn = New ModelColumn(Of Boolean, String)("Directed", TRELATION.VALUE8Column, New ObroFen.ValueConverter.StringBooleanConverter, False)
      Columns.Add(_DirectedColumn)
      ' IcoIdx passes 0 and IcoRev below passes 1 as last argument, where the text columns above
      ' pass Nothing. Both keep String as their value type, so no converter is attached to turn
      ' the stored text into a number.
      _IcoIdxColumn = New ModelColumn(Of String, String)("IcoIdx", TRELATION.VALUE3Column, Nothing, 0)
      Columns.Add(_IcoIdxColumn)
      _IcoRevColumn = New ModelColumn(Of String, String)("IcoRev", TRELATION.VALUE4Column, Nothing, 1)
      Columns.Add(_IcoRevColumn)
    End Sub

    ''' <summary>
    ''' The read-only properties below only return the fields filled by CreateColumns. Before that
    ''' method runs, each returns Nothing, and the row view's properties would then hand Nothing to
    ''' the base Get and Set.
    ''' </summary>
    Public ReadOnly Property RelationColumn As ModelColumn(Of String, String)
      Get
        Return _RelationColumn
      End Get
    End Property

    ''' <summary>
    ''' The Object-typed column accessors carry the select-case converters; the row view passes them
    ''' to Get and Set after narrowing them to ModelColumn(Of Object).
    ''' </summary>
    Public ReadOnly Property DirectedRelatedContextColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedContextColumn
      End Get
    End Property

    Public ReadOnly Property DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedPkeyColumn
      End Get
    End Property

    Public ReadOnly Property DirectedRelatedIdColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedIdColumn
      End Get
    End Property

    Public ReadOnly Property DirectedRelationTextColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelationTextColumn
      End Get
    End Property

    Public ReadOnly Property DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedDescriptionColumn
      End Get
    End Property

    ''' <summary>
    ''' BackwardColumn exposes BACKWARD directly, alongside the converted Directed* columns built on
    ''' it.
    ''' </summary>
    Public ReadOnly Property BackwardColumn As ModelColumn(Of String, String)
      Get
        Return _BackwardColumn
      End Get
    End Property

    Public ReadOnly Property DirectedRelationIconColumn As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelationIconColumn
      End Get
    End Property

    Public ReadOnly Property LeftPkeyColumn As ModelColumn(Of String, String)
      Get
        Return _LeftPkeyColumn
      End Get
    End Property

    Public ReadOnly Property RightPkeyColumn As ModelColumn(Of String, String)
      Get
        Return _RightPkeyColumn
      End Get
    End Property

    Public ReadOnly Property LeftDescriptionColumn As ModelColumn(Of String, String)
      Get
        Return _LeftDescriptionColumn
      End Get
    End Property

    Public ReadOnly Property RightDescriptionColumn As ModelColumn(Of String, String)
      Get
        Return _RightDescriptionColumn
      End Get
    End Property

    Public ReadOnly Property RightContextColumn As ModelColumn(Of String, String)
      Get
        Return _RightContextColumn
      End Get
    End Property

    Public ReadOnly Property LeftContextColumn As ModelColumn(Of String, String)
      Get
        Return _LeftContextColumn
      End Get
    End Property

    Public ReadOnly Property RelationDescriptionColumn As ModelColumn(Of String, String)
      Get
        Return _RelationDescriptionColumn
      End Get
    End Property

    ''' <summary>
    ''' The Boolean column accessors are what the Equal, RelationBidirectional, Up, Down and
    ''' Directed row-view properties hand to the base Get and Set.
    ''' </summary>
    Public ReadOnly Property EqualColumn As ModelColumn(Of Boolean, String)
      Get
        Return _EqualColumn
      End Get
    End Property

    Public ReadOnly Property RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
      Get
        Return _RelationBidirectionalColumn
      End Get
    End Property

    Public ReadOnly Property UpColumn As ModelColumn(Of Boolean, String)
      Get
        Return _UpColumn
      End Get
    End Property

    Public ReadOnly Property DownColumn As ModelColumn(Of Boolean, String)
      Get
        Return _DownColumn
      End Get
    End Property

    Public ReadOnly Property DirectedColumn As ModelColumn(Of Boolean, String)
      Get
        Return _DirectedColumn
      End Get
    End Property

    ''' <summary>
    ''' IcoIdxColumn and IcoRevColumn return the String-typed icon columns, whose stored values
    ''' DirectedRelationIconColumn also reads through its converter.
    ''' </summary>
    Public ReadOnly Property IcoIdxColumn As ModelColumn(Of String, String)
      Get
        Return _IcoIdxColumn
      End Get
    End Property

    Public ReadOnly Property IcoRevColumn As ModelColumn(Of String, String)
      Get
        Return _IcoRevColumn
      End Get
    End Property

#Region " RowView "

    ''' <summary>
    ''' Wraps each inner row in a _RELA_RELARowView bound to this view. The CType throws
    ''' InvalidCastException if the base hands over a row of any type other than _RELA_RELARow, so
    ''' this view only works over _RELA_RELA rows.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, not the kernel row type that _RELA_RELATable.RowType returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(_RELA_RELARowView)
      End Get
    End Property

    Partial Public Class _RELA_RELARowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row view over one link. Every property follows one pattern: cast _container to
      ''' _RELA_RELAView, take the matching column, narrow it to the single-type-argument
      ''' ModelColumn form and call the base Get or Set. All value logic, converters included,
      ''' therefore sits in the columns built by CreateColumns, not here.
      ''' </summary>
      <System.ComponentModel.DisplayName("Relation")> _
      Public Property Relation() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RelationColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RelationColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' DirectedRelatedContext and the other Directed* properties are typed Object because their
      ''' columns are. A set hands the value to the base Set with the select-case column, and that
      ''' column's converter decides what happens to it.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelatedContext")> _
      Public Property DirectedRelatedContext() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelatedContextColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelatedContextColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedPkey")> _
      Public Property DirectedRelatedPkey() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedId")> _
      Public Property DirectedRelatedId() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelatedIdColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelatedIdColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelationText")> _
      Public Property DirectedRelationText() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelationTextColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelationTextColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedDescription")> _
      Public Property DirectedRelatedDescription() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      ''' <summary>
      ''' Backward reads and writes the kernel row's BACKWARD text directly; the Directed* columns
      ''' are built on this value.
      ''' </summary>
      <System.ComponentModel.DisplayName("Backward")> _
      Public Property Backward() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).BackwardColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).BackwardColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelationIcon")> _
      Public Property DirectedRelationIcon() As Object
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedRelationIconColumn, ModelColumn(Of Object)))
        End Get
        Set(ByVal value As Object)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedRelationIconColumn, ModelColumn(Of Object)), value)
        End Set
      End Property

      ''' <summary>
      ''' LeftPkey, RightPkey and the description and context properties below go straight to
      ''' child-row columns with no converter in between.
      ''' </summary>
      <System.ComponentModel.DisplayName("LeftPkey")> _
      Public Property LeftPkey() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).LeftPkeyColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).LeftPkeyColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightPkey")> _
      Public Property RightPkey() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RightPkeyColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RightPkeyColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftDescription")> _
      Public Property LeftDescription() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).LeftDescriptionColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).LeftDescriptionColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightDescription")> _
      Public Property RightDescription() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RightDescriptionColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RightDescriptionColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightContext")> _
      Public Property RightContext() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RightContextColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RightContextColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftContext")> _
      Public Property LeftContext() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).LeftContextColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).LeftContextColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' RelationDescription maps to the kernel row's BEZEICHNUNG column.
      ''' </summary>
      <System.ComponentModel.DisplayName("RelationDescription")> _
      Public Property RelationDescription() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RelationDescriptionColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RelationDescriptionColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The remaining properties carry an empty DisplayName. An empty name equals
      ''' DisplayNameAttribute.Default, so component-model descriptors fall back to the property
      ''' name as caption.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property Equal() As Boolean
        Get
          ' The value comes back as Boolean through the StringBooleanConverter on VALUE5 of the
          ' relation child.
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).EqualColumn, ModelColumn(Of Boolean)))
        End Get
        Set(ByVal value As Boolean)
          ' Setting writes back into the VALUE5 string of the relation child. The relation setter
          ' later clears that string whenever the relation value changes.
          MyBase.Set(CType(CType(_container, _RELA_RELAView).EqualColumn, ModelColumn(Of Boolean)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property RelationBidirectional() As Boolean
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).RelationBidirectionalColumn, ModelColumn(Of Boolean)))
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).RelationBidirectionalColumn, ModelColumn(Of Boolean)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Up() As Boolean
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).UpColumn, ModelColumn(Of Boolean)))
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).UpColumn, ModelColumn(Of Boolean)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Down() As Boolean
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DownColumn, ModelColumn(Of Boolean)))
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DownColumn, ModelColumn(Of Boolean)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Directed() As Boolean
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).DirectedColumn, ModelColumn(Of Boolean)))
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).DirectedColumn, ModelColumn(Of Boolean)), value)
        End Set
      End Property

      ''' <summary>
      ''' IcoIdx and IcoRev are plain String properties over VALUE3 and VALUE4 of the relation
      ''' child, cleared together with the other relation values when the relation changes.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property IcoIdx() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).IcoIdxColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).IcoIdxColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property IcoRev() As String
        Get
          Return MyBase.Get(CType(CType(_container, _RELA_RELAView).IcoRevColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(CType(_container, _RELA_RELAView).IcoRevColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class

#End Region

#Region " _RELA_RELA "

    ''' <summary>
    ''' Kernel table of links, one row per link, with PKEY as key plus BEZEICHNUNG, BACKWARD and
    ''' REFPKEY. Its child tables hold the per-link relation, key, context and user-data values,
    ''' each joined back through the child's REFPKEY. TableKind reports Kernel here, while every
    ''' child table reports Relation.
    ''' </summary>
    Public Class _RELA_RELATable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, and each child stores its value in REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      ''' <summary>
      ''' BACKWARD is string-typed but gets False as its second constructor argument, unlike the
      ''' other columns, which pass Nothing.
      ''' </summary>
      Public ReadOnly BACKWARDColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Bare constructor used by Clone. It adds the four columns and runs InitClass but creates
      ''' neither child tables nor relations, so a table built this way has no children to look up.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELA")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BACKWARDColumn = New ModelColumn(Of String)("BACKWARD", False)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor under an LKOS table, where order matters. Columns come first, then
      ''' CreateChildTables, then the relations, because each CreateRelation call looks up a child's
      ''' REFPKEY column by table name and that table has to exist first. InitClass runs last, over
      ''' the finished structure.
      ''' </summary>
      Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
        MyBase.New("_RELA_RELA", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BACKWARDColumn = New ModelColumn(Of String)("BACKWARD", False)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        AddColumns()
        CreateChildTables()
        ' Each call joins this table's PKEY to one child's REFPKEY, seven in all, one per child
        ' created in CreateChildTables. The relation names are the child table names without their
        ' leading underscore.
        CreateRelation("RELA_USERDATAENIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("RELA_USERDATZUIDBER", Columns.Column("PKEY"), Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("RELA_LEFTCONTEXT", Columns.Column("PKEY"), Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
        CreateRelation("RELA_LEFTPKEY", Columns.Column("PKEY"), Column("_RELA_LEFTPKEY", "REFPKEY"), True)
        CreateRelation("RELA_RELATION", Columns.Column("PKEY"), Column("_RELA_RELATION", "REFPKEY"), True)
        CreateRelation("RELA_RIGHTCONTEXT", Columns.Column("PKEY"), Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
        CreateRelation("RELA_RIGHTPKEY", Columns.Column("PKEY"), Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor, so the copy starts with the four columns but
      ''' without children or relations; InitClone does the rest of the copying.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELATable)
      End Function


      ''' <summary>
      ''' Registers the four column objects; both constructors call it once, right after creating
      ''' them and before anything looks columns up.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BACKWARDColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Creates the seven child tables, each given Me as parent. The locals are not kept. Later
      ''' code reaches the children by name, through Column(...), _tables.Value and
      ''' GetSafeChildTableProperties. The method is Overridable, but the relations created after it
      ''' in the constructor still name all seven children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tUSERDATAENIDBER As New _RELA_USERDATAENIDBERTable(Me)
        Dim tUSERDATZUIDBER As New _RELA_USERDATZUIDBERTable(Me)
        Dim tLEFTCONTEXT As New _RELA_LEFTCONTEXTTable(Me)
        Dim tLEFTPKEY As New _RELA_LEFTPKEYTable(Me)
        Dim tRELATION As New _RELA_RELATIONTable(Me)
        Dim tRIGHTCONTEXT As New _RELA_RIGHTCONTEXTTable(Me)
        Dim tRIGHTPKEY As New _RELA_RIGHTPKEYTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor from the runtime type of parentRow. With no parent it returns a
      ''' top-level view over this table. The four known row types, tested in this order, each give
      ''' a nested view scoped by parentRelation. Any other row type falls through to the base
      ''' CreateView.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New _RELA_RELAView(Me)
        Else
          If TypeOf parentRow Is LKOSView.LKOSRowView Then Return New _RELA_RELAView(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
          If TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then Return New _RELA_RELAView(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
          If TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
          If TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
        End If

        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Sets the primary key column to the row's RowIdentifier as each row is created, so a new
      ''' link row has a key before anything else is filled.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every new link row goes through InitRow. The child accessors of the kernel row depend on
      ''' PKEY being set, because they look up children by it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RELARow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_RELARow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this as the kernel table; every child table returns Relation.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Kernel
        End Get
      End Property

      ''' <summary>
      ''' One link row. Its own four properties read and write the kernel columns. For each of the
      ''' seven children the regions below add a get-or-create accessor for the child row, a
      ''' property for its VALUEDB and a read-only _DESC for its VALUE.
      ''' </summary>
      Public Class _RELA_RELARow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RELATable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Changing PKEY after children exist detaches them. Child lookup filters on REFPKEY equal
        ''' to the current PKEY, so the old children no longer match and the next access creates new
        ''' ones.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RELATable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return [Get](CType(_container, _RELA_RELATable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' BACKWARD is stored text; the view's Directed* columns are built on this column.
        ''' </summary>
        Public Property BACKWARD() As String
          Get
            Return [Get](CType(_container, _RELA_RELATable).BACKWARDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATable).BACKWARDColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RELATable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATable).REFPKEYColumn, value)
          End Set
        End Property


#Region " _RELA_USERDATAENIDBER "

        ''' <summary>
        ''' Returns the link's _RELA_USERDATAENIDBER child, creating it on first access. The child
        ''' table is fetched by name, and its REFPKEY index then yields the rows whose REFPKEY
        ''' equals this row's PKEY. Reading this property can therefore add a row to the child
        ''' table.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
          Get
            Dim result As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
            Dim table As _RELA_RELAView._RELA_USERDATAENIDBERTable = CType(GetSafeChildTableProperties("_RELA_USERDATAENIDBER"), _RELA_RELAView._RELA_USERDATAENIDBERTable)
            ' The index lookup keys on the current PKEY, so the result depends on PKEY being set,
            ' which InitRow does for every new link row.
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            ' With no child yet, it creates one with NewRow, replaces the key InitRow gave it with
            ' a fresh GUID in "N" form (32 hex digits, no hyphens), points REFPKEY at this link
            ' and adds the row. REFPKEY is filled before AddRow, so the row joins the table
            ' already linked and the next call finds it through the same index.
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              ' With one or more matches, only the first is used; any further rows with the same
              ' REFPKEY are never returned by this accessor.
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reading goes through the get-or-create accessor, so even a read adds a child row when
        ''' none exists yet.
        ''' </summary>
        Public Property _RELA_USERDATAENIDBER() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATAENIDBER_Row
              ' Writes only when Compare.String finds the values different, so assigning the
              ' current value leaves the row untouched. On a change VALUE receives the same text
              ' as VALUEDB, and the ID columns of this child are not touched.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description of the child, read from VALUE. After a write through the setter above it
        ''' equals VALUEDB until VALUE is changed by other code. Like the getter, it creates the
        ''' child row if it is missing.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_USERDATZUIDBER "

        ''' <summary>
        ''' Same get-or-create pattern for the _RELA_USERDATZUIDBER child: index lookup on REFPKEY,
        ''' first match returned, otherwise a new row with a GUID key added.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
          Get
            Dim result As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
            Dim table As _RELA_RELAView._RELA_USERDATZUIDBERTable = CType(GetSafeChildTableProperties("_RELA_USERDATZUIDBER"), _RELA_RELAView._RELA_USERDATZUIDBERTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' The setter writes VALUEDB and VALUE together, and only on a real change; no other column
        ''' of this child is reset.
        ''' </summary>
        Public Property _RELA_USERDATZUIDBER() As String
          Get
            Return _RELA_USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATZUIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' _DESC reads VALUE, creating the child row first if needed.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As String
          Get
            Return _RELA_USERDATZUIDBER_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_LEFTCONTEXT "

        ''' <summary>
        ''' Get-or-create for the left context child. The view's LeftContext and the
        ''' DirectedRelatedContext converter read the same child through its table's VALUEDB column.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
          Get
            Dim result As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
            Dim table As _RELA_RELAView._RELA_LEFTCONTEXTTable = CType(GetSafeChildTableProperties("_RELA_LEFTCONTEXT"), _RELA_RELAView._RELA_LEFTCONTEXTTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' For example, take a left context "A" with VALUE1 and VALUE2 filled. Assigning "A" again
        ''' changes nothing. Assigning "B" leaves VALUEDB and VALUE at "B" and both tags at Nothing.
        ''' </summary>
        Public Property _RELA_LEFTCONTEXT() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_LEFTCONTEXT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' A new context clears VALUE1 ("GALBETO") and VALUE2 ("QMODE"), so values held for
                ' the old context are not left paired with the new one. They stay Nothing until
                ' refilled.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE of the left context child, creating the child if it is absent.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_LEFTPKEY "

        ''' <summary>
        ''' Get-or-create for the left key child. Its VALUEDB and VALUE feed LeftPkey and
        ''' LeftDescription, and they also feed the left side of the DirectedRelatedPkey,
        ''' DirectedRelatedId and DirectedRelatedDescription converters.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
          Get
            Dim result As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
            Dim table As _RELA_RELAView._RELA_LEFTPKEYTable = CType(GetSafeChildTableProperties("_RELA_LEFTPKEY"), _RELA_RELAView._RELA_LEFTPKEYTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Setting the left key copies the same text into VALUE, so LeftDescription shows the key
        ''' text until a description is stored in VALUE by other code.
        ''' </summary>
        Public Property _RELA_LEFTPKEY() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_LEFTPKEY_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Left-key description, read from VALUE through the get-or-create accessor.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_DESC() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_RELATION "

        ''' <summary>
        ''' Get-or-create for the relation child. Its VALUEDB is the view's Relation, and its VALUE1
        ''' to VALUE8 feed the Boolean, icon and DirectedRelationText columns.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
          Get
            Dim result As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
            Dim table As _RELA_RELAView._RELA_RELATIONTable = CType(GetSafeChildTableProperties("_RELA_RELATION"), _RELA_RELAView._RELA_RELATIONTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' A changed relation resets every derived value of the relation child, not just the text.
        ''' </summary>
        Public Property _RELA_RELATION() As String
          Get
            Return _RELA_RELATION_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RELATION_Row
              ' For example, take relation "X" with VALUE3 holding "2". Assigning "Y" leaves
              ' VALUEDB and VALUE at "Y" and VALUE1 through VALUE8 at Nothing, so IcoIdx, the
              ' Boolean columns and the two relation-based Directed* columns lose their old
              ' inputs. Assigning "X" again, or a value Compare.String treats as equal, clears
              ' nothing.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' All eight derived values are dropped so none stays paired with the new relation;
                ' each remains Nothing until refilled.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Relation description, read from VALUE; the setter above makes it equal to the relation
        ''' text on every change.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_DESC() As String
          Get
            Return _RELA_RELATION_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_RIGHTCONTEXT "

        ''' <summary>
        ''' Get-or-create for the right context child, using the same lookup and creation steps as
        ''' the left one.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
          Get
            Dim result As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
            Dim table As _RELA_RELAView._RELA_RIGHTCONTEXTTable = CType(GetSafeChildTableProperties("_RELA_RIGHTCONTEXT"), _RELA_RELAView._RELA_RIGHTCONTEXTTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' This setter mirrors the left-context one, including the reset of the tag columns on a
        ''' change.
        ''' </summary>
        Public Property _RELA_RIGHTCONTEXT() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RIGHTCONTEXT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' VALUE1 and VALUE2 here are the GALBETO and QMODE columns of the right context
                ' table; only a real change of context reaches these lines.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Right context description, read from VALUE through the get-or-create accessor.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUE
          End Get
        End Property

#End Region

#Region " _RELA_RIGHTPKEY "

        ''' <summary>
        ''' Get-or-create for the right key child. It is the source of RightPkey and
        ''' RightDescription, and it is the column in the key-based Directed* converters that is
        ''' paired with BACKWARD "False".
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
          Get
            Dim result As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
            Dim table As _RELA_RELAView._RELA_RIGHTPKEYTable = CType(GetSafeChildTableProperties("_RELA_RIGHTPKEY"), _RELA_RELAView._RELA_RIGHTPKEYTable)
            Dim filteredRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
            If filteredRows.Count = 0 Then
              result = CType(table.NewRow, _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            Else
              result = CType(filteredRows.Item(0), _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Works like the left key setter: on a change VALUEDB and VALUE take the same text, and
        ''' nothing else is reset.
        ''' </summary>
        Public Property _RELA_RIGHTPKEY() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RIGHTPKEY_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Right-key description, read from VALUE; reading it creates the child row if needed.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUE
          End Get
        End Property

#End Region
      End Class
    End Class
#End Region

#Region " _RELA_RELATION "

    ''' <summary>
    ''' Child table holding the relation value of a link, with VALUEDB and VALUE for the relation
    ''' itself and VALUE1 to VALUE8 for values derived from it. Its rows point to a link row through
    ''' REFPKEY and are created by the kernel row's _RELA_RELATION_Row accessor.
    ''' </summary>
    Public Class _RELA_RELATIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are declared and added, but none of the
      ''' kernel row accessors or view columns here read or write them.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE8 get ColFunction tags in AddColumns. The view maps VALUE1 and
      ''' VALUE3/VALUE4 into Directed* columns and the others into Boolean or icon columns.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ModelColumn(Of String)
      Public ReadOnly VALUE8Column As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor used by Clone; it builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELATION")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used under a kernel table. It builds the same sixteen columns as the protected
      ''' one and differs only in passing the parent to the base.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_RELATION", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone builds its copy with the protected constructor, so the copy starts without a parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELATIONTable)
      End Function


      ''' <summary>
      ''' Adds the columns in declaration order and tags VALUE1 to VALUE8 with a ColFunction
      ''' extended property right after each Add. The tag strings are stored as given; nothing here
      ''' interprets them.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' DESCBW marks VALUE1, the first argument of the view's DirectedRelationText converter.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        ' ICOIDX and ICOREV mark the two columns behind the view's IcoIdx, IcoRev and
        ' DirectedRelationIcon.
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        ' EQAL, UP, DOWN and DIRECT mark the columns behind Equal, Up, Down and Directed; BIDI
        ' above marks RelationBidirectional.
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

      ''' <summary>
      ''' Keys a new relation row with its RowIdentifier; for rows it creates, the kernel row's
      ''' accessor then overwrites PKEY with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RELATIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_RELATIONRow)
        End Get
      End Property

      ''' <summary>
      ''' Reported as Relation, like every child table of the kernel table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row over the relation table. Each property casts _container to _RELA_RELATIONTable
      ''' and reads or writes the matching column through the base [Get]/[Set], so the row only
      ''' works inside that table.
      ''' </summary>
      Public Class _RELA_RELATIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RELATIONTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning link row. Changing it moves the row to another link
        ''' as far as the kernel row's index lookup is concerned.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_RELATIONTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB and VALUE are written together by the kernel row's _RELA_RELATION setter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE8 are reset to Nothing by that setter whenever the relation value
        ''' changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return [Get](CType(_container, _RELA_RELATIONTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RELATIONTable).VALUE8Column, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_USERDATAENIDBER "

    ''' <summary>
    ''' Child table for one of the two user-data values of a link. Besides the VALUE columns it has
    ''' a parallel set of ID columns. The kernel row's property writes only VALUEDB and VALUE here,
    ''' and the view reads none of this table.
    ''' </summary>
    Public Class _RELA_USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the one Integer column, with 0 as its second argument; every other column is String
      ''' with Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor used by Clone; it builds the thirteen columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Parent-aware constructor, called from the kernel table's CreateChildTables. It has the
      ''' same columns and creates no relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor, so the copy has no parent.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_USERDATAENIDBERTable)
      End Function


      ''' <summary>
      ''' Registers the columns in declaration order; unlike the relation and context tables, it
      ''' sets no ColFunction tags.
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
      ''' New rows are keyed by RowIdentifier, which is replaced by a GUID when the kernel row's
      ''' accessor creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties cast _container to _RELA_USERDATAENIDBERTable, so the row
      ''' belongs to that table.
      ''' </summary>
      Public Class _RELA_USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY links the row to its link row's PKEY; the kernel accessor finds the row only
        ''' through this value.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB are reached only through these properties;
        ''' the kernel row's setter leaves them as they are.
        ''' </summary>
        Public Property ID() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what the kernel row's _RELA_USERDATAENIDBER property returns and compares
        ''' against on write.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_USERDATZUIDBER "

    ''' <summary>
    ''' Second user-data child table, column for column the same as _RELA_USERDATAENIDBERTable and
    ''' used the same way through the kernel row's _RELA_USERDATZUIDBER accessors.
    ''' </summary>
    Public Class _RELA_USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor for Clone; it builds the columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used under the kernel table by CreateChildTables.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_USERDATZUIDBERTable)
      End Function


      ''' <summary>
      ''' Adds the same thirteen columns in the same order as the other user-data table, without
      ''' ColFunction tags.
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
      ''' RowIdentifier becomes the initial key, which is overwritten by a GUID on rows the kernel
      ''' accessor adds.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      Public Class _RELA_USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY is the join to the kernel row's PKEY.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value the kernel row's _RELA_USERDATZUIDBER property reads and, on a
        ''' change, writes together with VALUE.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_LEFTCONTEXT "

    ''' <summary>
    ''' Left context row of a link. VALUE1 and VALUE2 carry the "GALBETO" and "QMODE" tags, and the
    ''' link row's setter clears both when the context changes.
    ''' </summary>
    Public Class _RELA_LEFTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 and VALUE2 are the extra columns that set the context tables apart from the key
      ''' tables.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor for Clone; it builds the columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTCONTEXT")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CreateChildTables. It builds the same ten columns and passes the
      ''' kernel table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_LEFTCONTEXT", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_LEFTCONTEXTTable)
      End Function


      ''' <summary>
      ''' Each of the two tags is attached right after its column is added.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      ''' <summary>
      ''' The initial key comes from RowIdentifier and is replaced by a GUID when the kernel row's
      ''' accessor creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTCONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_LEFTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row over the left context table; its properties cast _container to
      ''' _RELA_LEFTCONTEXTTable.
      ''' </summary>
      Public Class _RELA_LEFTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_LEFTCONTEXTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the left context itself; the view's LeftContext and DirectedRelatedContext
        ''' read it.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Nothing in the view reads VALUE1 or VALUE2; only the kernel row's setter touches them,
        ''' to clear them.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_LEFTPKEY "

    ''' <summary>
    ''' Child table holding the left key of a link, with VALUEDB as the key and VALUE as its
    ''' description. It has the eight common child columns and no VALUE1/VALUE2.
    ''' </summary>
    Public Class _RELA_LEFTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor for Clone; it builds the columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTPKEY")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CreateChildTables, with the kernel table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_LEFTPKEY", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_LEFTPKEYTable)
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
      ''' The initial key comes from RowIdentifier and is overwritten by a GUID on rows the kernel
      ''' accessor adds.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_LEFTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row over the left key table; its properties cast _container to _RELA_LEFTPKEYTable.
      ''' </summary>
      Public Class _RELA_LEFTPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_LEFTPKEYTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_LEFTPKEYTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the description shown as LeftDescription and used on the left side of
        ''' DirectedRelatedDescription. The kernel setter fills it with the key text on each change.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the key shown as LeftPkey and read by the DirectedRelatedPkey and
        ''' DirectedRelatedId converters.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_LEFTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_LEFTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_RIGHTPKEY "

    ''' <summary>
    ''' Right-hand counterpart of the left key table, with the same eight columns. Its values are
    ''' the ones the Directed* converters pair with BACKWARD "False".
    ''' </summary>
    Public Class _RELA_RIGHTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor for Clone; it builds the columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTPKEY")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CreateChildTables, with the kernel table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_RIGHTPKEY", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RIGHTPKEYTable)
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
      ''' The initial key comes from RowIdentifier and is overwritten by a GUID on rows the kernel
      ''' accessor adds.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_RIGHTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row over the right key table; its properties cast _container to
      ''' _RELA_RIGHTPKEYTable.
      ''' </summary>
      Public Class _RELA_RIGHTPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RIGHTPKEYTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is shown as RightDescription and paired with "False" in the
        ''' DirectedRelatedDescription converter.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is shown as RightPkey and paired with "False" in the DirectedRelatedPkey and
        ''' DirectedRelatedId converters.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class
    End Class
#End Region

#Region " _RELA_RIGHTCONTEXT "

    ''' <summary>
    ''' Right context child table, column for column the same as the left context table. It includes
    ''' the GALBETO and QMODE tags on VALUE1 and VALUE2, which the kernel setter clears on a change
    ''' of context.
    ''' </summary>
    Public Class _RELA_RIGHTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

      ''' <summary>
      ''' Protected constructor for Clone; it builds the columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTCONTEXT")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by CreateChildTables, with the kernel table as parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        MyBase.New("_RELA_RIGHTCONTEXT", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RIGHTCONTEXTTable)
      End Function


      ''' <summary>
      ''' Adds the same ten columns and the same two tags as the left context table, in the same
      ''' order.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      ''' <summary>
      ''' The initial key comes from RowIdentifier and is overwritten by a GUID on rows the kernel
      ''' accessor adds.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTCONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(_RELA_RIGHTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Relation
        End Get
      End Property

      ''' <summary>
      ''' Typed row over the right context table; its properties cast _container to
      ''' _RELA_RIGHTCONTEXTTable.
      ''' </summary>
      Public Class _RELA_RIGHTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As _RELA_RIGHTCONTEXTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the right context shown as RightContext and paired with "False" in the
        ''' DirectedRelatedContext converter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 are read by nothing in the view and are set to Nothing by the kernel
        ''' row's _RELA_RIGHTCONTEXT setter on each change of context.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return [Get](CType(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property


      End Class
    End Class
#End Region

  End Class

End Namespace
