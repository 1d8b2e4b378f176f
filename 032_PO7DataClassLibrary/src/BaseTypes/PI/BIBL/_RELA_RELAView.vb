Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PI.BIBL
  Partial Public Class _RELA_RELAView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column members definitions"
    ''' <summary>
    ''' Each of these fields is assigned once, in CreateColumns, and is then handed out unchanged by
    ''' the read-only property of the same name further down. Until CreateColumns has run, every
    ''' field is Nothing, and a row view accessor that fetches its column through one of those
    ''' properties would pass Nothing to Get or Set. The first type argument is the type callers
    ''' read and write. It is String, Boolean or Object here, while the second type argument is
    ''' String for every field in the list.
    ''' </summary>
    Protected _RelationDescriptionColumn As ModelColumn(Of String, String)
    Protected _LeftContextColumn As ModelColumn(Of String, String)
    Protected _LeftDescriptionColumn As ModelColumn(Of String, String)
    Protected _LeftPkeyColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These field names carry two leading underscores because the public properties that return
    ''' them already start with one, for example _RELA_RELATION_VALUEColumn. Visual Basic names are
    ''' case-insensitive, and a field cannot share its name with a property of the same class. So
    ''' the backing field needs a spelling of its own, and the extra underscore is that spelling.
    ''' </summary>
    Protected __RELA_RELATION_VALUEColumn As ModelColumn(Of String, String)
    Protected __RELA_RELATION_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Callers see a Boolean, but the source is VALUE2, a string column of the relation table. The
    ''' converter given in CreateColumns sits between the two, so every read and write of this
    ''' column depends on that converter's handling of the stored text.
    ''' </summary>
    Protected _RelationBidirectionalColumn As ModelColumn(Of Boolean, String)
    Protected __RELA_RELATION_VALUE3Column As ModelColumn(Of String, String)
    Protected __RELA_RELATION_VALUE4Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Equal, Up and Down are three separate Boolean flags read from three separate string columns.
    ''' No code in this class keeps them mutually exclusive, so more than one of them can read True
    ''' for the same link at the same time.
    ''' </summary>
    Protected _EqualColumn As ModelColumn(Of Boolean, String)
    Protected _UpColumn As ModelColumn(Of Boolean, String)
    Protected _DownColumn As ModelColumn(Of Boolean, String)
    Protected _RelationColumn As ModelColumn(Of String, String)
    Protected _RightContextColumn As ModelColumn(Of String, String)
    Protected _RightDescriptionColumn As ModelColumn(Of String, String)
    Protected _RightPkeyColumn As ModelColumn(Of String, String)
    Protected _BackwardColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Six fields are typed Object: DirectedRelatedContext, DirectedRelatedDescription,
    ''' DirectedRelatedPkey, DirectedRelationIcon, DirectedRelationText and, further down,
    ''' DirectedRelatedId. Each one draws its value from one of two source columns, chosen by the
    ''' text in BACKWARD. The row view exposes all six as Object as well.
    ''' </summary>
    Protected _DirectedRelatedContextColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelationIconColumn As ModelColumn(Of Object, String)
    Protected _DirectedRelationTextColumn As ModelColumn(Of Object, String)
    ''' <summary>
    ''' This field shares the Directed prefix, but it is a plain Boolean over VALUE8 of the relation
    ''' row. It is not bound to BACKWARD, unlike the Object-typed directed fields declared above it.
    ''' </summary>
    Protected _DirectedColumn As ModelColumn(Of Boolean, String)
    ''' <summary>
    ''' The two uid fields read VALUE1 of the right and left key tables. They are separate from
    ''' RightPkey and LeftPkey, which read VALUEDB of the same two tables, so a key and its uid can
    ''' be changed independently through the view.
    ''' </summary>
    Protected _RightUidColumn As ModelColumn(Of String, String)
    Protected _LeftUidColumn As ModelColumn(Of String, String)
    Protected _DirectedRelatedIdColumn As ModelColumn(Of Object, String)
#End Region


#Region "Constructor for parent tables"

    ''' <summary>
    ''' The view over the whole table, the one CreateView returns when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As _RELA_RELATable)
      ' The view is given the same name that the table class passes to its own base. CreateColumns
      ' then fetches the main table out of _tables under that same "_RELA_RELA" key.
      MyBase.New("_RELA_RELA", mt)
    End Sub

#End Region

#Region "Constructors for related rows"

    ''' <summary>
    ''' Views of the links under one parent row. The four parent types here are the ones CreateView
    ''' tests for, and a new parent type needs both a constructor and a branch there.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
      ' All four related-row constructors pass the same view name and differ only in the static
      ' type of parentRow. Each DirectCast in CreateView therefore selects its overload at compile
      ' time.
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This overload takes the table row itself rather than a row view of it. CreateView tests for
    ''' both forms of a BIBL row, so either form can serve as the parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent here is a row view of this same _RELA_RELA view. A link view can therefore be
    ''' built under a link row, and the relation that led to that row is passed along with it.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' This is the plain-row counterpart of the constructor above. It serves a _RELA_RELARow that
    ''' is not wrapped in a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

#End Region

#Region "CreateColumns functions"

    ''' <summary>
    ''' Every view column is built from the column fields that tt through tt5 expose. Each field is
    ''' assigned and then immediately added to MyBase.Columns, so the instance held in the field is
    ''' the one in the collection. The row view later passes that same instance to Get and Set
    ''' through the view's typed properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The tables are fetched by string key, and each key must equal the name that the child
      ' table's constructor passes to its base. The entries exist only when the underlying table
      ' was built through the constructor that calls CreateChildTables. CType throws
      ' InvalidCastException if an entry holds another table type.
      Dim tt As _RELA_RELAView._RELA_RELATable = CType(MyBase._tables.Value("_RELA_RELA"),_RELA_RELAView._RELA_RELATable)
      ' tt1 to tt5 are the five child tables this view reads: left context, left key, relation,
      ' right context and right key. The two child tables whose names begin with _RELA_USERDAT are
      ' never fetched here. None of their columns appears in the view, so their values are
      ' reachable only through the properties of _RELA_RELARow.
      Dim tt1 As _RELA_RELAView._RELA_LEFTCONTEXTTable = CType(MyBase._tables.Value("_RELA_LEFTCONTEXT"),_RELA_RELAView._RELA_LEFTCONTEXTTable)
      Dim tt2 As _RELA_RELAView._RELA_LEFTPKEYTable = CType(MyBase._tables.Value("_RELA_LEFTPKEY"),_RELA_RELAView._RELA_LEFTPKEYTable)
      Dim tt3 As _RELA_RELAView._RELA_RELATIONTable = CType(MyBase._tables.Value("_RELA_RELATION"),_RELA_RELAView._RELA_RELATIONTable)
      Dim tt4 As _RELA_RELAView._RELA_RIGHTCONTEXTTable = CType(MyBase._tables.Value("_RELA_RIGHTCONTEXT"),_RELA_RELAView._RELA_RIGHTCONTEXTTable)
      Dim tt5 As _RELA_RELAView._RELA_RIGHTPKEYTable = CType(MyBase._tables.Value("_RELA_RIGHTPKEY"),_RELA_RELAView._RELA_RIGHTPKEYTable)

      ' RelationDescription reads BEZEICHNUNG of the main row. The relation's own description is
      ' the separate _RELA_RELATION_VALUE column, so the two can differ.
      _RelationDescriptionColumn = New ModelColumn(Of String, String)("RelationDescription", tt.BEZEICHNUNGColumn, Nothing, Nothing)
      MyBase.Columns.Add(_RelationDescriptionColumn)
      ' LeftContext shows only the key of the left context row, its VALUEDB. The VALUE, VALUE1 and
      ' VALUE2 columns of that table have no view column of their own in this method.
      _LeftContextColumn = New ModelColumn(Of String, String)("LeftContext", tt1.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_LeftContextColumn)
      ' LeftDescription and LeftPkey both come from the left key table, VALUE and VALUEDB
      ' respectively. The _RELA_LEFTPKEY setter writes the same string into both, so they differ
      ' only once VALUE is filled by other means.
      _LeftDescriptionColumn = New ModelColumn(Of String, String)("LeftDescription", tt2.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_LeftDescriptionColumn)
      _LeftPkeyColumn = New ModelColumn(Of String, String)("LeftPkey", tt2.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_LeftPkeyColumn)
      ' VALUE of the relation row is the forward relation text. VALUE1 is the backward text
      ' (tagged DESCBW), and the two are combined by BACKWARD in DirectedRelationText.
      __RELA_RELATION_VALUEColumn = New ModelColumn(Of String, String)("_RELA_RELATION_VALUE", tt3.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(__RELA_RELATION_VALUEColumn)
      __RELA_RELATION_VALUE1Column = New ModelColumn(Of String, String)("_RELA_RELATION_VALUE1", tt3.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(__RELA_RELATION_VALUE1Column)
      ' VALUE2 (tagged BIDI) is stored as a string and exposed as a Boolean through
      ' StringBooleanConverter, with False as the default. The relation key setter clears VALUE2,
      ' so this flag must be written after the relation key.
      _RelationBidirectionalColumn = New ModelColumn(Of Boolean, String)("RelationBidirectional", tt3.VALUE2Column, new StringBooleanConverter, False)
      MyBase.Columns.Add(_RelationBidirectionalColumn)
      ' VALUE3 and VALUE4 (tagged ICOIDX and ICOREV) are also exposed here as plain text. They
      ' exist apart from the Object-typed DirectedRelationIcon further down, which chooses between
      ' the same two columns.
      __RELA_RELATION_VALUE3Column = New ModelColumn(Of String, String)("_RELA_RELATION_VALUE3", tt3.VALUE3Column, Nothing, Nothing)
      MyBase.Columns.Add(__RELA_RELATION_VALUE3Column)
      __RELA_RELATION_VALUE4Column = New ModelColumn(Of String, String)("_RELA_RELATION_VALUE4", tt3.VALUE4Column, Nothing, Nothing)
      MyBase.Columns.Add(__RELA_RELATION_VALUE4Column)
      ' Equal, Up and Down read VALUE5, VALUE6 and VALUE7 (tagged EQAL, UP and DOWN) as strings
      ' through StringBooleanConverter, with False as the default. All three are cleared by a
      ' change of the relation key.
      _EqualColumn = New ModelColumn(Of Boolean, String)("Equal", tt3.VALUE5Column, new StringBooleanConverter, False)
      MyBase.Columns.Add(_EqualColumn)
      _UpColumn = New ModelColumn(Of Boolean, String)("Up", tt3.VALUE6Column, new StringBooleanConverter, False)
      MyBase.Columns.Add(_UpColumn)
      _DownColumn = New ModelColumn(Of Boolean, String)("Down", tt3.VALUE7Column, new StringBooleanConverter, False)
      MyBase.Columns.Add(_DownColumn)
      ' Relation is the relation key (VALUEDB). The relation setter compares against this column
      ' and, on change, clears VALUE1 through VALUE8.
      _RelationColumn = New ModelColumn(Of String, String)("Relation", tt3.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_RelationColumn)
      ' Mirrors LeftContext, against the right context table's VALUEDB.
      _RightContextColumn = New ModelColumn(Of String, String)("RightContext", tt4.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_RightContextColumn)
      ' RightDescription and RightPkey mirror LeftDescription and LeftPkey, but they read tt5, the
      ' right key table. RightDescription reads its VALUE column and RightPkey reads its VALUEDB
      ' column.
      _RightDescriptionColumn = New ModelColumn(Of String, String)("RightDescription", tt5.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_RightDescriptionColumn)
      _RightPkeyColumn = New ModelColumn(Of String, String)("RightPkey", tt5.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_RightPkeyColumn)
      ' Backward exposes BACKWARD as plain text with default False. The five directed columns and
      ' this one are all bound to the same BACKWARD source column, and they test it against the
      ' text "False".
      _BackwardColumn = New ModelColumn(Of String, String)("Backward", tt.BACKWARDColumn, Nothing, False)
      MyBase.Columns.Add(_BackwardColumn)
      ' DirectedRelatedContext is bound to BACKWARD, not to either context column. The
      ' SelectCaseConverter gets the left context's VALUEDB as its first argument and the right
      ' context's VALUEDB paired with the key "False". That key is a string, not a Boolean, so
      ' which side is shown depends on the exact text stored in BACKWARD.
      _DirectedRelatedContextColumn = New ModelColumn(Of Object, String)("DirectedRelatedContext", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_LEFTCONTEXT","VALUEDB"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RIGHTCONTEXT","VALUEDB"),  "False")}), False)
      ' The directed columns name their two candidates through MyBase.Table.Column, with a table
      ' name and a column name given as strings, instead of through the typed fields of tt1 to
      ' tt5. Renaming a child table or one of its VALUE columns therefore means changing these
      ' strings as well. The compiler does not check string literals against the tables.
      MyBase.Columns.Add(_DirectedRelatedContextColumn)
      ' Same layout as DirectedRelatedContext: the left side goes in the first argument and the
      ' right side is paired with "False". All five directed columns must keep each side in the
      ' same slot. If one is swapped, a single row shows the description of one record next to the
      ' context or key of the other.
      _DirectedRelatedDescriptionColumn = New ModelColumn(Of Object, String)("DirectedRelatedDescription", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_LEFTPKEY","VALUE"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RIGHTPKEY","VALUE"),  "False")}), False)
      MyBase.Columns.Add(_DirectedRelatedDescriptionColumn)
      ' Same left and right layout as the other directed columns. Here it picks between the two
      ' VALUEDB keys, so a caller following this column to the related record reaches the side
      ' chosen by BACKWARD.
      _DirectedRelatedPkeyColumn = New ModelColumn(Of Object, String)("DirectedRelatedPkey", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_LEFTPKEY","VALUEDB"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RIGHTPKEY","VALUEDB"),  "False")}), False)
      ' Worked example: the left key row holds VALUEDB "A" and the right key row holds "B". The
      ' pair keyed "False" names _RELA_RIGHTPKEY.VALUEDB, so a BACKWARD of exactly "False" matches
      ' that pair, which points at "B". The first argument names _RELA_LEFTPKEY.VALUEDB, which
      ' holds "A".
      MyBase.Columns.Add(_DirectedRelatedPkeyColumn)
      ' For the icon, the "False" pair holds VALUE3 (tagged ICOIDX) and the first argument is
      ' VALUE4 (tagged ICOREV). So the reverse icon goes with the same case that shows the left
      ' side in the other directed columns.
      _DirectedRelationIconColumn = New ModelColumn(Of Object, String)("DirectedRelationIcon", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_RELATION","VALUE4"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RELATION","VALUE3"),  "False")}), False)
      ' In all six directed columns the "False" pair is the second constructor argument and the
      ' other candidate is the first. For the icon, the pair holds VALUE3. For the text, the pair
      ' holds VALUE. For context, description, key and id, the pair holds the right-side column. A
      ' new directed column has to follow this same layout, or its sides will disagree with the
      ' existing ones.
      MyBase.Columns.Add(_DirectedRelationIconColumn)
      ' For the text, the "False" pair holds VALUE, the forward relation text, and the first
      ' argument is VALUE1 (tagged DESCBW). So the backward wording goes with the case that shows
      ' the left record.
      _DirectedRelationTextColumn = New ModelColumn(Of Object, String)("DirectedRelationText", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_RELATION","VALUE1"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RELATION","VALUE"),  "False")}), False)
      MyBase.Columns.Add(_DirectedRelationTextColumn)
      ' VALUE8 (tagged DIRECT) is read as a Boolean through StringBooleanConverter, with False as
      ' the default. It is cleared together with the other flags when the relation key changes.
      _DirectedColumn = New ModelColumn(Of Boolean, String)("Directed", tt3.VALUE8Column, new StringBooleanConverter, False)
      MyBase.Columns.Add(_DirectedColumn)
      ' RightUid and LeftUid read VALUE1 of the key tables. The key setters clear VALUE1 whenever
      ' a key changes, so a uid survives only as long as its key.
      _RightUidColumn = New ModelColumn(Of String, String)("RightUid", tt5.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_RightUidColumn)
      _LeftUidColumn = New ModelColumn(Of String, String)("LeftUid", tt2.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_LeftUidColumn)
      ' Reads VALUE1 of the two key tables, the same columns that LeftUid and RightUid show. It
      ' uses the same slot order as the other directed columns. The key setters clear VALUE1
      ' whenever a key changes, so this column is empty until the uid is written again.
      _DirectedRelatedIdColumn = New ModelColumn(Of Object, String)("DirectedRelatedId", tt.BACKWARDColumn, New SelectCaseConverter(Of String)(MyBase.Table.Column("_RELA_LEFTPKEY","VALUE1"),New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)(MyBase.Table.Column("_RELA_RIGHTPKEY","VALUE1"),  "False")}), False)
      MyBase.Columns.Add(_DirectedRelatedIdColumn)
    End Sub

