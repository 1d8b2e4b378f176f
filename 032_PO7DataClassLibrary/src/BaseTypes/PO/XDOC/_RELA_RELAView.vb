' Implements a view over relation records attached to XDOC rows. The inner _RELA_RELATable holds
' one row per relation, with PKEY, BEZEICHNUNG, BACKWARD and REFPKEY. Seven child tables, each
' joined by its REFPKEY to that PKEY, hold the left and right keys, the left and right contexts,
' the relation type and two user-data entries. _RELA_RELARow finds or creates the single child row
' for its PKEY and reads or writes that row's VALUEDB and VALUE. The view's CreateColumns flattens
' these values into named columns, several of them derived from BACKWARD through a
' SelectCaseConverter, and _RELA_RELARowView reads and writes those columns through its containing
' view.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.ValueConverter
Imports ObroFen.ValueConverter.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.XDOC
  Partial Public Class _RELA_RELAView
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Create a strong typed ModelView (Dataview) for table 'SYSTEM._RELA_RELAView'.
    ''' This data view is readonly (No AddNew, Delete and Update function).
    ''' </summary>
    Public Sub New(ByVal mt As _RELA_RELATable)
      ' Builds the root view over a whole _RELA_RELATable. "_RELA_RELA" must match the name that
      ' _RELA_RELATable passes to its base constructor, because CreateColumns fetches the table
      ' from _tables under that same key. CreateView uses this overload when it receives no parent
      ' row.
      MyBase.New("_RELA_RELA", mt)
    End Sub

    ''' <summary>
    ''' Create a strong typed ModelView (Dataview) for table 'SYSTEM._RELA_RELAView' as ChildView.
    ''' This data view is readonly (No AddNew, Delete and Update function).
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
      ' Builds a child view under an XDOC row view. The relation is handed to the base class
      ' unchanged, so the base class decides from it which relation rows the view contains.
      ' CreateView chooses this overload when the runtime type of parentRow is
      ' XDOCView.XDOCRowView.
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a strong typed ModelView (Dataview) for table 'SYSTEM._RELA_RELAView' as ChildView.
    ''' This data view is readonly (No AddNew, Delete and Update function).
    ''' </summary>
    Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
      ' Same as the overload above, but the parent is a raw XDOCTable.XDOCRow rather than its row
      ' view. CreateView tests for the row view first and for this type second.
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a strong typed ModelView (Dataview) for table 'SYSTEM._RELA_RELAView' as ChildView.
    ''' This data view is readonly (No AddNew, Delete and Update function).
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELARowView, ByVal relation As ModelRelation)
      ' Lets one relation row view act as the parent of another relation view, through the given
      ' relation. CreateView reaches this overload only after both XDOC checks have failed.
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Create a strong typed ModelView (Dataview) for table 'SYSTEM._RELA_RELAView' as ChildView.
    ''' This data view is readonly (No AddNew, Delete and Update function).
    ''' </summary>
    Public Sub New(ByVal parentRow As _RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
      ' Raw-row counterpart of the overload above, for a _RELA_RELARow parent. It is the last
      ' typed case in CreateView before the base fallback.
      MyBase.New("_RELA_RELA", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates the view's columns in the order they are added and assigns each protected column
    ''' field below. Until this has run, those fields are Nothing, and the Column properties and
    ''' _RELA_RELARowView depend on them. Each alias is fetched from _tables by the child table's
    ''' name, and DirectCast throws if the stored table has another type.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")>
    Protected Overrides Sub CreateColumns()
      ' Create a table alias to shorten code
      Dim LOC_RELA_RELATION = DirectCast(_tables.Value("_RELA_RELATION"), _RELA_RELATIONTable)
      ' The base table supplies BACKWARD and BEZEICHNUNG. The other aliases reach the child tables
      ' whose VALUEDB and VALUE columns the view exposes.
      Dim LOC_RELA_RELA = DirectCast(_tables.Value("_RELA_RELA"), _RELA_RELATable)
      Dim LOC_RELA_LEFTPKEY = DirectCast(_tables.Value("_RELA_LEFTPKEY"), _RELA_LEFTPKEYTable)
      Dim LOC_RELA_RIGHTPKEY = DirectCast(_tables.Value("_RELA_RIGHTPKEY"), _RELA_RIGHTPKEYTable)
      ' The two user-data child tables get no alias, and no view column reads from them. They are
      ' reached only through _RELA_RELARow's own accessors.
      Dim LOC_RELA_RIGHTCONTEXT = DirectCast(_tables.Value("_RELA_RIGHTCONTEXT"), _RELA_RIGHTCONTEXTTable)
      Dim LOC_RELA_LEFTCONTEXT = DirectCast(_tables.Value("_RELA_LEFTCONTEXT"), _RELA_LEFTCONTEXTTable)

      ' Relation reads the VALUEDB of the row's _RELA_RELATION child, the same column the
      ' _RELA_RELATION row accessor reads and writes. No converter is given, so the view's String
      ' value maps to the stored String column.
      _RelationColumn = New ModelColumn(Of String, String)("Relation", LOC_RELA_RELATION.VALUEDBColumn)
      Columns.Add(_RelationColumn)

      ' Source column is BACKWARD. The SelectCaseConverter gets the left context's VALUEDB as its
      ' first argument and a single case that pairs the right context's VALUEDB with the text
      ' "False". BACKWARD defaults to CStr(False), which is "False", so a fresh row's source text
      ' equals that case key. These candidate columns are looked up with Table.Column by table and
      ' column name, not through the aliases above, so both names must match the child table
      ' exactly.
      _DirectedRelatedContextColumn = New ModelColumn(Of Object, String)("DirectedRelatedContext", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTCONTEXT", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RIGHTCONTEXT", "VALUEDB"), "False")}), False)
      ' Column order in the view follows the order of these Add calls.
      Columns.Add(_DirectedRelatedContextColumn)

      ' Same shape as DirectedRelatedContext, but over the key tables: the left key's VALUEDB is
      ' the first argument and the right key's VALUEDB belongs to the "False" case.
      _DirectedRelatedPkeyColumn = New ModelColumn(Of Object, String)("DirectedRelatedPkey", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
      Columns.Add(_DirectedRelatedPkeyColumn)

      ' Built with exactly the same source column and converter arguments as DirectedRelatedPkey.
      ' For any row, both columns therefore derive from the same BACKWARD text and the same two
      ' key columns.
      _DirectedRelatedIdColumn = New ModelColumn(Of Object, String)("DirectedRelatedId", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUEDB"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RIGHTPKEY", "VALUEDB"), "False")}), False)
      Columns.Add(_DirectedRelatedIdColumn)

      ' Both candidates come from the one _RELA_RELATION child row. VALUE1, tagged "DESCBW", is
      ' the first argument, and VALUE, which the _RELA_RELATION setter copies from the key, is the
      ' "False" case. The _RELA_RELATION setter sets VALUE1 to Nothing whenever the relation key
      ' changes, so that candidate stays empty until something writes it again.
      _DirectedRelationTextColumn = New ModelColumn(Of Object, String)("DirectedRelationText", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE1"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RELATION", "VALUE"), "False")}), False)
      Columns.Add(_DirectedRelationTextColumn)

      ' Candidates are the VALUE columns of the left and right key tables. The _RELA_LEFTPKEY and
      ' _RELA_RIGHTPKEY setters fill VALUE with the same text as VALUEDB, so after a key change
      ' this text equals the chosen key.
      _DirectedRelatedDescriptionColumn = New ModelColumn(Of Object, String)("DirectedRelatedDescription", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_LEFTPKEY", "VALUE"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RIGHTPKEY", "VALUE"), "False")}), False)
      Columns.Add(_DirectedRelatedDescriptionColumn)

      ' Exposes BACKWARD directly, with no converter. The last argument is CStr(False), the text
      ' "False", which matches both the table column's declared default and the case key of the
      ' converters around it. Backward shares its source column with all six Directed columns.
      _BackwardColumn = New ModelColumn(Of String, String)("Backward", LOC_RELA_RELA.BACKWARDColumn, Nothing, CStr(False))
      Columns.Add(_BackwardColumn)

      ' Chooses between the two icon columns of the _RELA_RELATION row: VALUE4 ("ICOREV") is the
      ' first argument and VALUE3 ("ICOIDX") is the "False" case. IcoIdx and IcoRev further down
      ' expose the same two columns without a converter.
      _DirectedRelationIconColumn = New ModelColumn(Of Object, String)("DirectedRelationIcon", LOC_RELA_RELA.BACKWARDColumn, _
                              New SelectCaseConverter(Of String)(Table.Column("_RELA_RELATION", "VALUE4"), New KeyValuePair(Of ModelColumn, String)() {New KeyValuePair(Of ModelColumn, String)( _
                              Table.Column("_RELA_RELATION", "VALUE3"), "False")}), False)
      Columns.Add(_DirectedRelationIconColumn)

      ' LeftPkey and RightPkey show the raw key VALUEDB of each side, whatever BACKWARD holds.
      _LeftPkeyColumn = New ModelColumn(Of String, String)("LeftPkey", LOC_RELA_LEFTPKEY.VALUEDBColumn)
      Columns.Add(_LeftPkeyColumn)

      _RightPkeyColumn = New ModelColumn(Of String, String)("RightPkey", LOC_RELA_RIGHTPKEY.VALUEDBColumn)
      Columns.Add(_RightPkeyColumn)

      ' LeftDescription and RightDescription read VALUE of the key tables. The row setters write
      ' VALUE equal to VALUEDB on every change, so these match the key text until VALUE is written
      ' separately.
      _LeftDescriptionColumn = New ModelColumn(Of String, String)("LeftDescription", LOC_RELA_LEFTPKEY.VALUEColumn)
      Columns.Add(_LeftDescriptionColumn)

      _RightDescriptionColumn = New ModelColumn(Of String, String)("RightDescription", LOC_RELA_RIGHTPKEY.VALUEColumn)
      Columns.Add(_RightDescriptionColumn)

      ' RightContext and LeftContext are the raw context keys, with no converter. Only
      ' DirectedRelatedContext depends on BACKWARD.
      _RightContextColumn = New ModelColumn(Of String, String)("RightContext", LOC_RELA_RIGHTCONTEXT.VALUEDBColumn)
      Columns.Add(_RightContextColumn)

      _LeftContextColumn = New ModelColumn(Of String, String)("LeftContext", LOC_RELA_LEFTCONTEXT.VALUEDBColumn)
      Columns.Add(_LeftContextColumn)

      ' Unlike Relation, RelationDescription reads a column of the base table itself, BEZEICHNUNG,
      ' not a child table.
      _RelationDescriptionColumn = New ModelColumn(Of String, String)("RelationDescription", LOC_RELA_RELA.BEZEICHNUNGColumn)
      Columns.Add(_RelationDescriptionColumn)

      ' Equal is a Boolean view column over the string VALUE5, tagged "EQAL", converted by
      ' StringBooleanConverter. The _RELA_RELATION setter sets VALUE5 to Nothing when the relation
      ' key changes, so the converter then receives a null string.
      _EqualColumn = New ModelColumn(Of Boolean, String)("Equal", LOC_RELA_RELATION.VALUE5Column, _
                              New StringBooleanConverter(), False)
      Columns.Add(_EqualColumn)

      ' RelationBidirectional converts VALUE2, the column tagged "BIDI", in the same way as Equal.
      _RelationBidirectionalColumn = New ModelColumn(Of Boolean, String)("RelationBidirectional", LOC_RELA_RELATION.VALUE2Column, _
                              New StringBooleanConverter(), False)
      Columns.Add(_RelationBidirectionalColumn)

      ' Up converts VALUE6 ("UP"). The Down and Directed columns below follow the same pattern
      ' with VALUE7 ("DOWN") and VALUE8 ("DIRECT").
      _UpColumn = New ModelColumn(Of Boolean, String)("Up", LOC_RELA_RELATION.VALUE6Column, _
                              New StringBooleanConverter(), False)
      Columns.Add(_UpColumn)

      _DownColumn = New ModelColumn(Of Boolean, String)("Down", LOC_RELA_RELATION.VALUE7Column, _
                              New StringBooleanConverter(), False)
      Columns.Add(_DownColumn)

      _DirectedColumn = New ModelColumn(Of Boolean, String)("Directed", LOC_RELA_RELATION.VALUE8Column, _
                              New StringBooleanConverter(), False)
      Columns.Add(_DirectedColumn)

      ' IcoIdx exposes VALUE3 as text with no converter. Its last argument is CStr(0), the text
      ' "0".
      _IcoIdxColumn = New ModelColumn(Of String, String)("IcoIdx", LOC_RELA_RELATION.VALUE3Column, Nothing, CStr(0))
      Columns.Add(_IcoIdxColumn)

      ' IcoRev exposes VALUE4 and passes CStr(1), the text "1". These two columns are the
      ' candidates DirectedRelationIcon chooses between.
      _IcoRevColumn = New ModelColumn(Of String, String)("IcoRev", LOC_RELA_RELATION.VALUE4Column, Nothing, CStr(1))
      Columns.Add(_IcoRevColumn)

    End Sub


    ''' <summary>
    ''' Wraps each inner row in a _RELA_RELARowView bound to this view. CType throws
    ''' InvalidCastException for an inner row that is not a _RELA_RELARow, so the view works only
    ''' over rows of _RELA_RELATable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow produces, keeping the two overrides consistent.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(_RELA_RELARowView)
      End Get
    End Property


#Region "Table definition for '_RELA_RELAView'"
    ''' <summary>
    ''' Table of relation rows with four own columns. Everything else about a relation lives in
    ''' seven child tables, each linked from this table's PKEY to its own REFPKEY and reached
    ''' through the accessors of _RELA_RELARow.
    ''' </summary>
    Public Class _RELA_RELATable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_RELATable'"

      ''' <summary>
      ''' Used by Clone through InitClone. Unlike the child-table constructor, it creates only the
      ''' four own columns, with no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELA")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
        ' Registers this table as a child of an XDOC table under the name "_RELA_RELA", the key
        ' the view later looks up in _tables.
        MyBase.New("_RELA_RELA", parentTable)
        ' Order matters here. AddColumns must come first because each CreateRelation looks up PKEY
        ' through Columns.Column. CreateChildTables must come before the relations because
        ' Me.Column(tableName, "REFPKEY") reads a column of a child table built there.
        AddColumns()
        CreateChildTables()
        ' There are seven relations, one per child table, each from this table's PKEY to the
        ' child's REFPKEY with True as the last argument. Each relation name is the child table's
        ' name without the leading underscore.
        CreateRelation("RELA_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("_RELA_USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("RELA_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("_RELA_USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("RELA_LEFTCONTEXT", Columns.Column("PKEY"), Me.Column("_RELA_LEFTCONTEXT", "REFPKEY"), True)
        CreateRelation("RELA_LEFTPKEY", Columns.Column("PKEY"), Me.Column("_RELA_LEFTPKEY", "REFPKEY"), True)
        CreateRelation("RELA_RIGHTCONTEXT", Columns.Column("PKEY"), Me.Column("_RELA_RIGHTCONTEXT", "REFPKEY"), True)
        CreateRelation("RELA_RIGHTPKEY", Columns.Column("PKEY"), Me.Column("_RELA_RIGHTPKEY", "REFPKEY"), True)
        CreateRelation("RELA_RELATION", Columns.Column("PKEY"), Me.Column("_RELA_RELATION", "REFPKEY"), True)
        ' InitClass runs only after the columns, child tables and relations all exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a table made by the protected constructor, which itself has the four
      ''' own columns but no child tables or relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RELATable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Fixes the column order PKEY, BEZEICHNUNG, BACKWARD, REFPKEY. PKEY is the column flagged
      ''' IsPKey in the schema region.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BACKWARDColumn)
        Columns.Add(REFPKEYColumn)
      End Sub

      ''' <summary>
      ''' Creates each child table with Me as its parent. The code then reaches these tables by
      ''' name, through Me.Column, the view's _tables.Value and GetSafeChildTableProperties, not
      ''' through these local variables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim TablESC_RELA_USERDATZUIDBER As _RELA_USERDATZUIDBERTable
        Dim TablESC_RELA_USERDATAENIDBER As _RELA_USERDATAENIDBERTable
        Dim TablESC_RELA_LEFTCONTEXT As _RELA_LEFTCONTEXTTable
        Dim TablESC_RELA_LEFTPKEY As _RELA_LEFTPKEYTable
        Dim TablESC_RELA_RIGHTCONTEXT As _RELA_RIGHTCONTEXTTable
        Dim TablESC_RELA_RIGHTPKEY As _RELA_RIGHTPKEYTable
        Dim TablESC_RELA_RELATION As _RELA_RELATIONTable
        ' Created in the same order in which the constructor relates them afterwards.
        TablESC_RELA_USERDATZUIDBER = New _RELA_USERDATZUIDBERTable(Me)
        TablESC_RELA_USERDATAENIDBER = New _RELA_USERDATAENIDBERTable(Me)
        TablESC_RELA_LEFTCONTEXT = New _RELA_LEFTCONTEXTTable(Me)
        TablESC_RELA_LEFTPKEY = New _RELA_LEFTPKEYTable(Me)
        TablESC_RELA_RIGHTCONTEXT = New _RELA_RIGHTCONTEXTTable(Me)
        TablESC_RELA_RIGHTPKEY = New _RELA_RIGHTPKEYTable(Me)
        TablESC_RELA_RELATION = New _RELA_RELATIONTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the view constructor that matches the runtime type of parentRow. Nothing gives a
      ''' root view and ignores parentRelation. The four typed checks cover XDOC row views, XDOC
      ''' rows, relation row views and relation rows, in that order.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New _RELA_RELAView(Me)
        ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, XDOCView.XDOCRowView), parentRelation)
        ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
          Return New _RELA_RELAView(DirectCast(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELARowView Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
        ElseIf TypeOf parentRow Is _RELA_RELARow Then
          Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
        End If

        ' Any other parent row type is left to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key of each row made by NewRow, so a new
      ''' row has a key before anything else is assigned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Returns a keyed but unattached row; nothing here adds it to the table. The child
        ' accessors show the sequence the code uses: NewRow, set the fields, then AddRow.
        Return InitRow(New _RELA_RELARow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' Must agree with the row class created in NewRow.
          Return GetType(_RELA_RELARow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          ' This table reports GeneratedTable, while each of its seven child tables reports
          ' ChildTable.
          Return Global.PatConstants.enumTableKind.GeneratedTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the relation table. Besides its four own columns it offers three members per
      ''' child table: a _Row accessor that finds or creates the child row, a String property over
      ''' that row's VALUEDB with a write-on-change setter, and a _DESC property over its VALUE.
      ''' </summary>
      Public Class _RELA_RELARow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_RELATable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Every child accessor looks up child rows by this value. If PKEY changes after child rows
        ''' exist, those rows keep the old value in REFPKEY, and the next access through an accessor
        ''' creates new, empty child rows.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The view exposes this column as RelationDescription.
        ''' </summary>
        Public Property BEZEICHNUNG() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Stored as text, with the default "False", not as a Boolean. The view's directed columns
        ''' take it as their source value.
        ''' </summary>
        Public Property BACKWARD() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATable).BACKWARDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATable).BACKWARDColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the single child row for this relation, creating it if it is missing. Just
        ''' reading this property, or any getter or setter that goes through it, can therefore add a
        ''' row to the child table.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATZUIDBER_Row() As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
          Get
            Dim childRow As _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow
            ' Fetches the child table by its name, the same name its constructor passes to the
            ' base class.
            Dim childTable As _RELA_USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("_RELA_USERDATZUIDBER"), _RELA_USERDATZUIDBERTable)
            ' Requests an index on REFPKEY alone and queries it with this row's PKEY as a
            ' one-element key.
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' When several child rows share the REFPKEY, the code uses only the first one in the
            ' collection's order.
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
            Else
              ' NewRow runs InitRow, which fills the primary key with the row identifier. The next
              ' line replaces it.
              childRow = CType(childTable.NewRow(), _RELA_USERDATZUIDBERTable._RELA_USERDATZUIDBERRow)
              ' Format "N" gives 32 hexadecimal digits without hyphens.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' Points the new row back at this relation, so the lookup above finds it on the next
              ' call.
              childRow.REFPKEY = PKEY
              ' The row joins the table only here. Without this call, the next lookup would find
              ' no row and create another one.
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_USERDATZUIDBER() As String
          Get
            ' Reading the value can itself create the child row, through the _Row accessor.
            Return _RELA_USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATZUIDBER_Row
              ' Writes only when Compare.String finds the stored VALUEDB and the new value
              ' different. VALUE is then overwritten with the same text, so any separate
              ' description is replaced. Assigning the current value again changes nothing.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_USERDATZUIDBER_DESC() As String
          Get
            ' Returns the description, which the setter above keeps equal to the key after each
            ' change.
            Return _RELA_USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as _RELA_USERDATZUIDBER_Row, against _RELA_USERDATAENIDBER:
        ''' the first row whose REFPKEY equals PKEY, or a new row with a Guid key.
        ''' </summary>
        Public ReadOnly Property _RELA_USERDATAENIDBER_Row() As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
          Get
            Dim childRow As _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow
            Dim childTable As _RELA_USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("_RELA_USERDATAENIDBER"), _RELA_USERDATAENIDBERTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_USERDATAENIDBERTable._RELA_USERDATAENIDBERRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_USERDATAENIDBER() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_USERDATAENIDBER_Row
              ' Same change-only rule as the setter above: VALUEDB and VALUE are both set to the
              ' new text.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_USERDATAENIDBER_DESC() As String
          Get
            Return _RELA_USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the left context row. The view's LeftContext and
        ''' DirectedRelatedContext read that row's VALUEDB column.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTCONTEXT_Row() As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
          Get
            Dim childRow As _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow
            Dim childTable As _RELA_LEFTCONTEXTTable = CType(MyBase.GetSafeChildTableProperties("_RELA_LEFTCONTEXT"), _RELA_LEFTCONTEXTTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_LEFTCONTEXTTable._RELA_LEFTCONTEXTRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_LEFTCONTEXT() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' Besides key and description, a new left context clears VALUE1 and VALUE2, the fields
            ' tagged "GALBETO" and "QMODE" in _RELA_LEFTCONTEXTTable, so no values set for the
            ' previous context remain. Assigning the same context again keeps them.
            With _RELA_LEFTCONTEXT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' Cleared to Nothing, not to an empty string.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_LEFTCONTEXT_DESC() As String
          Get
            Return _RELA_LEFTCONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the left key row. The view's LeftPkey, LeftDescription and the
        ''' directed key columns read its VALUEDB and VALUE.
        ''' </summary>
        Public ReadOnly Property _RELA_LEFTPKEY_Row() As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
          Get
            Dim childRow As _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow
            Dim childTable As _RELA_LEFTPKEYTable = CType(MyBase.GetSafeChildTableProperties("_RELA_LEFTPKEY"), _RELA_LEFTPKEYTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_LEFTPKEYTable._RELA_LEFTPKEYRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_LEFTPKEY() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_LEFTPKEY_Row
              ' Unlike the context and relation setters, a key change touches only VALUEDB and
              ' VALUE, because the key tables have no VALUE1 to VALUE8 columns.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_LEFTPKEY_DESC() As String
          Get
            Return _RELA_LEFTPKEY_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the right context row, with the same lookup and creation steps as the
        ''' left context.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTCONTEXT_Row() As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
          Get
            Dim childRow As _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow
            Dim childTable As _RELA_RIGHTCONTEXTTable = CType(MyBase.GetSafeChildTableProperties("_RELA_RIGHTCONTEXT"), _RELA_RIGHTCONTEXTTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_RIGHTCONTEXTTable._RELA_RIGHTCONTEXTRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_RIGHTCONTEXT() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' This has the same rule as the left context: a changed right context clears VALUE1
            ' ("GALBETO") and VALUE2 ("QMODE") together with setting key and description.
            With _RELA_RIGHTCONTEXT_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_RIGHTCONTEXT_DESC() As String
          Get
            Return _RELA_RIGHTCONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the right key row, read by RightPkey, RightDescription and the
        ''' "False" cases of the directed key columns.
        ''' </summary>
        Public ReadOnly Property _RELA_RIGHTPKEY_Row() As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
          Get
            Dim childRow As _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow
            Dim childTable As _RELA_RIGHTPKEYTable = CType(MyBase.GetSafeChildTableProperties("_RELA_RIGHTPKEY"), _RELA_RIGHTPKEYTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_RIGHTPKEYTable._RELA_RIGHTPKEYRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_RIGHTPKEY() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RIGHTPKEY_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        Public ReadOnly Property _RELA_RIGHTPKEY_DESC() As String
          Get
            Return _RELA_RIGHTPKEY_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the relation-type row, the one child table that carries eight extra
        ''' VALUEn columns.
        ''' </summary>
        Public ReadOnly Property _RELA_RELATION_Row() As _RELA_RELATIONTable._RELA_RELATIONRow
          Get
            Dim childRow As _RELA_RELATIONTable._RELA_RELATIONRow
            Dim childTable As _RELA_RELATIONTable = CType(MyBase.GetSafeChildTableProperties("_RELA_RELATION"), _RELA_RELATIONTable)
            Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If childRows.Count <> 0 Then
              childRow = CType(childRows(0), _RELA_RELATIONTable._RELA_RELATIONRow)
            Else
              childRow = CType(childTable.NewRow(), _RELA_RELATIONTable._RELA_RELATIONRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        Public Property _RELA_RELATION() As String
          Get
            Return _RELA_RELATION_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With _RELA_RELATION_Row
              ' A changed relation key sets all eight VALUE1 to VALUE8 columns to Nothing. These
              ' are the columns tagged DESCBW, BIDI, ICOIDX, ICOREV, EQAL, UP, DOWN and DIRECT, so
              ' the view's Equal, RelationBidirectional, Up, Down, Directed, IcoIdx, IcoRev and
              ' the first DirectedRelationText candidate all see Nothing until rewritten.
              ' Assigning the same key again keeps them.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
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
        Public ReadOnly Property _RELA_RELATION_DESC() As String
          Get
            ' Holds the relation key text, copied by the setter above.
            Return _RELA_RELATION_Row.VALUE
          End Get
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_RELA' schema definition"
      ''' <summary>
      ''' IsPKey marks PKEY as the table's key, which InitRow fills with the row identifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
      ''' <summary>
      ''' The default is CStr(False), the text "False", the same text the view's SelectCaseConverter
      ''' cases are keyed on.
      ''' </summary>
      Public ReadOnly BACKWARDColumn As New ModelColumn(Of String)("BACKWARD", CStr(False))
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_RELATION'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_RELATION'
    ''' </summary>
    Public Class _RELA_RELATIONTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_RELATION'"

      ''' <summary>
      ''' Used only by Clone here; the table gets its columns without a parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RELATION")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registers the table under "_RELA_RELATION" beneath a relation table. The view's _tables
        ' lookup and the parent's relation both use that name.
        MyBase.New("_RELA_RELATION", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The clone starts from the parentless constructor.
        Return InitClone(New _RELA_RELATIONTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELATION'"
      ''' <summary>
      ''' Adds each VALUEn column and then sets its "ColFunction" extended property. That tag is the
      ''' only shown difference between the eight otherwise identical string columns, while the
      ''' view's CreateColumns picks them by their numbered field names.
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
        ' VALUE1 ("DESCBW") is the first candidate of DirectedRelationText. VALUE2 ("BIDI") feeds
        ' RelationBidirectional.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        ' VALUE3 ("ICOIDX") and VALUE4 ("ICOREV") feed IcoIdx, IcoRev and DirectedRelationIcon.
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        ' VALUE5 to VALUE8 ("EQAL", "UP", "DOWN", "DIRECT") feed the view's Equal, Up, Down and
        ' Directed Boolean columns through StringBooleanConverter.
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same key seeding as the parent table. _RELA_RELARow later replaces this PKEY with a
        ' Guid.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RELATIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RELATIONRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          ' Marks this as a child table, unlike the parent's GeneratedTable.
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Plain typed accessors with no logic of their own. The clearing of VALUE1 to VALUE8 on a
      ''' key change happens in _RELA_RELARow._RELA_RELATION, not here.
      ''' </summary>
      Public Class _RELA_RELATIONRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_RELATIONTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            ' IDX is the only Integer column, and its schema default is 0.
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_RELATIONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_RELATIONTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            ' VALUEDB holds the relation key that the view's Relation column reads.
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1() As String
          Get
            ' The VALUEn properties hold text even where the view interprets them as Boolean flags
            ' or icon values.
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE4Column, value)
          End Set
        End Property
        Public Property VALUE5() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE5Column, value)
          End Set
        End Property
        Public Property VALUE6() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE6Column, value)
          End Set
        End Property
        Public Property VALUE7() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE7Column, value)
          End Set
        End Property
        Public Property VALUE8() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RELATIONTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RELATIONTable).VALUE8Column, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_RELATION' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' Defaults to 0 when nothing else is set.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' VALUE1 to VALUE8 have no declared default, so after a key change they stay Nothing until
      ''' written.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
      Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
      Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
      Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
      Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
      Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_LEFTPKEY'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_LEFTPKEY'
    ''' </summary>
    Public Class _RELA_LEFTPKEYTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_LEFTPKEY'"

      ''' <summary>
      ''' Parentless constructor for Clone, with columns only.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTPKEY")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered under "_RELA_LEFTPKEY", the name used both for the relation and for the
        ' view's Table.Column lookups.
        MyBase.New("_RELA_LEFTPKEY", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_LEFTPKEYTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Same eight base columns as _RELA_RELATIONTable, without any VALUEn columns, which is why
      ''' the key setter clears nothing.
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
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Same key seeding as the other tables.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row holding the left-hand key (VALUEDB) and its description (VALUE).
      ''' </summary>
      Public Class _RELA_LEFTPKEYRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_LEFTPKEYTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_LEFTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_LEFTPKEYTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_LEFTPKEY' schema definition"
      ''' <summary>
      ''' Key flag and IDX default match the other child tables.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_RIGHTPKEY'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_RIGHTPKEY'
    ''' </summary>
    Public Class _RELA_RIGHTPKEYTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_RIGHTPKEY'"

      ''' <summary>
      ''' Parentless constructor for Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTPKEY")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered under "_RELA_RIGHTPKEY", the name the view's DirectedRelated columns look up
        ' for their "False" case.
        MyBase.New("_RELA_RIGHTPKEY", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RIGHTPKEYTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Same column set as _RELA_LEFTPKEYTable, so the two sides are read in the same way.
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
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row holding the right-hand key and description.
      ''' </summary>
      Public Class _RELA_RIGHTPKEYRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_RIGHTPKEYTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_RIGHTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_RIGHTPKEYTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_RIGHTPKEY' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_RIGHTCONTEXT'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_RIGHTCONTEXT'
    ''' </summary>
    Public Class _RELA_RIGHTCONTEXTTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_RIGHTCONTEXT'"

      ''' <summary>
      ''' The right context detail table adds VALUE1 ("GALBETO") and VALUE2 ("QMODE"). The
      ''' _RELA_RIGHTCONTEXT setter clears both whenever the context changes.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_RIGHTCONTEXT")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered under "_RELA_RIGHTCONTEXT", the name used by the view's
        ' DirectedRelatedContext case.
        MyBase.New("_RELA_RIGHTCONTEXT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_RIGHTCONTEXTTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' Tagged like the left context table's VALUE1 and VALUE2, so both context tables carry the
        ' same pair of extra columns.
        Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_RIGHTCONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_RIGHTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row with the two extra context columns, VALUE1 and VALUE2.
      ''' </summary>
      Public Class _RELA_RIGHTCONTEXTRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_RIGHTCONTEXTTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_RIGHTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_RIGHTCONTEXTTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_RIGHTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_RIGHTCONTEXT' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
      ''' <summary>
      ''' Like the relation table's VALUEn columns, these have no default.
      ''' </summary>
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_LEFTCONTEXT'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_LEFTCONTEXT'
    ''' </summary>
    Public Class _RELA_LEFTCONTEXTTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_LEFTCONTEXT'"

      ''' <summary>
      ''' Parentless constructor for Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_LEFTCONTEXT")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered under "_RELA_LEFTCONTEXT", the name of DirectedRelatedContext's first
        ' candidate.
        MyBase.New("_RELA_LEFTCONTEXT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_LEFTCONTEXTTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Mirrors _RELA_RIGHTCONTEXTTable column for column, including the two tags.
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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_LEFTCONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_LEFTCONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for the left context. Its setter in _RELA_RELARow clears VALUE1 and VALUE2 on a
      ''' change of context.
      ''' </summary>
      Public Class _RELA_LEFTCONTEXTRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_LEFTCONTEXTTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_LEFTCONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_LEFTCONTEXTTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_LEFTCONTEXTTable).VALUE2Column, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_LEFTCONTEXT' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_USERDATZUIDBER'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_USERDATZUIDBER'
    ''' </summary>
    Public Class _RELA_USERDATZUIDBERTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_USERDATZUIDBER'"

      ''' <summary>
      ''' Parentless constructor for Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered as a child of the relation table under "_RELA_USERDATZUIDBER". No view column
        ' reads this table.
        MyBase.New("_RELA_USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_USERDATZUIDBERTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Besides the VALUE group, this table has a parallel ID group (ID, IDFIC, IDQMODE,
      ''' IDINFOCONDPARAM, IDDB). _RELA_RELARow reads and writes only VALUEDB and VALUE, and leaves
      ''' the ID group untouched.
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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for the first user-data table, exposing both the ID and VALUE groups.
      ''' </summary>
      Public Class _RELA_USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_USERDATZUIDBER' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The ID group columns have no declared default.
      ''' </summary>
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#End Region
    End Class


#End Region

#Region "Table definition for child table '_RELA_USERDATAENIDBER'"
    ''' <summary>
    ''' Strongly typed function for DataTable '_RELA_USERDATAENIDBER'
    ''' </summary>
    Public Class _RELA_USERDATAENIDBERTable
      Inherits Specialized.ModelTable

#Region "Constructors for the DataTable '_RELA_USERDATAENIDBER'"

      ''' <summary>
      ''' Parentless constructor for Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("_RELA_USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      'Constructor for Child tables
      Public Sub New(ByVal parentTable As _RELA_RELATable)
        ' Registered under "_RELA_USERDATAENIDBER" as the seventh child of the relation table.
        MyBase.New("_RELA_USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New _RELA_USERDATAENIDBERTable)
      End Function


#End Region

#Region "Strongly typed column access for table 'SYSTEM._RELA_RELAView'"
      ''' <summary>
      ''' Same column set and order as _RELA_USERDATZUIDBERTable.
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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New _RELA_USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(_RELA_USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for the second user-data table, with the same members as the first.
      ''' </summary>
      Public Class _RELA_USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(ByVal table As _RELA_USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return MyBase.Get(Of Integer)(CType(_container, _RELA_USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(Of Integer)(CType(_container, _RELA_USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return MyBase.Get(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(Of String)(CType(_container, _RELA_USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

#End Region

#Region "DataTable '_RELA_USERDATAENIDBER' schema definition"
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


#End Region
    End Class


#End Region

    ''' <summary>
    ''' Strongly typed access for DataRowView in _RELA_RELAView
    ''' </summary>
    Partial Public Class _RELA_RELARowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each accessor in this class casts _container to _RELA_RELAView and goes through the
      ''' matching view column. A row view therefore works only inside a _RELA_RELAView whose
      ''' CreateColumns has run.
      ''' </summary>
      <System.ComponentModel.DisplayName("Relation")> _
      Public Property Relation() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).RelationColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).RelationColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Typed Object because the view column is ModelColumn(Of Object, String) and gets its value
      ''' through the SelectCaseConverter built in CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayName("DirectedRelatedContext")> _
      Public Property DirectedRelatedContext() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedContextColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedContextColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedPkey")> _
      Public Property DirectedRelatedPkey() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedPkeyColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedId")> _
      Public Property DirectedRelatedId() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedIdColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedIdColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelationText")> _
      Public Property DirectedRelationText() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelationTextColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelationTextColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelatedDescription")> _
      Public Property DirectedRelatedDescription() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelatedDescriptionColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Backward uses the same source column as the six Directed properties, so those properties
      ''' all read from the BACKWARD text exposed here.
      ''' </summary>
      <System.ComponentModel.DisplayName("Backward")> _
      Public Property Backward() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).BackwardColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).BackwardColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("DirectedRelationIcon")> _
      Public Property DirectedRelationIcon() As Object
        Get
          Return MyBase.Get(Of Object)(CType(_container, _RELA_RELAView).DirectedRelationIconColumn)
        End Get
        Set(ByVal value As Object)
          MyBase.Set(Of Object)(CType(_container, _RELA_RELAView).DirectedRelationIconColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftPkey")> _
      Public Property LeftPkey() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).LeftPkeyColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).LeftPkeyColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightPkey")> _
      Public Property RightPkey() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).RightPkeyColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).RightPkeyColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftDescription")> _
      Public Property LeftDescription() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).LeftDescriptionColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).LeftDescriptionColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightDescription")> _
      Public Property RightDescription() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).RightDescriptionColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).RightDescriptionColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RightContext")> _
      Public Property RightContext() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).RightContextColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).RightContextColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LeftContext")> _
      Public Property LeftContext() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).LeftContextColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).LeftContextColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("RelationDescription")> _
      Public Property RelationDescription() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).RelationDescriptionColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).RelationDescriptionColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The flag and icon properties from here on carry an empty DisplayName. Their Boolean value
      ''' comes from StringBooleanConverter over a VALUEn text column.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property Equal() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(CType(_container, _RELA_RELAView).EqualColumn)
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(Of Boolean)(CType(_container, _RELA_RELAView).EqualColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property RelationBidirectional() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(CType(_container, _RELA_RELAView).RelationBidirectionalColumn)
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(Of Boolean)(CType(_container, _RELA_RELAView).RelationBidirectionalColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Up() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(CType(_container, _RELA_RELAView).UpColumn)
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(Of Boolean)(CType(_container, _RELA_RELAView).UpColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Down() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(CType(_container, _RELA_RELAView).DownColumn)
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(Of Boolean)(CType(_container, _RELA_RELAView).DownColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property Directed() As Boolean
        Get
          Return MyBase.Get(Of Boolean)(CType(_container, _RELA_RELAView).DirectedColumn)
        End Get
        Set(ByVal value As Boolean)
          MyBase.Set(Of Boolean)(CType(_container, _RELA_RELAView).DirectedColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IcoIdx and IcoRev stay String, with no converter, unlike the Boolean flags above them.
      ''' </summary>
      <System.ComponentModel.DisplayName("")> _
      Public Property IcoIdx() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).IcoIdxColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).IcoIdxColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("")> _
      Public Property IcoRev() As String
        Get
          Return MyBase.Get(Of String)(CType(_container, _RELA_RELAView).IcoRevColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(_container, _RELA_RELAView).IcoRevColumn, value)
        End Set
      End Property

    End Class

#Region "Properties for columns in datatable '_RELA_RELA'"
    ''' <summary>
    ''' Each column property returns the protected field that CreateColumns assigns, or Nothing
    ''' before that.
    ''' </summary>
    Public ReadOnly Property RelationColumn() As ModelColumn(Of String, String)
      Get
        Return _RelationColumn
      End Get
    End Property
    ''' <summary>
    ''' Protected, so a derived view's CreateColumns override can assign it.
    ''' </summary>
    Protected _RelationColumn As ModelColumn(Of String, String)

    Public ReadOnly Property DirectedRelatedContextColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedContextColumn
      End Get
    End Property
    ''' <summary>
    ''' The six Directed column fields are typed (Of Object, String), matching the
    ''' SelectCaseConverter output.
    ''' </summary>
    Protected _DirectedRelatedContextColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property DirectedRelatedPkeyColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedPkeyColumn
      End Get
    End Property
    Protected _DirectedRelatedPkeyColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property DirectedRelatedIdColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedIdColumn
      End Get
    End Property
    Protected _DirectedRelatedIdColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property DirectedRelationTextColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelationTextColumn
      End Get
    End Property
    Protected _DirectedRelationTextColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property DirectedRelatedDescriptionColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelatedDescriptionColumn
      End Get
    End Property
    Protected _DirectedRelatedDescriptionColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property BackwardColumn() As ModelColumn(Of String, String)
      Get
        Return _BackwardColumn
      End Get
    End Property
    Protected _BackwardColumn As ModelColumn(Of String, String)

    Public ReadOnly Property DirectedRelationIconColumn() As ModelColumn(Of Object, String)
      Get
        Return _DirectedRelationIconColumn
      End Get
    End Property
    Protected _DirectedRelationIconColumn As ModelColumn(Of Object, String)

    Public ReadOnly Property LeftPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftPkeyColumn
      End Get
    End Property
    Protected _LeftPkeyColumn As ModelColumn(Of String, String)

    Public ReadOnly Property RightPkeyColumn() As ModelColumn(Of String, String)
      Get
        Return _RightPkeyColumn
      End Get
    End Property
    Protected _RightPkeyColumn As ModelColumn(Of String, String)

    Public ReadOnly Property LeftDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftDescriptionColumn
      End Get
    End Property
    Protected _LeftDescriptionColumn As ModelColumn(Of String, String)

    Public ReadOnly Property RightDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _RightDescriptionColumn
      End Get
    End Property
    Protected _RightDescriptionColumn As ModelColumn(Of String, String)

    Public ReadOnly Property RightContextColumn() As ModelColumn(Of String, String)
      Get
        Return _RightContextColumn
      End Get
    End Property
    Protected _RightContextColumn As ModelColumn(Of String, String)

    Public ReadOnly Property LeftContextColumn() As ModelColumn(Of String, String)
      Get
        Return _LeftContextColumn
      End Get
    End Property
    Protected _LeftContextColumn As ModelColumn(Of String, String)

    Public ReadOnly Property RelationDescriptionColumn() As ModelColumn(Of String, String)
      Get
        Return _RelationDescriptionColumn
      End Get
    End Property
    Protected _RelationDescriptionColumn As ModelColumn(Of String, String)

    Public ReadOnly Property EqualColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _EqualColumn
      End Get
    End Property
    ''' <summary>
    ''' The five Boolean column fields pair a Boolean view type with String storage.
    ''' </summary>
    Protected _EqualColumn As ModelColumn(Of Boolean, String)

    Public ReadOnly Property RelationBidirectionalColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _RelationBidirectionalColumn
      End Get
    End Property
    Protected _RelationBidirectionalColumn As ModelColumn(Of Boolean, String)

    Public ReadOnly Property UpColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _UpColumn
      End Get
    End Property
    Protected _UpColumn As ModelColumn(Of Boolean, String)

    Public ReadOnly Property DownColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _DownColumn
      End Get
    End Property
    Protected _DownColumn As ModelColumn(Of Boolean, String)

    Public ReadOnly Property DirectedColumn() As ModelColumn(Of Boolean, String)
      Get
        Return _DirectedColumn
      End Get
    End Property
    Protected _DirectedColumn As ModelColumn(Of Boolean, String)

    Public ReadOnly Property IcoIdxColumn() As ModelColumn(Of String, String)
      Get
        Return _IcoIdxColumn
      End Get
    End Property
    ''' <summary>
    ''' Set with the text "0" as its last argument in CreateColumns, and "1" for IcoRev.
    ''' </summary>
    Protected _IcoIdxColumn As ModelColumn(Of String, String)

    Public ReadOnly Property IcoRevColumn() As ModelColumn(Of String, String)
      Get
        Return _IcoRevColumn
      End Get
    End Property
    Protected _IcoRevColumn As ModelColumn(Of String, String)

#End Region


  End Class


End Namespace



#Region "End of Code file."
' ----------------------------------------------------------------------------------------
'  UUID: 2fe0d82b-29f2-42ae-96f3-cfced77d9ffb
' ----------------------------------------------------------------------------------------
#End Region