#End Region

#Region "generic View members"
    ''' <summary>
    ''' These properties are the only typed way to reach the view's columns from outside. The row
    ''' view's accessors, further down, each go through one of them, so renaming a property here
    ''' also means changing the matching accessor in _RELA_RELARowView.
    ''' </summary>
    Public ReadOnly Property RelationDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RelationDescriptionColumn
      End Get
    End Property
    Public ReadOnly Property LeftContextColumn() As ModelColumn(Of String, String)
      Get
        Return Me._LeftContextColumn
      End Get
    End Property
    Public ReadOnly Property LeftDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return Me._LeftDescriptionColumn
      End Get
    End Property
    Public ReadOnly Property LeftPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return Me._LeftPkeyColumn
      End Get
    End Property
    ''' <summary>
    ''' The leading underscore is part of this property's name and of the view column name
    ''' "_RELA_RELATION_VALUE" given in CreateColumns. The relation created in the table constructor
    ''' is spelled RELA_RELATION, without the underscore, and the table itself is _RELA_RELATION.
    ''' </summary>
    Public ReadOnly Property _RELA_RELATION_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me.__RELA_RELATION_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property _RELA_RELATION_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return Me.__RELA_RELATION_VALUE1Column
      End Get
    End Property
    ''' <summary>
    ''' This is exposed as Boolean because the column was built with StringBooleanConverter. The
    ''' text it stands for lives in VALUE2 of the relation row.
    ''' </summary>
    Public ReadOnly Property RelationBidirectionalColumn() As ModelColumn(Of Boolean, String)
      Get
        Return Me._RelationBidirectionalColumn
      End Get
    End Property
    Public ReadOnly Property _RELA_RELATION_VALUE3Column() As ModelColumn(Of String, String)
      Get
        Return Me.__RELA_RELATION_VALUE3Column
      End Get
    End Property
    Public ReadOnly Property _RELA_RELATION_VALUE4Column() As ModelColumn(Of String, String)
      Get
        Return Me.__RELA_RELATION_VALUE4Column
      End Get
    End Property
    Public ReadOnly Property EqualColumn() As ModelColumn(Of Boolean, String)
      Get
        Return Me._EqualColumn
      End Get
    End Property
    Public ReadOnly Property UpColumn() As ModelColumn(Of Boolean, String)
      Get
        Return Me._UpColumn
      End Get
    End Property
    Public ReadOnly Property DownColumn() As ModelColumn(Of Boolean, String)
      Get
        Return Me._DownColumn
      End Get
    End Property
    Public ReadOnly Property RelationColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RelationColumn
      End Get
    End Property
    Public ReadOnly Property RightContextColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RightContextColumn
      End Get
    End Property
    Public ReadOnly Property RightDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RightDescriptionColumn
      End Get
    End Property
    Public ReadOnly Property RightPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RightPkeyColumn
      End Get
    End Property
    ''' <summary>
    ''' This returns the plain text column over BACKWARD. The six Object-typed directed properties
    ''' below read the same BACKWARD source, but each through its own converter.
    ''' </summary>
    Public ReadOnly Property BackwardColumn() As ModelColumn(Of String, String)
      Get
        Return Me._BackwardColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelatedContextColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelatedContextColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelatedDescriptionColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelatedDescriptionColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelatedPkeyColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelatedPkeyColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelationIconColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelationIconColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelationTextColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelationTextColumn
      End Get
    End Property
    ''' <summary>
    ''' This is the Boolean over VALUE8. Like the other flags, it comes through a converter, not
    ''' through BACKWARD.
    ''' </summary>
    Public ReadOnly Property DirectedColumn() As ModelColumn(Of Boolean, String)
      Get
        Return Me._DirectedColumn
      End Get
    End Property
    Public ReadOnly Property RightUidColumn() As ModelColumn(Of String, String)
      Get
        Return Me._RightUidColumn
      End Get
    End Property
    Public ReadOnly Property LeftUidColumn() As ModelColumn(Of String, String)
      Get
        Return Me._LeftUidColumn
      End Get
    End Property
    Public ReadOnly Property DirectedRelatedIdColumn() As ModelColumn(Of Object, String)
      Get
        Return Me._DirectedRelatedIdColumn
      End Get
    End Property
#End Region

#Region "NewRow factory functions"

    ''' <summary>
    ''' The DirectCast throws InvalidCastException for any inner row that is not a _RELA_RELARow.
    ''' RowType below must stay in step with the class created here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New _RELA_RELARowView(Me, DirectCast(innerRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(_RELA_RELAView._RELA_RELARowView)
      End Get
    End Property

  #End Region

#Region "Table class"

    ''' <summary>
    ''' This is the link table. Its public constructor creates seven child tables and one relation
    ''' to each of them, joining PKEY to the child's REFPKEY. The nested row class reaches those
    ''' children by table name through get-or-create properties.
    ''' </summary>
    Public Class _RELA_RELATable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The four column fields are ReadOnly and are assigned in each constructor. Each table
      ''' instance, including one made by Clone, therefore builds its own column objects. AddColumns
      ''' runs after the assignments in both constructors and adds whatever the fields hold at that
      ''' point.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly BACKWARDColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY of a link row is declared and exposed, but nothing in this class assigns it. The
      ''' REFPKEY values written by the child getters go to the REFPKEY columns of the child tables.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' Used by Clone. Unlike the public constructor, it builds only the four columns and calls
      ''' InitClass. It creates no child tables and no relations itself.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELA")
        ' InitRow writes each new row's key through MyBase.PrimaryKeyColumn, and PKEY is the only
        ' column in this table flagged IsPKey.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ' The default of BACKWARD is the Boolean False even though the column holds strings.
        ' Visual Basic renders False as the text "False" when it converts a Boolean to String, and
        ' that text is the key the directed view columns pair with the right side.
        BACKWARDColumn = New ModelColumn(Of String)("BACKWARD", False)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        ' AddColumns reads the four fields, so it has to follow their assignment. Called any
        ' earlier, it would add the unassigned fields, which are still Nothing.
        Me.AddColumns()
        ' In both constructors InitClass runs after AddColumns, so whatever InitClass sets up
        ' finds all four columns already in Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' The order here is fixed. Columns come first, then the child tables. Then come the
      ''' relations, which look up each child's REFPKEY column by table name through MyBase.Column.
      ''' InitClass runs last. If the relations are created before CreateChildTables, those lookups
      ''' find no child table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
        ' The BIBL table goes to the base constructor as the parent. CreateView accordingly
        ' accepts BIBL rows and BIBL row views as parent rows.
        MyBase.New("_RELA_RELA", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        BACKWARDColumn = New ModelColumn(Of String)("BACKWARD", False)
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        Me.AddColumns()
        ' CreateChildTables is Overridable and is called from this constructor. An override in a
        ' derived class therefore runs before the body of that derived class's own constructor has
        ' started.
        Me.CreateChildTables()
        ' Every relation joins this table's PKEY to a child's REFPKEY. That is the same link the
        ' row getters search through the REFPKEY index. The table names given here must match the
        ' names passed in the child constructors and in GetSafeChildTableProperties.
        MyBase.CreateRelation("RELA_USERDATZUIDBER", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("RELA_USERDATAENIDBER", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
        ' The relation names are the table names without the leading underscore, so relation
        ' RELA_LEFTCONTEXT joins to table _RELA_LEFTCONTEXT. Every table lookup in this file uses
        ' the underscored table name, while the first argument here is the relation's own name.
        ' The two spellings are not interchangeable.
        MyBase.CreateRelation("RELA_LEFTCONTEXT", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
        MyBase.CreateRelation("RELA_LEFTPKEY", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_LEFTPKEY", "REFPKEY"), True)
        MyBase.CreateRelation("RELA_RIGHTCONTEXT", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
        MyBase.CreateRelation("RELA_RIGHTPKEY", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
        MyBase.CreateRelation("RELA_RELATION", Me.Columns.Column("PKEY"), MyBase.Column("_RELA_RELATION", "REFPKEY"), True)

        ' InitClass is called once, after all seven relations have been created, so it runs with
        ' the full set of children and relations in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the new table is not built with
      ''' CreateChildTables or CreateRelation here. What else it receives is left to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_RELATable())
      End Function

      ''' <summary>
      ''' This adds the four columns in declaration order: PKEY, BEZEICHNUNG, BACKWARD, REFPKEY. It
      ''' is not Overridable, and both constructors call it right after assigning the fields.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BACKWARDColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' An override must still create tables under all seven names. CreateRelation in the
      ''' constructor needs all seven. CreateColumns casts five of them out of the view's tables,
      ''' and the row getters fetch all seven by name.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' The locals are not read again. Each table is built with Me as its parent, and that is
        ' the only use of the object made here.
        Dim t As _RELA_RELAView._RELA_USERDATZUIDBERTable = New _RELA_RELAView._RELA_USERDATZUIDBERTable(Me)
        Dim t1 As _RELA_RELAView._RELA_USERDATAENIDBERTable = New _RELA_RELAView._RELA_USERDATAENIDBERTable(Me)
        Dim t2 As _RELA_RELAView._RELA_LEFTCONTEXTTable = New _RELA_RELAView._RELA_LEFTCONTEXTTable(Me)
        Dim t3 As _RELA_RELAView._RELA_LEFTPKEYTable = New _RELA_RELAView._RELA_LEFTPKEYTable(Me)
        Dim t4 As _RELA_RELAView._RELA_RIGHTCONTEXTTable = New _RELA_RELAView._RELA_RIGHTCONTEXTTable(Me)
        Dim t5 As _RELA_RELAView._RELA_RIGHTPKEYTable = New _RELA_RELAView._RELA_RIGHTPKEYTable(Me)
        Dim t6 As _RELA_RELAView._RELA_RELATIONTable = New _RELA_RELAView._RELA_RELATIONTable(Me)

      End Sub

      ''' <summary>
      ''' A parent row of Nothing gives a view over the whole table. Each of the four typed branches
      ''' keeps the parent row and relation, and they match the four related-row constructors of the
      ''' view. Any other row type is handed to the base class.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A parent row of Nothing means there is no relation to follow either, so parentRelation
        ' is not used in this branch.
        If parentRow Is Nothing Then
          Return New _RELA_RELAView(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New _RELA_RELAView(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
        End If
        ' This is reached for any parent row that none of the four tests above matches, including
        ' rows of unrelated tables. The base ModelTable then decides which view to return.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' Every new row gets RowIdentifier as its primary key before it is returned. The child row
      ''' getters replace that key with a GUID right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key goes through result.Item with MyBase.PrimaryKeyColumn rather than through the
        ' typed PKEY property, because result is typed as the base ModelRow. Each child table in
        ' this class has the same override.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Always goes through InitRow, so a row from here already has a key. A row built directly
      ''' with New _RELA_RELARow skips that step.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_RELARow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELARow)
        End Get
      End Property

      ''' <summary>
      ''' The link table is the Main kind, while its seven child tables return Field.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Main
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to one link row. The column properties read and write through the
      ''' table's fields. The seven child properties each find the first child row that belongs to
      ''' this link in one child table, and create that row when none exists.
      ''' </summary>
      Public Class _RELA_RELARow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_RELATable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        ''' <summary>
        ''' PKEY is used twice by every child getter below: once as the value looked up in the
        ''' child's REFPKEY index, and once as the REFPKEY of any child row that getter creates.
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' The DirectCast of _container throws InvalidCastException unless this row belongs to
            ' a _RELA_RELATable. The same holds for every accessor of this row.
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATable).PKEYColumn, Value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATable).BEZEICHNUNGColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' BACKWARD is text. The directed view columns compare it with "False", so values written
        ''' here must use that exact form for that case.
        ''' </summary>
        Public Property BACKWARD() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATable).BACKWARDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATable).BACKWARDColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            ' Nothing in this class writes REFPKEY of a link row. Only the child rows created
            ' below receive a REFPKEY, taken from this row's PKEY.
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATable).REFPKEYColumn, Value)
          End Set
        End Property

#End Region

#Region "Child Relation Functions"

        ''' <summary>
        ''' This is get-or-create. It looks up rows of the child table whose REFPKEY equals this
        ''' row's PKEY and returns the first. Merely reading the property adds a row when none
        ''' exists. If several rows match, only the one at index 0 is ever returned, so the others
        ''' are unreachable through this property.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
          Get
            ' The child table is requested by name. The DirectCast throws InvalidCastException
            ' when the table under that name is of another type. The name must equal the one that
            ' the child table's constructor passes to its base.
            Dim t As _RELA_RELAView._RELA_USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_USERDATZUIDBER"),_RELA_RELAView._RELA_USERDATZUIDBERTable)
            ' The With block evaluates the index lookup once, so the Count test and Item(0) act on
            ' the same result. GetIndex is asked for the REFPKEY index on every read of this
            ' property.
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
            End With
            ' Reached only when no child row matches. The DirectCast relies on the child table's
            ' NewRow returning its own row class, which the child table's NewRow override does.
            Dim row As _RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
            ' InitRow has already put RowIdentifier into PKEY; this replaces it with a new GUID.
            ' The "N" format gives 32 hex digits with no hyphens, for example
            ' 3f2504e04f8941d39a0c0305e82c3301.
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' REFPKEY receives the parent's PKEY as it is now. If the parent's PKEY is changed
            ' later, this row no longer matches the lookup above, and the next read creates a
            ' second child row.
            row.REFPKEY = PKEY
            ' Both keys are set before AddRow, so the row joins the table already carrying its
            ' GUID and its parent's PKEY.
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_USERDATZUIDBER() As String
          Get
            ' The getter goes through _RELA_USERDATZUIDBER_Row, so reading the value creates an
            ' empty child row when there is none.
            Return Me._RELA_USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_USERDATZUIDBER_Row
              ' Nothing is written when CommonFunctions.Compare.String reports the stored and new
              ' values as equal. So repeated assignment of the same value leaves the row as it is.
              ' VALUE is set to the same string as VALUEDB, so the _DESC property returns the key
              ' until VALUE is filled separately.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' This reads VALUE through the same get-or-create getter. Asking for the description of a
        ''' link that has no such child row therefore adds one, and then returns that new row's
        ''' VALUE, which still holds its column default.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As String
          Get
            Return Me._RELA_USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as _RELA_USERDATZUIDBER_Row. The first child row whose REFPKEY
        ''' equals PKEY is returned, and reading adds one when none exists.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
          Get
            ' This string must stay equal to the name that _RELA_USERDATAENIDBERTable passes to
            ' its base and to the table name used in the RELA_USERDATAENIDBER relation. With any
            ' other string, the lookup reaches a different table or none at all.
            Dim t As _RELA_RELAView._RELA_USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_USERDATAENIDBER"),_RELA_RELAView._RELA_USERDATAENIDBERTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
            End With
            Dim row As _RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            ' AddRow is reached only on the create path. A row that the lookup finds is returned
            ' before any of these writes happen.
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_USERDATAENIDBER() As String
          Get
            ' As with the first child property, a plain read here creates the child row when it is
            ' missing, so reading the value can add a row to the table.
            Return Me._RELA_USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_USERDATAENIDBER_Row
              ' Same rule as _RELA_USERDATZUIDBER: only a changed value is written, and VALUEDB
              ' and VALUE get the same string. The ID group of columns in this table (ID, IDDB and
              ' the rest) is never touched here.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' This returns VALUE of the same child row, which the getter creates on demand. The setter
        ''' above keeps VALUE in step with VALUEDB.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As String
          Get
            Return Me._RELA_USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as the other child rows. A read with no matching left context
        ''' row adds a new row with a GUID key.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
          Get
            ' The row returned here also carries VALUE1 and VALUE2. In this class, only the
            ' _RELA_LEFTCONTEXT setter below writes them, and it only clears them.
            Dim t As _RELA_RELAView._RELA_LEFTCONTEXTTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_LEFTCONTEXT"),_RELA_RELAView._RELA_LEFTCONTEXTTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
            End With
            Dim row As _RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_LEFTCONTEXT() As String
          Get
            ' The view's LeftContext column is bound to this same VALUEDB column of the left
            ' context table.
            Return Me._RELA_LEFTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_LEFTCONTEXT_Row
              ' A new left context also clears VALUE1 and VALUE2, which belong to the old context.
              ' An unchanged value keeps them, because nothing is written when the comparison
              ' finds the strings equal.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                ' Worked example: the row holds VALUEDB "K1", VALUE "K1", VALUE1 "x" and VALUE2
                ' "y". Assigning "K2" leaves "K2", "K2", Nothing and Nothing. Assigning "K2" a
                ' second time writes nothing at all, because the comparison finds the strings
                ' equal.
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' This is VALUE of the left context row, which holds the key string after every change of
        ''' context. No view column reads this value.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As String
          Get
            Return Me._RELA_LEFTCONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup. The left key row carries VALUEDB (the key), VALUE (the
        ''' description) and VALUE1 (the uid) that the view's Left columns read.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
          Get
            ' The row returned here backs LeftPkey, LeftDescription and LeftUid at once. When it
            ' is created on a read, all three of those view columns refer to a fresh row whose
            ' columns hold their defaults.
            Dim t As _RELA_RELAView._RELA_LEFTPKEYTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_LEFTPKEY"),_RELA_RELAView._RELA_LEFTPKEYTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
            End With
            Dim row As _RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_LEFTPKEY() As String
          Get
            Return Me._RELA_LEFTPKEY_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            ' Changing the left key clears VALUE1, which the view shows as LeftUid and, for one
            ' direction, as DirectedRelatedId. Set the key first and the uid afterwards, or the
            ' uid is lost.
            With Me._RELA_LEFTPKEY_Row
              ' Worked example: VALUEDB "A", VALUE "Left A", VALUE1 "u-1". Assigning "B" gives
              ' "B", "B" and Nothing, so both the description and the uid are replaced. Assigning
              ' "A" while the row already holds "A" leaves "Left A" and "u-1" in place.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' This returns the description that the view shows as LeftDescription. After a key change
        ''' it equals the key until VALUE is written again separately.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_DESC() As String
          Get
            Return Me._RELA_LEFTPKEY_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as the left context row, against the right context table.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
          Get
            Dim t As _RELA_RELAView._RELA_RIGHTCONTEXTTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RIGHTCONTEXT"),_RELA_RELAView._RELA_RIGHTCONTEXTTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
            End With
            Dim row As _RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_RIGHTCONTEXT() As String
          Get
            ' The view's RightContext column is bound to this same VALUEDB column of the right
            ' context table.
            Return Me._RELA_RIGHTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_RIGHTCONTEXT_Row
              ' Same rule as the left context: a changed right context writes VALUEDB and VALUE
              ' and clears VALUE1 and VALUE2. An unchanged one writes nothing.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As String
          Get
            Return Me._RELA_RIGHTCONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup, against the right key table that backs RightPkey,
        ''' RightDescription and RightUid.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
          Get
            ' Besides the three Right columns, this row backs the right-side candidates of
            ' DirectedRelatedPkey, DirectedRelatedDescription and DirectedRelatedId, which name
            ' its VALUEDB, VALUE and VALUE1 by string.
            Dim t As _RELA_RELAView._RELA_RIGHTPKEYTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RIGHTPKEY"),_RELA_RELAView._RELA_RIGHTPKEYTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
            End With
            Dim row As _RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_RIGHTPKEY() As String
          Get
            Return Me._RELA_RIGHTPKEY_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_RIGHTPKEY_Row
              ' Changing the right key clears VALUE1, which the view shows as RightUid and, for
              ' the other direction, as DirectedRelatedId. Set the key before the uid.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                ' Worked example: right key "B" with uid "u-2". Assigning "C" leaves VALUEDB "C",
                ' VALUE "C" and no uid, and RightUid stays empty until VALUE1 is written again.
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As String
          Get
            Return Me._RELA_RIGHTPKEY_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup, against the relation table. The view's flags, icons and texts
        ''' all read columns of this single row.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow
          Get
            Dim t As _RELA_RELAView._RELA_RELATIONTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RELATION"),_RELA_RELAView._RELA_RELATIONTable)
            With t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(PKEY)
              If .Count <> 0 Then Return DirectCast(.Item(0),_RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
            End With
            Dim row As _RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow = DirectCast(t.NewRow(),_RELA_RELAView._RELA_RELATIONTable._RELA_RELATIONRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            t.AddRow(row)
            Return row
          End Get
        End Property

        Public Property _RELA_RELATION() As String
          Get
            ' The view's Relation column is bound to this same VALUEDB column of the relation row.
            Return Me._RELA_RELATION_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With Me._RELA_RELATION_Row
              ' A new relation key clears every derived value of the relation row. That means the
              ' backward text, the bidirectional, equal, up, down and directed flags, and both
              ' icon columns. The view's Boolean and icon columns read these strings, so they must
              ' be written after the key. Written before it, they are erased here. Writing the
              ' same key again leaves them untouched.
              If Not(CommonFunctions.Compare.String(.VALUEDB,Value)) Then
                ' Worked example: the row holds key "R1", forward text "F" in VALUE and backward
                ' text "B" in VALUE1. Assigning "R2" writes "R2" into VALUEDB and VALUE and clears
                ' VALUE1. DirectedRelationText then has "R2" as its "False" candidate and an empty
                ' value as its other candidate.
                .VALUEDB = Value
                .VALUE = Value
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
        ''' This is the same column the view shows as _RELA_RELATION_VALUE, namely VALUE of the
        ''' relation row, read through the get-or-create getter.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_DESC() As String
          Get
            Return Me._RELA_RELATION_Row.VALUE
          End Get
        End Property

#End Region

      End Class
#End Region

    End Class
#End Region


    ''' <summary>
    ''' Field table for the left context of a link, joined by REFPKEY to the parent PKEY. The row
    ''' getter reads only the first row per parent key, and the setter clears VALUE1 and VALUE2 on
    ''' any change of VALUEDB.
    ''' </summary>
    Public Class _RELA_LEFTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Of these column fields, only PKEY, REFPKEY, VALUE, VALUEDB, VALUE1 and VALUE2 are read or
      ''' written anywhere else in this file. IDX, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM
      ''' appear only in the declarations, the constructors, AddColumns and the row accessors.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only integer column, and its default is 0 rather than Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' This constructor is parameterless and Protected, used by Clone. It takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTCONTEXT")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The parent must be the link table. The link table's CreateChildTables passes Me here.
      ''' </summary>
      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' "_RELA_LEFTCONTEXT" is the key for every lookup of this table in this file: the relation
        ' created in the link table's constructor, tt1 in CreateColumns, the directed context
        ' column and the link row's getter.
        MyBase.New("_RELA_LEFTCONTEXT", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone is built with the parameterless constructor, so no parent table is passed in.
        ' InitClone receives the new, still empty-handed instance.
        Return InitClone(New _RELA_RELAView._RELA_LEFTCONTEXTTable())
      End Function

      ''' <summary>
      ''' This adds the ten columns in declaration order. It is not Overridable, and both
      ''' constructors call it after assigning the fields.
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
        Columns.Add(VALUE2Column)
      End Sub

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' Every new row gets RowIdentifier as its key here. When the link row's getter creates the
      ''' row, it overwrites that key before calling AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_LEFTCONTEXTRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' This table is Field, like every child table of the link table.
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to one left context row. Each accessor casts _container to
      ''' _RELA_LEFTCONTEXTTable to reach the column field, so the cast throws InvalidCastException
      ''' for a row held by any other table type.
      ''' </summary>
      Public Class _RELA_LEFTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_LEFTCONTEXTTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the context key. The view's LeftContext column reads it, and the link row's
        ''' setter compares against it before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 are cleared by the link row's _RELA_LEFTCONTEXT setter on every change
        ''' of context. No view column reads either of them.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUE1Column, Value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTCONTEXTTable).VALUE2Column, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Field table for the left key of a link. VALUEDB holds the key, VALUE the description and
    ''' VALUE1 the uid. VALUE1 is cleared whenever the key changes.
    ''' </summary>
    Public Class _RELA_LEFTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The view reads three of these nine columns directly: VALUEDB, VALUE and VALUE1. The
      ''' directed columns also name the same three by string, so none of them can be renamed in one
      ''' place alone.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone and takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTPKEY")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' The table is registered as "_RELA_LEFTPKEY". That name is used by the RELA_LEFTPKEY
        ' relation, by CreateColumns for tt2 and by the MyBase.Table.Column lookups of the
        ' directed columns.
        MyBase.New("_RELA_LEFTPKEY", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_LEFTPKEYTable())
      End Function

      ''' <summary>
      ''' This adds nine columns, ending with VALUE1. The key tables have no VALUE2, unlike the
      ''' context tables.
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
      End Sub

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' This is the same key initialisation as in the other tables of this class: RowIdentifier is
      ''' placed in the primary key column.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_LEFTPKEYRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to a left key row. The link row reaches it through
      ''' _RELA_LEFTPKEY_Row.
      ''' </summary>
      Public Class _RELA_LEFTPKEYRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_LEFTPKEYTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the left description. The link row's setter overwrites it with the key string
        ''' on every key change.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is the uid. Written directly here, it survives until the next key change made
        ''' through the link row's setter.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_LEFTPKEYTable).VALUE1Column, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Field table for the relation type of a link. Besides the key and description it holds eight
    ''' role columns: backward text, bidirectional flag, two icons, equal, up, down and directed.
    ''' All of them are cleared by the _RELA_RELATION setter when the key changes.
    ''' </summary>
    Public Class _RELA_RELATIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' There are sixteen column fields. VALUEDB and VALUE hold the relation key and the forward
      ''' text, and VALUE1 to VALUE8 each receive a ColFunction tag in AddColumns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ModelColumn(Of String)
      Public ReadOnly VALUE8Column As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone. AddColumns still runs in it, so the columns of a
      ''' cloned table receive their ColFunction tags as well.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELATION")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' "_RELA_RELATION" is the key under which CreateColumns fetches tt3, and it is also the
        ' table name the icon and text directed columns pass to MyBase.Table.Column.
        MyBase.New("_RELA_RELATION", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_RELATIONTable())
      End Function

      ''' <summary>
      ''' Besides adding the sixteen columns, this sets a ColFunction tag on each of VALUE1 to
      ''' VALUE8, right after that column is added. VALUE and VALUEDB get no tag.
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
        ' The ColFunction tags name the role of each VALUEn column. CreateColumns binds to the
        ' column fields, not to the tags. So moving a role to another VALUEn needs both the tag
        ' here and the view binding changed, and renaming a tag does not rebind the view.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        ' All eight tags use the same key, "ColFunction". A differently spelled key on one line
        ' would store that tag under another entry of ExtendedProperties.
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

#End Region

#Region "Base Table members"

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_RELATIONRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELATIONRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to a relation row. The link row's _RELA_RELATION setter is the
      ''' only code in this class that writes several of these columns in one step.
      ''' </summary>
      Public Class _RELA_RELATIONRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_RELATIONTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_RELATIONTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_RELATIONTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is replaced by the key string whenever the relation key changes through the link
        ''' row's setter.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 holds the backward text. It is cleared together with VALUE2 to VALUE8 whenever
        ''' the relation key changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE1Column, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE2 is the string behind the view's RelationBidirectional flag.
        ''' </summary>
        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE2Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE2Column, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE3 and VALUE4 are the two icon strings that DirectedRelationIcon chooses between.
        ''' </summary>
        Public Property VALUE3() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE3Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE3Column, Value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE4Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE4Column, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE5, VALUE6 and VALUE7 are the strings behind Equal, Up and Down. A value written
        ''' here directly lasts until the next change of the relation key.
        ''' </summary>
        Public Property VALUE5() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE5Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE5Column, Value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE6Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE6Column, Value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE7Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE7Column, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE8 is the string behind the view's Directed flag.
        ''' </summary>
        Public Property VALUE8() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE8Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RELATIONTable).VALUE8Column, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Field table for the right context of a link, with the same columns as the left context
    ''' table. The matching setter clears VALUE1 and VALUE2 on change in the same way.
    ''' </summary>
    Public Class _RELA_RIGHTCONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This mirrors the left context table under its own name, with the same ten columns in the
      ''' same order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone and takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTCONTEXT")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' The table is registered as "_RELA_RIGHTCONTEXT". That name is used by the
        ' RELA_RIGHTCONTEXT relation, by CreateColumns for tt4 and by the directed context column.
        MyBase.New("_RELA_RIGHTCONTEXT", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_RIGHTCONTEXTTable())
      End Function

      ''' <summary>
      ''' This adds the ten columns in declaration order, exactly as the left context table does.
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
        Columns.Add(VALUE2Column)
      End Sub

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' This is the same key initialisation as the other tables. The link row's getter replaces
      ''' the key with a GUID before AddRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_RIGHTCONTEXTRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to a right context row. Each accessor casts _container to
      ''' _RELA_RIGHTCONTEXTTable.
      ''' </summary>
      Public Class _RELA_RIGHTCONTEXTRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_RIGHTCONTEXTTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the context key that the view's RightContext column reads.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 and VALUE2 are cleared by the link row's _RELA_RIGHTCONTEXT setter whenever the
        ''' right context changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUE1Column, Value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTCONTEXTTable).VALUE2Column, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Field table for the right key of a link, with the same columns as the left key table. VALUE1
    ''' is cleared on every key change.
    ''' </summary>
    Public Class _RELA_RIGHTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This mirrors the left key table, with nine columns. The view's three Right columns and the
      ''' right-side candidates of three directed columns read VALUEDB, VALUE and VALUE1 here.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone and takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTPKEY")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' The table is registered as "_RELA_RIGHTPKEY". That name is used by the RELA_RIGHTPKEY
        ' relation, by CreateColumns for tt5 and by the directed columns' string lookups.
        MyBase.New("_RELA_RIGHTPKEY", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_RIGHTPKEYTable())
      End Function

      ''' <summary>
      ''' This adds nine columns, ending with VALUE1, in the same order as the left key table.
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
      End Sub

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' This is the same key initialisation as in the other tables of this class.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_RIGHTPKEYRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to a right key row. The link row reaches it through
      ''' _RELA_RIGHTPKEY_Row.
      ''' </summary>
      Public Class _RELA_RIGHTPKEYRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_RIGHTPKEYTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the right description, shown as RightDescription. It is overwritten with the
        ''' key string on every key change.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the right key that RightPkey reads. The link row's setter compares against it
        ''' before writing anything.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 is the right uid. It stays set only until the next change of the right key.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_RIGHTPKEYTable).VALUE1Column, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Field table with an ID group and a VALUE group of columns. The parent row's setter writes
    ''' only VALUEDB and VALUE, so the ID group must be filled elsewhere.
    ''' </summary>
    Public Class _RELA_USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' There are thirteen column fields: PKEY, REFPKEY and IDX, then ID, IDFIC, IDQMODE,
      ''' IDINFOCONDPARAM and IDDB, then the same five suffixes on VALUE.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone and takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' The table is registered as "_RELA_USERDATZUIDBER". That name is used by the
        ' RELA_USERDATZUIDBER relation and by the link row's getter. No view column uses it.
        MyBase.New("_RELA_USERDATZUIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' This adds the thirteen columns: first PKEY, REFPKEY and IDX, then the ID group, then the
      ''' VALUE group.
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

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' This is the same key initialisation as the other tables. The link row's getter overwrites
      ''' the key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_USERDATZUIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to one row of this table. The link row's properties use only PKEY,
      ''' REFPKEY, VALUE and VALUEDB of it.
      ''' </summary>
      Public Class _RELA_USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Nothing in this file reads or writes ID or the other columns of the ID group.
        ''' </summary>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDColumn, Value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).IDDBColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what the link row's _RELA_USERDATZUIDBER property returns and compares
        ''' against. VALUE follows it on every change.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATZUIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Same column layout as _RELA_USERDATZUIDBERTable. The parent row's setter touches only
    ''' VALUEDB and VALUE.
    ''' </summary>
    Public Class _RELA_USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' This has the same thirteen column fields as _RELA_USERDATZUIDBERTable, in the same order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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

#Region "Constructors"

      ''' <summary>
      ''' This constructor is used only by Clone and takes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As _RELA_RELAView._RELA_RELATable)
        ' The table is registered as "_RELA_USERDATAENIDBER". That name is used by the
        ' RELA_USERDATAENIDBER relation and by the link row's getter.
        MyBase.New("_RELA_USERDATAENIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
        Me.AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELAView._RELA_USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' This adds the thirteen columns in the same order as the other _RELA_USERDAT table.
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

#End Region

#Region "Base Table members"

      ''' <summary>
      ''' This is the same key initialisation as the other tables of this class.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New _RELA_USERDATAENIDBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Field
        End Get
      End Property

#End Region

#Region "Row class"
      ''' <summary>
      ''' This gives typed access to one row of this table. Only PKEY, REFPKEY, VALUE and VALUEDB
      ''' are used by the link row.
      ''' </summary>
      Public Class _RELA_USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(ByVal table As _RELA_USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Columns access members"


        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Int32)
            Me.Set(Of Int32)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDXColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' Nothing in this file reads or writes the ID group of this table.
        ''' </summary>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDColumn, Value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDFICColumn, Value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).IDDBColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what the link row's _RELA_USERDATAENIDBER property returns and compares
        ''' against before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(DirectCast(MyBase._container,_RELA_USERDATAENIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

#End Region

      End Class
#End Region

    End Class

#Region "RowView class"

    Partial Public Class _RELA_RELARowView
      Inherits ModelRowView

#Region "RowView properties and Functions"
      <DisplayName("RelationDescription")>
      Public Property RelationDescription() As String
        Get
          ' Every accessor here fetches its column by casting _container to _RELA_RELAView and
          ' reading the typed column property. The cast throws InvalidCastException when the row
          ' view belongs to another view type.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RelationDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          ' Writing goes through the view column bound to BEZEICHNUNG of the link table.
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RelationDescriptionColumn, Value)
        End Set
      End Property
      <DisplayName("LeftContext")>
      Public Property LeftContext() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftContextColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftContextColumn, Value)
        End Set
      End Property
      <DisplayName("LeftDescription")>
      Public Property LeftDescription() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftDescriptionColumn, Value)
        End Set
      End Property
      <DisplayName("LeftPkey")>
      Public Property LeftPkey() As String
        Get
          ' LeftPkey is VALUEDB of the left key row. LeftDescription and LeftUid read VALUE and
          ' VALUE1 of that same row.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftPkeyColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftPkeyColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The display name is _RELA_RELATION_DESC, the same name as the row property that also
      ''' returns VALUE of the relation row.
      ''' </summary>
      <DisplayName("_RELA_RELATION_DESC")>
      Public Property _RELA_RELATION_VALUE() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUEColumn, Value)
        End Set
      End Property
      <DisplayName("")>
      Public Property _RELA_RELATION_VALUE1() As String
        Get
          ' This is the backward text, VALUE1 of the relation row, which the relation key setter
          ' clears.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE1Column)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE1Column, Value)
        End Set
      End Property
      <DisplayName("RelationBidirectional")>
      Public Property RelationBidirectional() As Boolean
        Get
          ' The view side is Boolean, while the stored value is the string in VALUE2 of the
          ' relation row.
          Return MyBase.Get(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).RelationBidirectionalColumn)
        End Get
        Set(ByVal Value As Boolean)
          MyBase.Set(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).RelationBidirectionalColumn, Value)
        End Set
      End Property
      <DisplayName("_RELA_RELATION_VALUE3")>
      Public Property _RELA_RELATION_VALUE3() As String
        Get
          ' These are the two icon strings, VALUE3 and VALUE4, exposed as plain text outside
          ' DirectedRelationIcon.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE3Column)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE3Column, Value)
        End Set
      End Property
      <DisplayName("_RELA_RELATION_VALUE4")>
      Public Property _RELA_RELATION_VALUE4() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE4Column)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView)._RELA_RELATION_VALUE4Column, Value)
        End Set
      End Property
      <DisplayName("")>
      Public Property Equal() As Boolean
        Get
          ' Equal, Up and Down each read their own string column through StringBooleanConverter.
          Return MyBase.Get(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).EqualColumn)
        End Get
        Set(ByVal Value As Boolean)
          MyBase.Set(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).EqualColumn, Value)
        End Set
      End Property
      <DisplayName("")>
      Public Property Up() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).UpColumn)
        End Get
        Set(ByVal Value As Boolean)
          MyBase.Set(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).UpColumn, Value)
        End Set
      End Property
      <DisplayName("")>
      Public Property Down() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).DownColumn)
        End Get
        Set(ByVal Value As Boolean)
          MyBase.Set(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).DownColumn, Value)
        End Set
      End Property
      <DisplayName("Relation")>
      Public Property Relation() As String
        Get
          ' Relation is the key of the relation row, its VALUEDB.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RelationColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RelationColumn, Value)
        End Set
      End Property
      <DisplayName("RightContext")>
      Public Property RightContext() As String
        Get
          ' RightContext is VALUEDB of the right context row.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightContextColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightContextColumn, Value)
        End Set
      End Property
      <DisplayName("RightDescription")>
      Public Property RightDescription() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightDescriptionColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightDescriptionColumn, Value)
        End Set
      End Property
      <DisplayName("RightPkey")>
      Public Property RightPkey() As String
        Get
          ' RightPkey is VALUEDB of the right key row.
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightPkeyColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightPkeyColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Backward is text, not Boolean. The directed columns pair the right side with the string
      ''' "False", so assigning a different spelling does not select that pair.
      ''' </summary>
      <DisplayName("Backward")>
      Public Property Backward() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).BackwardColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).BackwardColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Typed Object because the value is produced by a SelectCaseConverter that picks one of two
      ''' source columns by BACKWARD.
      ''' </summary>
      <DisplayName("DirectedRelatedContext")>
      Public Property DirectedRelatedContext() As Object
        Get
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedContextColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedContextColumn, Value)
        End Set
      End Property
      <DisplayName("DirectedRelatedDescription")>
      Public Property DirectedRelatedDescription() As Object
        Get
          ' This is the description of whichever key row BACKWARD selects. The "False" pair names
          ' VALUE of the right key row, and the first argument names VALUE of the left key row.
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedDescriptionColumn, Value)
        End Set
      End Property
      <DisplayName("DirectedRelatedPkey")>
      Public Property DirectedRelatedPkey() As Object
        Get
          ' This is the key of the selected side. The "False" pair names the right key's VALUEDB,
          ' and the first argument names the left key's VALUEDB.
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedPkeyColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedPkeyColumn, Value)
        End Set
      End Property
      <DisplayName("DirectedRelationIcon")>
      Public Property DirectedRelationIcon() As Object
        Get
          ' This is an icon string taken from VALUE3 or VALUE4 of the relation row. VALUE3 is the
          ' candidate paired with "False".
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelationIconColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelationIconColumn, Value)
        End Set
      End Property
      <DisplayName("DirectedRelationText")>
      Public Property DirectedRelationText() As Object
        Get
          ' This is the relation text taken from VALUE or VALUE1 of the relation row. VALUE is the
          ' candidate paired with "False".
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelationTextColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelationTextColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Backed by VALUE8 through StringBooleanConverter, so it is False until the relation row
      ''' holds a directed flag. It is cleared whenever the relation key changes.
      ''' </summary>
      <DisplayName("")>
      Public Property Directed() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).DirectedColumn)
        End Get
        Set(ByVal Value As Boolean)
          MyBase.Set(Of Boolean)(DirectCast(MyBase._container, _RELA_RELAView).DirectedColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Empty after every change of RightPkey, because the right key setter clears VALUE1.
      ''' </summary>
      <DisplayName("RightUid")>
      Public Property RightUid() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightUidColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).RightUidColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Empty after every change of LeftPkey, because the left key setter clears VALUE1.
      ''' </summary>
      <DisplayName("LeftUid")>
      Public Property LeftUid() As String
        Get
          Return MyBase.Get(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftUidColumn)
        End Get
        Set(ByVal Value As String)
          MyBase.Set(Of String)(DirectCast(MyBase._container, _RELA_RELAView).LeftUidColumn, Value)
        End Set
      End Property
      <DisplayName("DirectedRelatedId")>
      Public Property DirectedRelatedId() As Object
        Get
          ' This is the uid of the side chosen by BACKWARD, VALUE1 of the right or left key row.
          ' After a key change on that side it reads empty until the uid is written again.
          Return MyBase.Get(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedIdColumn)
        End Get
        Set(ByVal Value As Object)
          MyBase.Set(Of Object)(DirectCast(MyBase._container, _RELA_RELAView).DirectedRelatedIdColumn, Value)
        End Set
      End Property
#End Region
    End Class

#End Region
  End Class
End Namespace
